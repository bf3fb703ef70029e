Imports ExtendedRTB1

''' <summary>
''' Each test opens a Zaltaren.Editor and drives it through its menu items and toolbar buttons. It
''' then checks the tabs, each box's Tag and the files on disk. A tab's Tag is "NewDoc" for a new
''' document or "OpenDoc:" plus the path for an opened file, and a box's Tag is "Unchanged" or
''' "Changed".
''' </summary>
Public Class EditorTests

    <Fact>
    Public Sub OpenEditorStartsWithOneUntitledDocument()
        Using editor = ShowEditor(New Zaltaren.Editor)
            Assert.Equal(1, editor.docTabs.TabPages.Count)
            Assert.Equal("NewDoc", editor.docTabs.SelectedTab.Tag)
            Assert.Equal("Unchanged", Box(editor, 0).Tag)
            ' A second New adds a tab and selects it, so the selected index becomes 1.
            editor.NewToolStripButton.PerformClick()
            Pump()
            Assert.Equal(2, editor.docTabs.TabPages.Count)
            Assert.Equal(1, editor.docTabs.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub OpenRichTextFilesOpensEachFileInItsOwnTabInOrder()
        Dim first = RtfFile("first"), second = RtfFile("second")
        Using editor = EditorWith(first, second)
            Assert.Equal(2, editor.docTabs.TabPages.Count)
            Assert.Equal(IO.Path.GetFileName(first), editor.docTabs.TabPages(0).Text)
            Assert.Equal("OpenDoc:" & second, editor.docTabs.TabPages(1).Tag)
            Assert.Equal("second", Box(editor, 1).Text)
            ' The Navigate menu has one entry per open document, so two here.
            Assert.Equal(2, editor.NavigateToolStripMenuItem.DropDownItems.Count)
        End Using
    End Sub

    <Fact>
    Public Sub NavigateSelectsTheDocumentThatCommandsThenActOn()
        Using editor = EditorWith(RtfFile("one"), RtfFile("two"))
            editor.NavigateToolStripMenuItem.DropDownItems(0).PerformClick()
            Pump()
            Assert.Equal(0, editor.docTabs.SelectedIndex)
            ' ToolStripMenuItem3 inserts its character at the caret of the selected document, so
            ' it lands before "one" in tab 0 and tab 1 stays as it was.
            editor.ToolStripMenuItem3.PerformClick()
            Assert.Equal(ChrW(&HBE7) & "one", Box(editor, 0).Text)
            Assert.Equal("two", Box(editor, 1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub EditingMarksTheDocumentAndSaveWritesTamilThatOpensAgain()
        Dim path = RtfFile("")
        ' The text holds characters above U+007F, braces, a backslash and a line break, each of
        ' which ExtendedRTB.SaveFile rewrites under Mono, so reopening the file checks the saved
        ' RTF.
        Dim tamil As String = ChrW(&HB85) & ChrW(&HBAE) & ChrW(&HBCD) & ChrW(&HBAE) & ChrW(&HBBE) & " {\'5}" & vbLf & "x"
        Using editor = EditorWith(path)
            Box(editor, 0).SelectedText = tamil
            Pump()
            Assert.Equal("Changed", Box(editor, 0).Tag)
            editor.SaveToolStripButton.PerformClick()
            Assert.Equal("Unchanged", Box(editor, 0).Tag)
        End Using
        Using editor = EditorWith(path)
            ' Reopening must give the same text with no extra line, and loading must leave the
            ' document Unchanged.
            Assert.Equal(tamil, Box(editor, 0).Text)
            Pump()
            Assert.Equal("Unchanged", Box(editor, 0).Tag)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAllWritesEachDocumentToItsOwnFile()
        Dim first = RtfFile("a"), second = RtfFile("b")
        Using editor = EditorWith(first, second)
            Box(editor, 0).AppendText("1")
            Box(editor, 1).AppendText("2")
            ' Both Tags are set by hand so that Save All writes each box to its own file, giving
            ' "a1" and "b2".
            Box(editor, 0).Tag = "Changed"
            Box(editor, 1).Tag = "Changed"
            editor.SaveAllToolStripMenuItem.PerformClick()
            Assert.Equal("a1", TextOf(first))
            Assert.Equal("b2", TextOf(second))
        End Using
    End Sub

    <Fact>
    Public Sub CloseAllClosesEveryDocumentAndSavesTheChangedOnes()
        Dim changed = RtfFile("x")
        Using editor = EditorWith(RtfFile("1"), changed, RtfFile("3"))
            Box(editor, 1).AppendText("y")
            Box(editor, 1).Tag = "Changed"
            ' Only the changed middle document is written ("x" plus "y"). Afterwards the tab
            ' control is hidden and the line label has no number.
            editor.CloseAllToolStripMenuItem.PerformClick()
            Pump()
            Assert.Equal(0, editor.docTabs.TabPages.Count)
            Assert.Equal(0, editor.NavigateToolStripMenuItem.DropDownItems.Count)
            Assert.Equal("xy", TextOf(changed))
            Assert.False(editor.docTabs.Visible)
            Assert.Equal("Line:", editor.PositionLineLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheSaveDialogOnCloseKeepsTheChangedDocument()
        Using editor = ShowEditor(New Zaltaren.Editor)
            Box(editor, 0).AppendText("kept")
            Box(editor, 0).Tag = "Changed"
            ' The save question is answered Yes, the save dialog then Cancel.
            Dim answers As New Queue(Of DialogResult)
            Using answer As New Timer With {.Interval = 100, .Enabled = True}
                AddHandler answer.Tick, Sub()
                                            For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                ' Only modal forms get an answer, taken in queue
                                                ' order. The lambda reads the variable, so it sees
                                                ' each new queue.
                                                If form.Modal And answers.Count > 0 Then form.DialogResult = answers.Dequeue()
                                            Next
                                        End Sub
                For Each closeItem As ToolStripMenuItem In {editor.CloseToolStripMenuItem, editor.CloseAllToolStripMenuItem}
                    ' Each pass gets a fresh queue: Yes to the save question, then Cancel on the
                    ' save dialog. An empty queue afterwards shows that both dialogs appeared.
                    answers = New Queue(Of DialogResult)({DialogResult.Yes, DialogResult.Cancel})
                    closeItem.PerformClick()
                    Pump()
                    Assert.Equal(0, answers.Count)
                    Assert.Equal("kept", Box(editor, 0).Text)
                Next
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheSelectedDocumentLeavesAnotherSelectedForCommands()
        Using editor = ShowEditor(New Zaltaren.Editor)
            editor.NewToolStripButton.PerformClick()
            editor.NewToolStripButton.PerformClick()
            Box(editor, 2).Focus()
            Pump()
            ' This closes the focused third tab, and the tab then selected must show its box.
            editor.CloseToolStripMenuItem.PerformClick()
            Pump()
            Assert.Equal(2, editor.docTabs.TabPages.Count)
            Assert.True(editor.docTabs.SelectedTab.Controls(0).Visible)
            editor.docTabs.SelectedIndex = 0
            Pump()
            editor.CloseToolStripMenuItem.PerformClick()
            Pump()
            ' Closing tab 0 leaves the tab that was second selected, now at index 0, and the
            ' command goes to it.
            Assert.Equal("Untitled 2", editor.docTabs.SelectedTab.Text)
            Assert.True(Box(editor, 0).Visible)
            editor.ToolStripMenuItem3.PerformClick()
            Assert.Equal(ChrW(&HBE7), Box(editor, 0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub StatusBarFollowsTheCaret()
        Using editor = EditorWith(RtfFile("ab" & vbLf & "cd"))
            Box(editor, 0).Select(4, 0)
            Pump()
            Assert.Equal("Line: 2", editor.PositionLineLabel.Text)
            Assert.Equal("Col: 2", editor.PositionColumnLabel.Text)
            Assert.Equal("Chars: 5", editor.TotalChars.Text)
            Assert.Equal("Lines: 2", editor.TotalLines.Text)
        End Using
    End Sub

End Class
