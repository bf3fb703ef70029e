Imports ExtendedRTB1

''' <summary>
''' Each test applies an edit or format command to one box. It reads back the text, SelectionFont or
''' SelectionAlignment and the Checked state of the matching button and menu item.
''' </summary>
Public Class FormattingTests

    <Fact>
    Public Sub UndoRevertsTheLastEdit()
        Using editor = EditorWith(RtfFile("keep"))
            Box(editor, 0).Select(4, 0)
            ' With the caret after "keep", Undo must remove exactly the inserted " more".
            Box(editor, 0).SelectedText = " more"
            editor.UndoToolStripButton.PerformClick()
            Assert.Equal("keep", Box(editor, 0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub CutAndPasteButtonsMoveTheSelection()
        Using editor = EditorWith(RtfFile("abc"))
            Box(editor, 0).Select(0, 1)
            ' Cutting "a" leaves "bc", and pasting at index 2, the end, gives "bca".
            editor.CutToolStripButton.PerformClick()
            Assert.Equal("bc", Box(editor, 0).Text)
            Box(editor, 0).Select(2, 0)
            editor.PasteToolStripButton.PerformClick()
            ' Mono's paste ends the pasted RTF with a line break.
            Assert.Equal("bca", Box(editor, 0).Text.TrimEnd())
        End Using
    End Sub

    <Fact>
    Public Sub StylesToggleOnTheSelectionKeepingFamilyAndSize()
        Using editor = EditorWith(RtfFile("styled"))
            Dim box As ExtendedRTB = Helpers.Box(editor, 0)
            box.SelectAll()
            box.SelectionFont = New Font("DejaVu Serif", 20, FontStyle.Italic)
            ' Bold is added to the italic style while family and size stay the same.
            editor.BoldToolStripMenuItem.PerformClick()
            Assert.Equal(FontStyle.Bold Or FontStyle.Italic, box.SelectionFont.Style)
            Assert.Equal("DejaVu Serif", box.SelectionFont.Name)
            Assert.Equal(20, box.SelectionFont.Size)
            Pump()
            Assert.True(editor.BoldToolStripButton.Checked)
            ' The Bold button removes Bold again and Strikeout is added, leaving Strikeout with
            ' Italic.
            editor.BoldToolStripButton.PerformClick()
            editor.StrikeOutToolStripButton.PerformClick()
            Assert.Equal(FontStyle.Strikeout Or FontStyle.Italic, box.SelectionFont.Style)
            Pump()
            Assert.False(editor.BoldToolStripMenuItem.Checked)
            Assert.True(editor.StrikeoutToolStripMenuItem.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub StylesToggleOnASelectionMadeWithTheKeyboard()
        Using editor = EditorWith(RtfFile("plain BOLD plain"))
            Dim box As ExtendedRTB = Helpers.Box(editor, 0)
            box.Focus()
            Pump()
            ' The keys go through the X server (xdotool) to the box under the pointer.
            Dim pointer = box.PointToScreen(New Point(50, 50))
            ' Home and six Rights put the caret at index 6, the start of "BOLD". Four shift+Rights
            ' then select it without Select, which is the case SelectionFont's getter handles by
            ' setting Mono's length field.
            Diagnostics.Process.Start("xdotool", "mousemove " & pointer.X & " " & pointer.Y & " key Home Right Right Right Right Right Right shift+Right shift+Right shift+Right shift+Right").WaitForExit()
            Pump()
            Assert.Equal("BOLD", box.SelectedText)
            ' The first click must read the selection's own font to turn Bold on, and the second
            ' click turns it off.
            editor.BoldToolStripMenuItem.PerformClick()
            Pump()
            Assert.True(editor.BoldToolStripButton.Checked)
            editor.BoldToolStripMenuItem.PerformClick()
            Pump()
            Assert.False(editor.BoldToolStripButton.Checked)
            editor.BoldToolStripButton.PerformClick()
            editor.ItalicToolStripButton.PerformClick()
            ' Select reads the same four letters to check that both styles were set.
            box.Select(6, 4)
            Assert.Equal(FontStyle.Bold Or FontStyle.Italic, box.SelectionFont.Style)
        End Using
    End Sub

    <Fact>
    Public Sub FontAndSizeBoxesApplyToTheSelection()
        Using editor = EditorWith(RtfFile("sized"))
            Dim box As ExtendedRTB = Helpers.Box(editor, 0)
            box.SelectAll()
            Assert.Contains("DejaVu Serif", editor.fontSelectionCBX.Items.Cast(Of String))
            editor.fontSelectionCBX.SelectedItem = "DejaVu Serif"
            ' Size items are strings, and "24" gives the selection a 24-point font in the family
            ' just chosen.
            editor.sizeSelectorCBX.SelectedItem = "24"
            Assert.Equal("DejaVu Serif", box.SelectionFont.Name)
            Assert.Equal(24, box.SelectionFont.Size)
        End Using
    End Sub

    <Fact>
    Public Sub AlignmentIsSetCheckedAndMarksTheDocumentChanged()
        Using editor = EditorWith(RtfFile("aligned"))
            editor.CenterToolStripButton.PerformClick()
            Assert.Equal(HorizontalAlignment.Center, Box(editor, 0).SelectionAlignment)
            Pump()
            Assert.True(editor.CenterToolStripMenuItem.Checked)
            ' Marking the document Changed relies on ExtendedRTB's SelectionAlignment setter
            ' setting Modified.
            Assert.Equal("Changed", Box(editor, 0).Tag)
            Assert.False(editor.LeftToolStripButton.Checked)
            ' Right checks its own button and unchecks Center's.
            editor.RightToolStripMenuItem.PerformClick()
            Pump()
            Assert.True(editor.RightToolStripButton.Checked)
            Assert.False(editor.CenterToolStripButton.Checked)
        End Using
    End Sub

End Class
