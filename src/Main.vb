Public Class Main

    ' The startup main form of the application!

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Get the header picture information from the settings
        LoadHeader()
    End Sub


    Sub LoadHeader()
        ' Any HeaderType other than "English" or "Tamil" leaves the header without an image.
        If My.Settings.HeaderType = "English" Then
            picHeader.Image = My.Resources.Header
        ElseIf My.Settings.HeaderType = "Tamil" Then
            picHeader.Image = My.Resources.HeaderTamil
        End If
    End Sub

    Private Sub btnPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreferences.Click
        ' Modal, with this form as owner; this form waits until Preferences closes.
        Preferences.ShowDialog(Me)
    End Sub

    Private Sub btnOpenEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenEditor.Click
        ' Open the editor form
        Dim Editor As New Editor
        Editor.Show()
    End Sub

    Private Sub btnOpenRTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenRTF.Click
        ' Open a file dialog
        Dim openDocumentDialog As New OpenFileDialog
        openDocumentDialog.Title = "Open RTF document..."
        openDocumentDialog.Filter = "Rich Text Document|*.rtf"
        openDocumentDialog.Multiselect = True

        Dim Result As DialogResult = openDocumentDialog.ShowDialog

        ' Cancelling the dialog opens no editor.
        If Result = Windows.Forms.DialogResult.OK Then

            Dim Filenames() As String = openDocumentDialog.FileNames

            ' Load the editor form
            Dim Editor As New Editor
            Editor.NewStart = False
            ' Tabs are cleared first so the editor holds only the chosen files.
            Editor.ClearTabs()

            ' Files load in the order the dialog returns them, and the editor is shown only after
            ' all of them have loaded.
            For Each Filename As String In Filenames
                Editor.LoadDocument(Filename)
            Next

            Editor.Show()
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Checking first stops Process.Start from throwing on a missing file; the file opens in
        ' whatever program is associated with .rtf.
        If IO.File.Exists(Application.StartupPath & "\HELP.rtf") = True Then
            Process.Start(Application.StartupPath & "\HELP.rtf")
        Else
            MessageBox.Show("The help file doesn't exist or has been deleted!", "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub linkAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAbout.LinkClicked
        AboutZaltaren.ShowDialog(Me)
    End Sub

    Private Sub linkAboutDev_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAboutDev.LinkClicked
        Process.Start("http://developer.example/about.html")
    End Sub

    Private Sub linkWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkWebsite.LinkClicked
        Process.Start("http://transliterator.example")
    End Sub

    Private Sub linkFeedback_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkFeedback.LinkClicked
        Process.Start("http://transliterator.example/feedback.html")
    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        ' This closes every open form, editors included, not just this one.
        ' Under Mono, Application.Exit closes this form first, and an editor's save questions then
        ' answer Cancel unseen; so the other forms are closed first, each with its own questions,
        ' and one that stays open (Cancel) keeps the program running.
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If form IsNot Me And form.Visible Then
                form.Close()
                If form.Visible Then Return
            End If
        Next
        Application.Exit()
    End Sub
End Class
