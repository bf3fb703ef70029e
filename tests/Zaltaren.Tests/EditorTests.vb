Imports ExtendedRTB1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class EditorTests

    ''' <summary>
    ''' Lets the editor's timers run, as the message loop does for a user.
    ''' </summary>
    Friend Shared Sub Pump()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    Friend Shared Function NewEditor() As Zaltaren.Editor
        Dim editor As New Zaltaren.Editor
        editor.Show()
        Pump()
        Return editor
    End Function

    <Fact>
    Public Sub OpenEditorStartsWithOneUntitledDocument()
        Dim editor = NewEditor()
        Assert.Equal(1, editor.docTabs.TabPages.Count)
        Assert.Equal("NewDoc", editor.docTabs.SelectedTab.Tag)
        Assert.Equal("Unchanged", editor.docTabs.SelectedTab.Controls(0).Tag)
        editor.Dispose()
    End Sub

    <Fact>
    Public Sub TamilKeysBecomeTamilLetters()
        Dim editor = NewEditor()
        editor.TamilToolStripMenuItem.PerformClick()
        Dim box As ExtendedRTB = editor.docTabs.SelectedTab.Controls(0)
        box.Focus()
        Pump()
        Assert.True(box.Focused)
        For Each key In {Keys.A, Keys.M, Keys.M, Keys.A, Keys.A}
            editor.RichTextBox_KeyDown(box, New KeyEventArgs(key))
        Next
        Assert.Equal(ChrW(&HB85) & ChrW(&HBAE) & ChrW(&HBCD) & ChrW(&HBAE) & ChrW(&HBBE), box.Text)
        editor.Dispose()
    End Sub

End Class
