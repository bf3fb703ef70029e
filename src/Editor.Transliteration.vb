' Adds editing and formatting commands to the editor form and turns Latin letter keys into
' Tamil-menu text one key at a time. A one-second-style background tick picks the current box from
' the selected tab and stores it in selectedRTB, and every other handler works on that shared
' field, so they need at least one tick to have run while a tab is open. A second tick mirrors the
' selection's font style and alignment into the menu and toolbar checks. When the Tamil item is
' checked, RichTextBox_KeyDown suppresses each letter key and sends replacement characters with
' SendKeys. It often sends backspaces first to rewrite the characters before the caret, and it
' reads those characters and a set of Boolean flags to decide what each key becomes.
Imports ExtendedRTB1

Partial Public Class Editor
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Assigned only by background_Tick, from the first control of the selected tab. It is Nothing
   ''' until the first tick with a tab open. When no tab is open the tick exits before reassigning
   ''' it, so it then keeps its last value.
   ''' </summary>
   Dim selectedRTB As ExtendedRTB

   ''' <summary>
   ''' Acts on whichever box the last background tick selected, not on the control that raised the
   ''' event.
   ''' </summary>
   Private Sub RedoToolStripMenuItem_Click(ByVal sender As Object, _
                                           ByVal e As EventArgs) _
   Handles RedoToolStripMenuItem.Click

      selectedRTB.Redo()
   End Sub


   Private Sub UndoToolStripMenuItem_Click(ByVal sender As Object, _
                                           ByVal e As EventArgs) _
   Handles UndoToolStripMenuItem.Click

      selectedRTB.Undo()
   End Sub

   ''' <summary>
   ''' The toolbar button forwards to the menu handler, so both run the same undo path.
   ''' </summary>
   Private Sub UndoToolStripButton_Click(ByVal sender As Object, _
                                         ByVal e As EventArgs) _
   Handles UndoToolStripButton.Click

      UndoToolStripMenuItem_Click(sender, e)
   End Sub

   ''' <summary>
   ''' Same forwarding as the undo button, here to the redo menu handler.
   ''' </summary>
   Private Sub RedoToolStripButton_Click(ByVal sender As Object, _
                                         ByVal e As EventArgs) _
   Handles RedoToolStripButton.Click

      RedoToolStripMenuItem_Click(sender, e)
   End Sub
   
   Private Sub InsertHyperlink_Click(ByVal sender As Object, _
                                     ByVal e As EventArgs)

   End Sub

   ''' <summary>
   ''' Main sets this False before showing the editor with the files it opens; otherwise Load
   ''' starts with one new document.
   ''' </summary>
   Public NewStart As Boolean = True

   Private Sub Editor_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
      ' The saved input language is checked; anything but English means Tamil.
      EnglishToolStripMenuItem.Checked = My.Settings.LanguageInput = "English"
      TamilToolStripMenuItem.Checked = Not EnglishToolStripMenuItem.Checked
      ' Every installed family name is added in the order FontFamily.Families returns them. These
      ' are the names that fontSelectionCBX_SelectedIndexChanged later passes to the Font
      ' constructor.
      For Each family As FontFamily In FontFamily.Families
         fontSelectionCBX.Items.Add(family.Name)
      Next
      If NewStart Then
         NewToolStripMenuItem_Click(sender, e)
      End If
   End Sub

   ''' <summary>
   ''' Keeps the selected box, its changed flag, the status bar and the empty state current.
   ''' </summary>
   Private Sub background_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles background.Tick
      ' Hiding the tab control when it has no pages also guards the code below, because
      ' SelectedTab has nothing to return when there are no pages.
      docTabs.Visible = docTabs.TabPages.Count > 0
      If Not docTabs.Visible Then
         PositionLineLabel.Text = "Line:"
         PositionColumnLabel.Text = "Col:"
         TotalChars.Text = "Chars:"
         TotalLines.Text = "Lines:"
         Exit Sub
      End If

      ' Each tab is expected to hold an ExtendedRTB as its first control. The implicit conversion
      ' fails if another control comes first.
      selectedRTB = docTabs.SelectedTab.Controls(0)
      ' Editing sets Modified; saving sets the Tag back to "Unchanged".
      If selectedRTB.Modified Then
         ' Resetting Modified lets the next edit raise it again, while the Tag keeps "Changed"
         ' until a save resets it.
         selectedRTB.Modified = False
         selectedRTB.Tag = "Changed"
      End If
      Dim line As Integer = selectedRTB.GetLineFromCharIndex(selectedRTB.SelectionStart)
      PositionLineLabel.Text = "Line: " & line + 1
      PositionColumnLabel.Text = "Col: " & selectedRTB.SelectionStart - selectedRTB.GetFirstCharIndexFromLine(line) + 1
      TotalChars.Text = "Chars: " & selectedRTB.TextLength
      TotalLines.Text = "Lines: " & selectedRTB.GetLineFromCharIndex(selectedRTB.TextLength) + 1
   End Sub

   ''' <summary>
   ''' Keeps the style and alignment checks showing the selection's format.
   ''' </summary>
   Private Sub inputBG_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles inputBG.Tick
      ' Nothing is updated until background_Tick has picked a box.
      If selectedRTB Is Nothing Then Exit Sub
      ' Read once a tick: the timer fires every millisecond.
      Dim font As Font = selectedRTB.SelectionFont
      ' RichTextBox returns no SelectionFont when the selection mixes fonts. In that case the
      ' checks keep their previous state instead of showing one of the fonts.
      If font Is Nothing Then Exit Sub
      Dim alignment As HorizontalAlignment = selectedRTB.SelectionAlignment

      BoldToolStripMenuItem.Checked = font.Bold
      BoldToolStripButton.Checked = font.Bold
      ItalicToolStripMenuItem.Checked = font.Italic
      ItalicToolStripButton.Checked = font.Italic
      UnderlineToolStripMenuItem.Checked = font.Underline
      UnderlineToolStripButton.Checked = font.Underline
      StrikeoutToolStripMenuItem.Checked = font.Strikeout
      StrikeOutToolStripButton.Checked = font.Strikeout
      ' Only one of the three alignment items can match the single alignment value that was read.
      ' Each button copies its menu item, so the menu and toolbar always agree.
      LeftToolStripMenuItem.Checked = alignment = HorizontalAlignment.Left
      LeftToolStripButton.Checked = LeftToolStripMenuItem.Checked
      CenterToolStripMenuItem.Checked = alignment = HorizontalAlignment.Center
      CenterToolStripButton.Checked = CenterToolStripMenuItem.Checked
      RightToolStripMenuItem.Checked = alignment = HorizontalAlignment.Right
      RightToolStripButton.Checked = RightToolStripMenuItem.Checked
   End Sub

   ''' <summary>
   ''' Toggles one style on the selection, keeping its family, size and other styles.
   ''' </summary>
   Private Sub ToggleStyle(ByVal style As FontStyle)
      ' Xor flips only the requested bit. For example, Bold|Italic Xor Bold gives Italic, and
      ' Italic Xor Bold gives Bold|Italic. On a mixed-font selection SelectionFont is Nothing, so
      ' the toggle does nothing.
      If selectedRTB.SelectionFont IsNot Nothing Then
         selectedRTB.SelectionFont = New Font(selectedRTB.SelectionFont, selectedRTB.SelectionFont.Style Xor style)
      End If
   End Sub

   ''' <summary>
   ''' Each style has a single handler for both its menu item and its toolbar button, so both always
   ''' toggle the same way.
   ''' </summary>
   Private Sub BoldToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
   Handles BoldToolStripMenuItem.Click, BoldToolStripButton.Click
      ToggleStyle(FontStyle.Bold)
   End Sub

   Private Sub ItalicToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
   Handles ItalicToolStripMenuItem.Click, ItalicToolStripButton.Click
      ToggleStyle(FontStyle.Italic)
   End Sub

   Private Sub UnderlineToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
   Handles UnderlineToolStripMenuItem.Click, UnderlineToolStripButton.Click
      ToggleStyle(FontStyle.Underline)
   End Sub

   Private Sub StrikeoutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
   Handles StrikeoutToolStripMenuItem.Click, StrikeOutToolStripButton.Click
      ToggleStyle(FontStyle.Strikeout)
   End Sub

   ''' <summary>
   ''' SelectionAlignment applies to the paragraphs the selection touches. inputBG_Tick then moves
   ''' the check to the matching item on its next tick.
   ''' </summary>
   Private Sub LeftToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
   Handles LeftToolStripMenuItem.Click, LeftToolStripButton.Click
      selectedRTB.SelectionAlignment = HorizontalAlignment.Left
   End Sub

   Private Sub CenterToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
   Handles CenterToolStripMenuItem.Click, CenterToolStripButton.Click
      selectedRTB.SelectionAlignment = HorizontalAlignment.Center
   End Sub

   Private Sub RightToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
   Handles RightToolStripMenuItem.Click, RightToolStripButton.Click
      selectedRTB.SelectionAlignment = HorizontalAlignment.Right
   End Sub

   Private Sub fontSelectionCBX_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
   Handles fontSelectionCBX.SelectedIndexChanged
      ' Only the family changes; the size and style are taken from the current selection font. A
      ' mixed-font selection is left unchanged.
      If selectedRTB.SelectionFont IsNot Nothing Then
         selectedRTB.SelectionFont = New Font(fontSelectionCBX.Text, selectedRTB.SelectionFont.Size, selectedRTB.SelectionFont.Style)
      End If
   End Sub

   Private Sub sizeSelectorCBX_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
   Handles sizeSelectorCBX.SelectedIndexChanged
      If selectedRTB.SelectionFont IsNot Nothing Then
         ' CSng converts the combo text to the new size, so that text must read as a number. The
         ' family and style are kept from the current selection font.
         selectedRTB.SelectionFont = New Font(selectedRTB.SelectionFont.FontFamily, CSng(sizeSelectorCBX.Text), selectedRTB.SelectionFont.Style)
      End If
   End Sub

   Private Sub CustomizePreferencesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
   Handles CustomizePreferencesToolStripMenuItem.Click
      ' Opens the Preferences form modally with this form as its owner, so the editor waits until
      ' it closes.
      Preferences.ShowDialog(Me)
   End Sub

   Private Sub ViewSelectionMarginToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
   Handles ViewSelectionMarginToolStripMenuItem.Click
      ' Applies the menu item's checked state to every open tab, not just the selected one.
      For Each tab As TabPage In docTabs.TabPages
         CType(tab.Controls(0), ExtendedRTB).ShowSelectionMargin = ViewSelectionMarginToolStripMenuItem.Checked
      Next
   End Sub

   Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) _
   Handles EnglishToolStripMenuItem.Click

      ' Both items are set explicitly so that exactly one is checked. The value is saved so that
      ' Editor_Load restores it on the next start, and Reload re-reads the stored settings.
      TamilToolStripMenuItem.Checked = False
      EnglishToolStripMenuItem.Checked = True
      My.Settings.LanguageInput = "English"
      My.Settings.Save()
      My.Settings.Reload()
   End Sub

   Private Sub TamilToolStripMenuItem_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
   Handles TamilToolStripMenuItem.Click
      ' Mirror of the English handler. Saving "Tamil" makes Editor_Load check the Tamil item on
      ' the next start.
      EnglishToolStripMenuItem.Checked = False
      TamilToolStripMenuItem.Checked = True
      My.Settings.LanguageInput = "Tamil"
      My.Settings.Save()
      My.Settings.Reload()
   End Sub

   ''' <summary>
   ''' These flags carry state from one key to the next where the text alone cannot show it. Each
   ''' letter key clears the flags it does not use, so a flag normally affects only the following
   ''' letter. Keys not handled below, such as digits, leave the flags unchanged.
   ''' </summary>
   Dim UyirMeia As Boolean
   Dim UyirA As Boolean
   ''' <summary>
   ''' Set by plain O when it sends U+0B92 or U+0BCA. The next O, V or W reads it to rewrite that
   ''' character.
   ''' </summary>
   Dim UyirO As Boolean
   ''' <summary>
   ''' Never set in this file, only cleared along with the other flags.
   ''' </summary>
   Dim UyirU As Boolean
   ''' <summary>
   ''' Set by every N. G, H, J and K read it to replace the two-character N output with a different
   ''' pair.
   ''' </summary>
   Dim MeiNa As Boolean
   ''' <summary>
   ''' Set by C. A following H reads it to replace the C pair with U+0B9A U+0BCD.
   ''' </summary>
   Dim MeiCa As Boolean
   ''' <summary>
   ''' Does nothing unless the Tamil item is checked. Most consonant keys send a base character
   ''' followed by U+0BCD. Vowel keys look at the character before the caret and may backspace over
   ''' that U+0BCD to attach a vowel sign instead. All reads go through selectedRTB, so it must be
   ''' the box receiving the keys.
   ''' </summary>
   Public Sub RichTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

      If TamilToolStripMenuItem.Checked = True Then
         ' With Ctrl or Alt held the key is not suppressed, so shortcuts pass through unchanged
         ' and the flags stay as they are.
         If My.Computer.Keyboard.CtrlKeyDown Or My.Computer.Keyboard.AltKeyDown Then Exit Sub

         Dim bIsShiftDown As Boolean = e.Shift
         If e.KeyCode = Keys.A Then
            ' Suppressing the key press keeps the Latin letter out of the box, so only the text
            ' sent by SendKeys appears.
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirU = False
            If selectedRTB.Text.Length > 0 And selectedRTB.SelectionStart > 0 Then
               Dim intCursorLocation As Integer = selectedRTB.SelectionStart
               Dim Previouschar As Char = selectedRTB.Text.Chars(intCursorLocation - 1)
               If Previouschar = ChrW(&HBCD) Then
                  SendKeys.Send("{BACKSPACE}")
                  If bIsShiftDown Then
                     SendKeys.Send(ChrW(&HBBE))
                  Else
                     UyirMeia = True
                  End If
               Else
                  ' Right after a standalone U+0B85, plain A replaces it with U+0B86, so A A gives
                  ' U+0B86. Shift+A appends U+0B86 instead.
                  If Previouschar = ChrW(&HB85) Then
                     If bIsShiftDown Then
                        SendKeys.Send(ChrW(&HB86))
                     Else
                        SendKeys.Send("{BACKSPACE}")
                        SendKeys.Send(ChrW(&HB86))
                     End If
                  Else
                     ' The pending sign from an earlier plain A after a consonant is completed
                     ' here as U+0BBE.
                     If UyirMeia = True Then
                        UyirMeia = False
                        SendKeys.Send(ChrW(&HBBE))
                     Else
                        If bIsShiftDown Then
                           SendKeys.Send(ChrW(&HB86))
                           UyirA = False
                        Else
                           SendKeys.Send(ChrW(&HB85))
                           UyirA = True
                        End If
                     End If
                  End If
               End If
            Else
               ' With no character before the caret there is nothing to rewrite, so A only chooses
               ' between U+0B86 and U+0B85.
               If bIsShiftDown Then
                  SendKeys.Send(ChrW(&HB86))
                  UyirA = False
               Else
                  SendKeys.Send(ChrW(&HB85))
                  UyirA = True
               End If
            End If
         ElseIf e.KeyCode = Keys.B Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            ' B and P send the same pair, U+0BAA U+0BCD.
            SendKeys.Send(ChrW(&HBAA) & ChrW(&HBCD))
         ElseIf e.KeyCode = Keys.C Then
            e.SuppressKeyPress = True
            MeiNa = False
            UyirO = False
            UyirA = False
            ' MeiCa marks this pair so that an H typed right after it becomes U+0B9A U+0BCD
            ' instead of U+0BB9 U+0BCD.
            MeiCa = True
            UyirMeia = False
            SendKeys.Send(ChrW(&HB95) & ChrW(&HBCD))
         ElseIf e.KeyCode = Keys.D Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            SendKeys.Send(ChrW(&HB9F) & ChrW(&HBCD))
         ElseIf e.KeyCode = Keys.E Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            If selectedRTB.Text.Length > 0 And selectedRTB.SelectionStart > 0 Then
               Dim intCursorLocation As Integer = selectedRTB.SelectionStart
               Dim Previouschar As Char = selectedRTB.Text.Chars(intCursorLocation - 1)
               ' After U+0BCD, E swaps it for the vowel sign U+0BC6, or U+0BC7 with Shift.
               If Previouschar = ChrW(&HBCD) Then
                  SendKeys.Send("{BACKSPACE}")
                  If bIsShiftDown Then
                     SendKeys.Send(ChrW(&HBC7))
                  Else
                     SendKeys.Send(ChrW(&HBC6))
                  End If
               Else
                  ' A second plain E after that sign replaces U+0BC6 with U+0BC0. Example: T, E, E
                  ' gives U+0B9F U+0BC0.
                  If Previouschar = ChrW(&HBC6) Then
                     SendKeys.Send("{BACKSPACE}")
                     SendKeys.Send(ChrW(&HBC0))
                  Else
                     ' After a standalone U+0B8E, plain E replaces it with U+0B88, while Shift+E
                     ' appends U+0B8F.
                     If Previouschar = ChrW(&HB8E) Then
                        If bIsShiftDown Then
                           SendKeys.Send(ChrW(&HB8F))
                        Else
                           SendKeys.Send("{BACKSPACE}")
                           SendKeys.Send(ChrW(&HB88))
                        End If
                     Else
                        If bIsShiftDown Then
                           SendKeys.Send(ChrW(&HB8F))
                        Else
                           SendKeys.Send(ChrW(&HB8E))
                        End If
                     End If
                  End If
               End If
            Else
               If bIsShiftDown Then
                  SendKeys.Send(ChrW(&HB8F))
               Else
                  SendKeys.Send(ChrW(&HB8E))
               End If
            End If
         ElseIf e.KeyCode = Keys.F Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            ' F sends three characters, U+0B83 followed by the same pair as P.
            SendKeys.Send(ChrW(&HB83) & ChrW(&HBAA) & ChrW(&HBCD))
         ElseIf e.KeyCode = Keys.G Then
            e.SuppressKeyPress = True
            UyirO = False
            UyirA = False
            MeiCa = False
            ' When N came just before, the two backspaces remove the N pair. Shift+G gives U+0B99
            ' U+0BCD, and plain G adds U+0B95 U+0BCD after that.
            If MeiNa = True Then
               MeiNa = False
               If bIsShiftDown Then
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send(ChrW(&HB99) & ChrW(&HBCD))
               Else
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send(ChrW(&HB99) & ChrW(&HBCD) & ChrW(&HB95) & ChrW(&HBCD))
               End If
            Else
               ' Without a preceding N, G sends the same pair as K.
               SendKeys.Send(ChrW(&HB95) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.H Then
            e.SuppressKeyPress = True
            UyirO = False
            UyirA = False
            UyirMeia = False
            ' The branches below read two characters back, so at least two must precede the caret;
            ' otherwise H just sends U+0BB9 U+0BCD.
            If selectedRTB.Text.Length > 1 And selectedRTB.SelectionStart > 1 Then
               If MeiNa = True Then
                  MeiNa = False
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send("{BACKSPACE}")
                  ' After N, H replaces the N pair with U+0BA8 U+0BCD.
                  SendKeys.Send(ChrW(&HBA8) & ChrW(&HBCD))
               Else
                  If MeiCa = True Then
                     MeiCa = False
                     SendKeys.Send("{BACKSPACE}")
                     SendKeys.Send("{BACKSPACE}")
                     SendKeys.Send(ChrW(&HB9A) & ChrW(&HBCD))
                  Else
                     Dim intCursorLocation As Integer = selectedRTB.SelectionStart
                     ' Previouschar4 keeps the default Char when the caret is at index 3 or less.
                     ' Because that default never equals U+0BA9, the first T-pair branch is chosen
                     ' there.
                     Dim Previouschar2 As Char = selectedRTB.Text.Chars(intCursorLocation - 2)
                     Dim Previouschar As Char = selectedRTB.Text.Chars(intCursorLocation - 1)
                     Dim Previouschar4 As Char
                     If intCursorLocation > 3 Then
                        Previouschar4 = selectedRTB.Text.Chars(intCursorLocation - 4)
                     End If
                     ' After S's pair U+0B9A U+0BCD, H rewrites it as U+0BB7 U+0BCD. If something
                     ' other than U+0BCD follows U+0B9A, U+0BB9 U+0BCD is appended instead.
                     If Previouschar2 = ChrW(&HB9A) Then
                        If Previouschar = ChrW(&HBCD) Then
                           SendKeys.Send("{BACKSPACE}")
                           SendKeys.Send("{BACKSPACE}")
                           SendKeys.Send(ChrW(&HBB7) & ChrW(&HBCD))
                        Else
                           SendKeys.Send(ChrW(&HBB9) & ChrW(&HBCD))
                        End If
                     ElseIf Previouschar2 = ChrW(&HB9F) And Previouschar4 <> ChrW(&HBA9) Then
                        SendKeys.Send("{BACKSPACE}")
                        SendKeys.Send("{BACKSPACE}")
                        SendKeys.Send(ChrW(&HBA4) & ChrW(&HBCD))

                     ElseIf Previouschar2 = ChrW(&HB9F) And Previouschar4 = ChrW(&HBA9) Then
                        SendKeys.Send("{BACKSPACE}")
                        SendKeys.Send("{BACKSPACE}")
                        SendKeys.Send("{BACKSPACE}")
                        SendKeys.Send("{BACKSPACE}")
                        SendKeys.Send(ChrW(&HBA8) & ChrW(&HBCD) & ChrW(&HBA4) & ChrW(&HBCD))
                     ElseIf Previouschar2 <> ChrW(&HBAA) And Previouschar2 <> ChrW(&HB95) Then
                        SendKeys.Send(ChrW(&HBB9) & ChrW(&HBCD))
                     End If
                  End If
               End If
            Else
               SendKeys.Send(ChrW(&HBB9) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.I Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            If selectedRTB.Text.Length > 0 And selectedRTB.SelectionStart > 0 Then
               Dim intCursorLocation As Integer = selectedRTB.SelectionStart
               Dim Previouschar As Char = selectedRTB.Text.Chars(intCursorLocation - 1)
               Dim Previouschar2 As Char
               Dim Previouschar3 As Char
               Dim Previouschar4 As Char
               If intCursorLocation > 1 Then
                  Previouschar2 = selectedRTB.Text.Chars(intCursorLocation - 2)
               End If
               If intCursorLocation > 2 Then
                  Previouschar3 = selectedRTB.Text.Chars(intCursorLocation - 3)
               End If
               If intCursorLocation > 3 Then
                  Previouschar4 = selectedRTB.Text.Chars(intCursorLocation - 4)
               End If
               ' Checks four characters back for U+0BB7 U+0BCD U+0BB0 U+0BCD, which S, H, R
               ' produce. The four backspaces remove them before the replacement is sent.
               If Previouschar = ChrW(&HBCD) And Previouschar2 = ChrW(&HBB0) And Previouschar3 = ChrW(&HBCD) And _
                  Previouschar4 = ChrW(&HBB7) Then
                  'ஸ்ரீ
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send(ChrW(&HBB8) & ChrW(&HBCD) & ChrW(&HBB0) & ChrW(&HBC0))
               Else
                  If Previouschar = ChrW(&HBCD) Then
                     SendKeys.Send("{BACKSPACE}")
                     If bIsShiftDown Then
                        SendKeys.Send(ChrW(&HBC0))
                     Else
                        SendKeys.Send(ChrW(&HBBF))
                     End If
                  Else
                     If Previouschar = ChrW(&HBBF) Then
                        SendKeys.Send("{BACKSPACE}")
                        SendKeys.Send(ChrW(&HBC0))
                     Else
                        If Previouschar = ChrW(&HB88) Then
                           SendKeys.Send(ChrW(&HBAF) & ChrW(&HBCD))
                        Else
                           If Previouschar = ChrW(&HB87) Then
                              If bIsShiftDown Then
                                 SendKeys.Send(ChrW(&HB88))
                              Else
                                 SendKeys.Send("{BACKSPACE}")
                                 SendKeys.Send(ChrW(&HB88))
                              End If
                           Else
                              If Previouschar = ChrW(&HBBE) Then
                                 SendKeys.Send(ChrW(&HBAF) & ChrW(&HBCD))
                              Else
                                 ' Only the character two back is tested here, so any character
                                 ' after U+0BAF leads to a standalone U+0B87.
                                 If Previouschar2 = ChrW(&HBAF) Then
                                    SendKeys.Send(ChrW(&HB87))
                                 Else
                                    If UyirMeia = True Then
                                       UyirMeia = False
                                       SendKeys.Send(ChrW(&HBC8))
                                    Else
                                       If UyirA = True Then
                                          UyirA = False
                                          SendKeys.Send("{BACKSPACE}")
                                          SendKeys.Send(ChrW(&HB90))
                                       Else
                                          If bIsShiftDown Then
                                             SendKeys.Send(ChrW(&HB88))
                                          Else
                                             SendKeys.Send(ChrW(&HB87))
                                          End If
                                       End If
                                    End If
                                 End If
                              End If
                           End If
                        End If
                     End If
                  End If
               End If
            Else
               If bIsShiftDown Then
                  SendKeys.Send(ChrW(&HB88))
               Else
                  SendKeys.Send(ChrW(&HB87))
               End If
            End If
         ElseIf e.KeyCode = Keys.J Then
            e.SuppressKeyPress = True
            UyirO = False
            UyirA = False
            MeiCa = False
            UyirMeia = False
            If MeiNa = True Then
               MeiNa = False
               Dim intCursorLocation As Integer = selectedRTB.SelectionStart
               ' The caret may have moved since N, so near the start of the text Previouschar2
               ' stays at the default Char instead of indexing out of range.
               Dim Previouschar2 As Char
               If intCursorLocation > 1 Then
                  Previouschar2 = selectedRTB.Text.Chars(intCursorLocation - 2)
               End If
               ' Two back is the N consonant only while N's pair is still directly before the
               ' caret. In that case it is replaced by U+0B9E U+0BCD.
               If Previouschar2 = ChrW(&HBA9) Or Previouschar2 = ChrW(&HBA3) Then
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send("{BACKSPACE}")
                  SendKeys.Send(ChrW(&HB9E) & ChrW(&HBCD))
               Else
                  SendKeys.Send(ChrW(&HB9C) & ChrW(&HBCD))
               End If
            Else
               SendKeys.Send(ChrW(&HB9C) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.K Then
            e.SuppressKeyPress = True
            UyirO = False
            UyirA = False
            MeiCa = False
            UyirMeia = False
            If MeiNa = True Then
               Dim intCursorLocation As Integer = selectedRTB.SelectionStart
               ' This guard keeps Chars(caret - 2) in range when the caret is near the start.
               If intCursorLocation > 1 Then
                  Dim Previouschar2 As Char = selectedRTB.Text.Chars(intCursorLocation - 2)
                  ' MeiNa is cleared only inside this guard, so with the caret at index 1 or less
                  ' it stays set for the next key.
                  MeiNa = False
                  If Previouschar2 = ChrW(&HBA9) Or Previouschar2 = ChrW(&HBA3) Then
                     SendKeys.Send("{BACKSPACE}")
                     SendKeys.Send("{BACKSPACE}")
                     ' N then K replaces the N pair with U+0B99 U+0BCD U+0B95 U+0BCD, the same
                     ' text plain G gives after N.
                     SendKeys.Send(ChrW(&HB99) & ChrW(&HBCD) & ChrW(&HB95) & ChrW(&HBCD))
                  Else
                     SendKeys.Send(ChrW(&HB95) & ChrW(&HBCD))
                  End If
               Else
                  SendKeys.Send(ChrW(&HB95) & ChrW(&HBCD))
               End If
            Else
               SendKeys.Send(ChrW(&HB95) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.L Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            ' Shift picks U+0BB3 instead of U+0BB2, each followed by U+0BCD.
            If bIsShiftDown Then
               SendKeys.Send(ChrW(&HBB3) & ChrW(&HBCD))
            Else
               SendKeys.Send(ChrW(&HBB2) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.M Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            SendKeys.Send(ChrW(&HBAE) & ChrW(&HBCD))
         ElseIf e.KeyCode = Keys.N Then
            e.SuppressKeyPress = True
            ' MeiNa is set on every N, whichever character is sent, so the next G, H, J or K can
            ' rewrite the two characters sent here.
            MeiNa = True
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False

            ' Needs more than one character of text as well as a caret past the start. When either
            ' check fails, plain N gives U+0BA8 U+0BCD instead of U+0BA9 U+0BCD.
            If selectedRTB.Text.Length > 1 And selectedRTB.SelectionStart > 0 Then
               Dim intCursorLocation As Integer = selectedRTB.SelectionStart
               Dim Previouschar As Char = selectedRTB.Text.Chars(intCursorLocation - 1)
               ' The previous character is U+0BA9 or U+0BA3 only once a vowel key has removed N's
               ' U+0BCD. Example: N, A, N gives U+0BA9 U+0BA8 U+0BCD.
               If Previouschar = ChrW(&HBA9) Or Previouschar = ChrW(&HBA3) Then
                  SendKeys.Send(ChrW(&HBA8) & ChrW(&HBCD))
               Else
                  If bIsShiftDown Then
                     SendKeys.Send(ChrW(&HBA3) & ChrW(&HBCD))
                  Else
                     SendKeys.Send(ChrW(&HBA9) & ChrW(&HBCD))
                  End If
               End If
            Else
               If bIsShiftDown Then
                  SendKeys.Send(ChrW(&HBA3) & ChrW(&HBCD))
               Else
                  SendKeys.Send(ChrW(&HBA8) & ChrW(&HBCD))
               End If
            End If
         ElseIf e.KeyCode = Keys.O Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirA = False
            UyirMeia = False
            If selectedRTB.Text.Length > 0 And selectedRTB.SelectionStart > 0 Then
               Dim intCursorLocation As Integer = selectedRTB.SelectionStart
               Dim Previouschar As Char = selectedRTB.Text.Chars(intCursorLocation - 1)
               Dim Previouschar2 As Char
               If intCursorLocation > 1 Then
                  Previouschar2 = selectedRTB.Text.Chars(intCursorLocation - 2)
               End If
               ' UyirO comes from the previous O. Checking it first means a second plain O
               ' replaces that character with U+0BC2, or a standalone U+0B92 with U+0B8A, while
               ' Shift+O appends U+0B93.
               If UyirO Then
                  UyirO = False
                  If bIsShiftDown Then
                     SendKeys.Send(ChrW(&HB93))
                  Else
                     SendKeys.Send("{BACKSPACE}")
                     If Previouschar = ChrW(&HB92) Then
                        SendKeys.Send(ChrW(&HB8A))
                     Else
                        SendKeys.Send(ChrW(&HBC2))
                     End If
                  End If
               Else
                  ' After U+0BCD, O swaps it for U+0BCA and sets UyirO, or for U+0BCB with Shift.
                  If Previouschar = ChrW(&HBCD) Then
                     SendKeys.Send("{BACKSPACE}")
                     If bIsShiftDown Then
                        SendKeys.Send(ChrW(&HBCB))
                     Else
                        SendKeys.Send(ChrW(&HBCA))
                        UyirO = True
                     End If
                  Else
                     ' After U+0B92 without UyirO, such as after the caret has moved, plain O
                     ' replaces it with U+0B8A, while Shift+O appends U+0B93.
                     If Previouschar = ChrW(&HB92) Then
                        If bIsShiftDown Then
                           UyirO = False
                           SendKeys.Send(ChrW(&HB93))
                        Else
                           SendKeys.Send("{BACKSPACE}")
                           SendKeys.Send(ChrW(&HB8A))
                        End If
                     Else
                        If bIsShiftDown Then
                           SendKeys.Send(ChrW(&HB93))
                           UyirO = False
                        Else
                           SendKeys.Send(ChrW(&HB92))
                           UyirO = True
                        End If
                     End If
                  End If
               End If
            Else
               ' At the start of the text there is nothing to rewrite; plain O also sets UyirO for
               ' the next key.
               If bIsShiftDown Then
                  SendKeys.Send(ChrW(&HB93))
                  UyirO = False
               Else
                  SendKeys.Send(ChrW(&HB92))
                  UyirO = True
               End If
            End If
         ElseIf e.KeyCode = Keys.P Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            SendKeys.Send(ChrW(&HBAA) & ChrW(&HBCD))
         ElseIf e.KeyCode = Keys.Q Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            ' Q sends only U+0B83, the same first character that F, X and Z use.
            SendKeys.Send(ChrW(&HB83))
         ElseIf e.KeyCode = Keys.R Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            If bIsShiftDown Then
               SendKeys.Send(ChrW(&HBB1) & ChrW(&HBCD))
            Else
               SendKeys.Send(ChrW(&HBB0) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.S Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            If bIsShiftDown Then
               SendKeys.Send(ChrW(&HBB8) & ChrW(&HBCD))
            Else
               ' Plain S gives U+0B9A U+0BCD, which a following H can turn into U+0BB7 U+0BCD.
               SendKeys.Send(ChrW(&HB9A) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.T Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            ' T sends the same pair as D. Here it is the pair that H looks for two characters
            ' back.
            SendKeys.Send(ChrW(&HB9F) & ChrW(&HBCD))
         ElseIf e.KeyCode = Keys.U Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            If selectedRTB.Text.Length > 0 And selectedRTB.SelectionStart > 0 Then
               Dim intCursorLocation As Integer = selectedRTB.SelectionStart
               Dim Previouschar As Char = selectedRTB.Text.Chars(intCursorLocation - 1)
               ' After U+0BCD, U swaps it for U+0BC1, or U+0BC2 with Shift.
               If Previouschar = ChrW(&HBCD) Then
                  SendKeys.Send("{BACKSPACE}")
                  If bIsShiftDown Then
                     SendKeys.Send(ChrW(&HBC2))
                  Else
                     SendKeys.Send(ChrW(&HBC1))
                  End If
               Else
                  ' After a standalone U+0B89, plain U replaces it with U+0B8A, while Shift+U
                  ' appends U+0B8A.
                  If Previouschar = ChrW(&HB89) Then
                     If bIsShiftDown Then
                        SendKeys.Send(ChrW(&HB8A))
                     Else
                        SendKeys.Send("{BACKSPACE}")
                        SendKeys.Send(ChrW(&HB8A))
                     End If
                  Else
                     ' After U+0B8A nothing is removed; U simply appends U+0B8A with Shift or
                     ' U+0B89 without.
                     If Previouschar = ChrW(&HB8A) Then
                        If bIsShiftDown Then
                           SendKeys.Send(ChrW(&HB8A))
                        Else
                           SendKeys.Send(ChrW(&HB89))
                        End If
                     Else
                        ' A second plain U after U+0BC1 lengthens it to U+0BC2. Example: K, U, U
                        ' gives U+0B95 U+0BC2.
                        If Previouschar = ChrW(&HBC1) Then
                           If bIsShiftDown Then
                              SendKeys.Send(ChrW(&HB8A))
                           Else
                              SendKeys.Send("{BACKSPACE}")
                              SendKeys.Send(ChrW(&HBC2))
                           End If
                        Else
                           If bIsShiftDown Then
                              SendKeys.Send(ChrW(&HB8A))
                           Else
                              SendKeys.Send(ChrW(&HB89))
                           End If
                        End If
                     End If
                  End If
               End If
            Else
               If bIsShiftDown Then
                  SendKeys.Send(ChrW(&HB8A))
               Else
                  SendKeys.Send(ChrW(&HB89))
               End If
            End If
         ElseIf e.KeyCode = Keys.V Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirA = False
            UyirMeia = False
            ' With UyirO set, V replaces the character O produced with U+0B94, whether that was
            ' U+0B92 or U+0BCA.
            If UyirO Then
               UyirO = False
               SendKeys.Send("{BACKSPACE}")
               SendKeys.Send(ChrW(&HB94))
            Else
               SendKeys.Send(ChrW(&HBB5) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.W Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirA = False
            UyirMeia = False
            ' With UyirO set, W replaces the character O produced with U+0BCC, whatever that
            ' character was. Otherwise W sends the same pair as V.
            If UyirO Then
               UyirO = False
               SendKeys.Send("{BACKSPACE}")
               SendKeys.Send(ChrW(&HBCC))
            Else
               SendKeys.Send(ChrW(&HBB5) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.X Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            ' Shift+X sends four characters, U+0B95 U+0BCD U+0BB7 U+0BCD; plain X sends U+0B83 and
            ' then the Shift+S pair.
            If bIsShiftDown Then
               SendKeys.Send(ChrW(&HB95) & ChrW(&HBCD) & ChrW(&HBB7) & ChrW(&HBCD))
            Else
               SendKeys.Send(ChrW(&HB83) & ChrW(&HBB8) & ChrW(&HBCD))
            End If

         ElseIf e.KeyCode = Keys.Y Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            SendKeys.Send(ChrW(&HBAF) & ChrW(&HBCD))
         ElseIf e.KeyCode = Keys.Z Then
            e.SuppressKeyPress = True
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
            ' Shift+Z sends U+0B83 followed by the pair J sends; plain Z sends U+0BB4 U+0BCD.
            If bIsShiftDown Then
               SendKeys.Send(ChrW(&HB83) & ChrW(&HB9C) & ChrW(&HBCD))
            Else
               SendKeys.Send(ChrW(&HBB4) & ChrW(&HBCD))
            End If
         ElseIf e.KeyCode = Keys.Back Then
            ' Backspace is not suppressed, so it deletes normally. Only MeiNa is cleared, so the
            ' other flags still apply to the next key.
            If MeiNa = True Then
               MeiNa = False
            End If
         ElseIf e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Space Then
            ' Enter and Space are not suppressed, so they are typed normally. All flags are cleared
            ' so composition does not continue onto the new line or word.
            MeiNa = False
            MeiCa = False
            UyirO = False
            UyirA = False
            UyirMeia = False
         End If
      End If
   End Sub

   ''' <summary>
   ''' A click moves the caret away from the letters the flags describe, so it clears them all.
   ''' </summary>
   Private Sub RichTextBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
      ' Clears the same flags as Enter and Space, but leaves the mouse press to be handled
      ' normally.
      MeiNa = False
      MeiCa = False
      UyirO = False
      UyirA = False
      UyirMeia = False
   End Sub

   ''' <summary>
   ''' Removes every tab page. The next background tick then hides docTabs and resets the status
   ''' labels.
   ''' </summary>
   Public Sub ClearTabs()
      Me.docTabs.TabPages.Clear()
   End Sub

End Class
