Imports System.Drawing.Text

Public Class Preferences
    Private Sub Preferences_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadSettings()
    End Sub

    Private Sub LoadSettings()
        If My.Settings.HeaderType = "English" Then
            cbxHeadSelector.SelectedIndex = cbxHeadSelector.Items.IndexOf("English version")
        ElseIf My.Settings.HeaderType = "Tamil" Then
            cbxHeadSelector.SelectedIndex = cbxHeadSelector.Items.IndexOf("Tamil version")
        End If

        ' The first installed family whose name equals or contains the saved font wins, but the
        ' saved text itself is displayed: a saved "Lath" matches a family "Latha" and shows
        ' "Lath".
        Dim def As String = My.Settings.DefaultFont
        Dim fonts As New InstalledFontCollection
        For Each family As FontFamily In fonts.Families
            If family.Name = def Or family.Name.Contains(def) Then
                If cbxDefaultFont.Items.Contains(def) Then

                Else
                    cbxDefaultFont.Items.Add(def)
                End If
                cbxDefaultFont.Text = def
                Exit For
            End If
        Next

        ' If no family matched, fall back to the "Latha" item; if that item is absent, IndexOf
        ' returns -1 and the selection is cleared.
        If cbxDefaultFont.Text = "" Then
            cbxDefaultFont.SelectedIndex = cbxDefaultFont.Items.IndexOf("Latha")
        End If

        ' The swatch labels' BackColor holds the chosen colours until Save copies them back.
        BGC.BackColor = My.Settings.BGColor
        FGC.BackColor = My.Settings.FGColor

        txtMaxWidth.Text = My.Settings.ImageResizeMax.X
        txtMaxHeight.Text = My.Settings.ImageResizeMax.Y
    End Sub

    Private Sub BGC_Click(sender As Object, e As EventArgs) Handles BGC.Click
        Dim colorInput As New ColorDialog
        colorInput.AllowFullOpen = True
        colorInput.SolidColorOnly = False

        ' A cancelled dialog leaves the swatch's colour unchanged.
        Dim result As DialogResult = colorInput.ShowDialog(Me)
        If result = Windows.Forms.DialogResult.OK Then
            BGC.BackColor = colorInput.Color
        End If
    End Sub

    Private Sub FGC_Click(sender As Object, e As EventArgs) Handles FGC.Click
        Dim colorInput As New ColorDialog
        colorInput.AllowFullOpen = True
        colorInput.SolidColorOnly = False

        Dim result As DialogResult = colorInput.ShowDialog(Me)
        If result = Windows.Forms.DialogResult.OK Then
            FGC.BackColor = colorInput.Color
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closing without saving leaves My.Settings untouched, so edits made in the controls are
        ' lost.
        Dim res As DialogResult = MessageBox.Show("Are you sure want to cancel?" & vbNewLine & vbNewLine & "(The changes will be discarded)", "Zaltaren™ - Preferences", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If res = DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' If neither item is selected, the stored header type keeps its old value.
        If cbxHeadSelector.SelectedIndex = cbxHeadSelector.Items.IndexOf("English version") Then
            My.Settings.HeaderType = "English"
        ElseIf cbxHeadSelector.SelectedIndex = cbxHeadSelector.Items.IndexOf("Tamil version") Then
            My.Settings.HeaderType = "Tamil"
        End If

        ' Font test
        Dim def = cbxDefaultFont.Text
        Dim fonts As New InstalledFontCollection
        Dim available As Boolean = False
        ' Uses the same name rule as loading, so a font matching no installed family is not saved.
        For Each family As FontFamily In fonts.Families
            If family.Name = def Or family.Name.Contains(def) Then
                available = True
                Exit For
            Else
                available = False
            End If
        Next

        If available = True Then
            My.Settings.DefaultFont = cbxDefaultFont.Text
        End If

        ' Color combination
        My.Settings.BGColor = BGC.BackColor
        My.Settings.FGColor = FGC.BackColor

        ' Image Size: with a box left empty, the previously saved size is kept.
        If txtMaxWidth.Text <> "" And txtMaxHeight.Text <> "" Then
            ' The box texts are converted implicitly to the Point's integer coordinates.
            My.Settings.ImageResizeMax = New Point(txtMaxWidth.Text, txtMaxHeight.Text)
        End If

        My.Settings.Save()
        My.Settings.Reload()

        ' The restart notice appears only when this form's owner is named "Editor".
        If Me.Owner.Name = "Editor" Then
            MessageBox.Show("The font and colour settings won't take effect until you restart the document editor.", "Zaltaren™ - Preferences", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        Me.Close()

        ' Runs after closing so the main form shows the newly saved header type straight away.
        My.Forms.Main.LoadHeader()
    End Sub

End Class
