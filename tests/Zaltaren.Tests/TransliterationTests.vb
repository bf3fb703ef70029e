Imports ExtendedRTB1

Public Class TransliterationTests

    ''' <summary>
    ''' Types the keys into the editor's focused document as KeyDown sees them, upper case with Shift.
    ''' </summary>
    Private Shared Function Typed(ByVal editor As Zaltaren.Editor, ByVal keys As String) As String
        Dim box As ExtendedRTB = Helpers.Box(editor, 0)
        ' The keys go to the focused document, so focus is given and pumped first; the assertion
        ' stops the test if the window cannot take focus.
        box.Focus()
        Pump()
        Assert.True(box.Focused)
        For Each key As Char In keys
            ' Keys letter values equal upper-case ASCII codes, so a and A both give Keys.A, and a
            ' space gives Keys.Space.
            Dim code As Keys = CType(AscW(Char.ToUpper(key)), Keys)
            Dim args As New KeyEventArgs(If(Char.IsUpper(key), code Or Windows.Forms.Keys.Shift, code))
            editor.RichTextBox_KeyDown(box, args)
            ' If the handler did not suppress the key, the character is inserted as the control
            ' itself would insert it.
            If Not args.SuppressKeyPress Then box.SelectedText = key
        Next
        Return box.Text
    End Function

    ''' <summary>
    ''' "kaii" and "ka i" differ only by a space, and the space stops the final i from joining the
    ''' letter before it.
    ''' </summary>
    <Theory>
    <InlineData("ammaa", "0B85 0BAE 0BCD 0BAE 0BBE")>
    <InlineData("kaNini", "0B95 0BA3 0BBF 0BA9 0BBF")>
    <InlineData("shri", "0BB8 0BCD 0BB0 0BC0")>
    <InlineData("kA", "0B95 0BBE")>
    <InlineData("kaii", "0B95 0BC8 0B87")>
    <InlineData("ka i", "0B95 0020 0B87")>
    <InlineData("oo", "0B8A")>
    Public Sub TamilKeysBecomeTamilLetters(ByVal keys As String, ByVal expected As String)
        Using editor = ShowEditor(New Zaltaren.Editor)
            editor.TamilToolStripMenuItem.PerformClick()
            ' Each hex code becomes one character, for example 0B85 becomes ChrW(&HB85).
            Dim letters = String.Concat(expected.Split(" "c).Select(Function(code) ChrW(Convert.ToInt32(code, 16))))
            Assert.Equal(letters, Typed(editor, keys))
        End Using
    End Sub

    <Fact>
    Public Sub LettersAfterNWithTheCaretMovedAwayTypeTheirOwnLetters()
        Using editor = ShowEditor(New Zaltaren.Editor)
            editor.TamilToolStripMenuItem.PerformClick()
            Dim box As ExtendedRTB = Helpers.Box(editor, 0)
            box.AppendText("xyz")
            Typed(editor, "n")
            ' With the caret moved to the start, the pending n must not join with the next key:
            ' the first two characters are what k alone gives.
            box.Select(0, 0)
            Assert.Equal(ChrW(&HB95) & ChrW(&HBCD), Typed(editor, "k").Substring(0, 2))
            Typed(editor, "n")
            box.Select(0, 0)
            Assert.Equal(ChrW(&HB9C) & ChrW(&HBCD), Typed(editor, "j").Substring(0, 2))
            ' After N, a click (through the X server) between x and y, then G: nothing is deleted.
            Typed(editor, "n")
            ' A real click through xdotool, one point right of and five below the top-left of y,
            ' puts the caret between x and y.
            Dim place = box.PointToScreen(box.GetPositionFromCharIndex(box.Text.IndexOf("y")))
            Diagnostics.Process.Start("xdotool", "mousemove " & place.X + 1 & " " & place.Y + 5 & " click 1").WaitForExit()
            Pump()
            Dim before As String = box.Text
            Assert.Equal(before.Insert(box.SelectionStart, ChrW(&HB95) & ChrW(&HBCD)), Typed(editor, "g"))
            ' After g the caret sits past its two characters, so with the click at c, c + 2 - 3 is
            ' c - 1, the x.
            Assert.Equal("x", before.Substring(box.SelectionStart - 3, 1))
        End Using
    End Sub

    <Fact>
    Public Sub EnglishInputTypesLatinLetters()
        Using editor = ShowEditor(New Zaltaren.Editor)
            editor.EnglishToolStripMenuItem.PerformClick()
            Assert.Equal("amma", Typed(editor, "amma"))
        End Using
    End Sub

    <Fact>
    Public Sub ANewEditorStartsWithTheSavedLanguage()
        Using editor = ShowEditor(New Zaltaren.Editor)
            editor.EnglishToolStripMenuItem.PerformClick()
        End Using
        Using editor = ShowEditor(New Zaltaren.Editor)
            Assert.True(editor.EnglishToolStripMenuItem.Checked)
            Assert.False(editor.TamilToolStripMenuItem.Checked)
            editor.TamilToolStripMenuItem.PerformClick()
        End Using
        Using editor = ShowEditor(New Zaltaren.Editor)
            Assert.True(editor.TamilToolStripMenuItem.Checked)
            Assert.False(editor.EnglishToolStripMenuItem.Checked)
        End Using
    End Sub

End Class
