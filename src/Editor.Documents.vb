' Manages the editor window's documents: each open document is a tab page holding one ExtendedRTB,
' built by AddDocument for both new and loaded files and listed in the Navigate menu by an entry
' whose Tag is that page. State lives in Tag strings. A tab's Tag is "NewDoc" or "OpenDoc:" plus
' its path, and a box's Tag is "Changed" or "Unchanged"; the save and close handlers read these to
' decide whether to ask for a name, write silently, or just remove the tab. Removing a page fires
' docTabs_ControlRemoved, which keeps the tab control usable and drops the matching Navigate
' entry. Formatting, clipboard, insertion and printing act on selectedRTB, toolbar buttons forward
' to their menu handlers, and closing the form runs Close All and stays open while any tab
' remains.
Partial Public Class Editor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its drop-down holds one entry per open tab, and each entry's Tag is the TabPage it selects.
    ''' </summary>
    Friend WithEvents NavigateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its drop-down is rebuilt each time the Insert menu is clicked, so the listed times are taken
    ''' at that moment.
    ''' </summary>
    Friend WithEvents DateTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    ''' <summary>
    ''' Opens one RTF file in a new tab. AddDocument loads the file before adding anything, so any
    ''' failure, including LoadFile rejecting the content, is reported here and leaves no tab or
    ''' Navigate entry behind.
    ''' </summary>
    Sub LoadDocument(ByVal Filename As String)
        Try
            ' FileInfo is used only for Name, the file name without its folder, which becomes the
            ' tab text.
            Dim File As New IO.FileInfo(Filename)

            Dim newTabPage As New TabPage
            newTabPage.Text = File.Name
            ' & binds looser than +, so with two tabs open the name is "Tab3".
            newTabPage.Name = "Tab" & docTabs.TabPages.Count + 1
            ' The full path follows the prefix, and the save and close handlers strip "OpenDoc:"
            ' to get it back.
            newTabPage.Tag = "OpenDoc:" & Filename

            AddDocument(newTabPage, Filename)
        Catch ex As Exception
            MessageBox.Show("Can't open RTF document '" & Filename & "'! due to an unexpected error." & vbNewLine & vbNewLine & "Error message: " & ex.Message, "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up a document box in the tab, loads the file into it unless Filename is Nothing, and
    ''' adds the tab, selected, with its Navigate entry.
    ''' </summary>
    Private Sub AddDocument(ByVal newTabPage As TabPage, ByVal Filename As String)
        Dim newRichTextBox As New ExtendedRTB

        ' The count is taken before the page is added, so this number matches the caller's "Tab"
        ' name for the same page.
        newRichTextBox.Name = "OpenDoc" & docTabs.TabPages.Count + 1
        newRichTextBox.AcceptsTab = True
        ' Font family and colours are read from My.Settings when the box is made, at a fixed size
        ' of 11.
        newRichTextBox.Font = New Font(My.Settings.DefaultFont, 11, FontStyle.Regular)
        newRichTextBox.Dock = DockStyle.Fill
        newRichTextBox.BackColor = My.Settings.BGColor
        newRichTextBox.ForeColor = My.Settings.FGColor
        newRichTextBox.LanguageOption = Windows.Forms.RichTextBoxLanguageOptions.DualFont
        newRichTextBox.Multiline = True
        newRichTextBox.WordWrap = True
        newRichTextBox.ScrollBars = RichTextBoxScrollBars.ForcedBoth
        ' The selection margin follows the View menu's check as it stands at creation.
        newRichTextBox.ShowSelectionMargin = ViewSelectionMarginToolStripMenuItem.Checked
        ' The selection stays highlighted while focus is elsewhere, such as in a menu or dialog.
        newRichTextBox.HideSelection = False
        ' Starts clean, since save and close treat a box as unsaved only when this Tag is
        ' "Changed".
        newRichTextBox.Tag = "Unchanged"

        ' The same three handlers serve every document box.
        AddHandler newRichTextBox.LinkClicked, AddressOf LinkClicked
        AddHandler newRichTextBox.KeyDown, AddressOf RichTextBox_KeyDown
        AddHandler newRichTextBox.MouseDown, AddressOf RichTextBox_MouseDown

        ' Loading happens before the box or tab is added, so an exception from LoadFile reaches
        ' LoadDocument with nothing yet shown.
        If Filename IsNot Nothing Then newRichTextBox.LoadFile(Filename)
        ' The box must be the page's first control, because SaveAll, CloseAll and
        ' docTabs_ControlRemoved read it as Controls(0).
        newTabPage.Controls.Add(newRichTextBox)

        docTabs.TabPages.Add(newTabPage)
        ' Each new or opened document becomes the selected tab.
        docTabs.SelectedTab = newTabPage

        Dim newMenuItem As New ToolStripMenuItem(newTabPage.Text)
        ' The Tag links the entry to its page: TabNavigation_Click selects it, and
        ' docTabs_ControlRemoved finds the entry by it.
        newMenuItem.Tag = newTabPage
        AddHandler newMenuItem.Click, AddressOf TabNavigation_Click

        NavigateToolStripMenuItem.DropDownItems.Add(newMenuItem)
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' The number comes from the current tab count, so two open tabs give "Untitled 3".
        Dim newTabPage As New TabPage("Untitled " & docTabs.TabPages.Count + 1)
        newTabPage.Name = "Tab" & docTabs.TabPages.Count + 1
        ' NewDoc makes Save, Save All and Close ask for a file name first.
        newTabPage.Tag = "NewDoc"
        ' Passing Nothing skips LoadFile, leaving the box empty.
        AddDocument(newTabPage, Nothing)
    End Sub

    Private Sub TabNavigation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The sender's Tag is the TabPage set in AddDocument, read late-bound.
        docTabs.SelectedTab = sender.Tag
    End Sub

    Private Sub docTabs_ControlRemoved(ByVal sender As Object, ByVal e As ControlEventArgs) Handles docTabs.ControlRemoved
        ' With the last tab gone Mono's TabControl keeps its selected index and throws when it
        ' paints, so it is hidden at once, showing "No open documents" behind it.
        Dim wasSelected As Boolean = e.Control.Visible
        docTabs.Visible = docTabs.TabCount > 0
        ' For example, with three tabs and the third one selected and closed, TabCount becomes 2
        ' while SelectedIndex is still 2, so this branch runs.
        If wasSelected And docTabs.SelectedIndex >= docTabs.TabCount Then
            ' The last of several tabs was selected: Mono selects the one before it only after this
            ' event, and first moves the focus from the closed box to the tab control, which throws.
            ' Hidden till then, it is shown again with the new document's box focused.
            docTabs.Visible = False
            If docTabs.TabCount > 0 Then
                ' BeginInvoke runs the lambda after this handler has returned and queued messages
                ' are processed.
                BeginInvoke(New MethodInvoker(Sub()
                                                  docTabs.Show()
                                                  ' Controls(0) is the document box that AddDocument
                                                  ' put on the page.
                                                  docTabs.SelectedTab.Controls(0).Focus()
                                              End Sub))
            End If
        ElseIf wasSelected Then
            ' Mono leaves the tab that takes the selected one's place hidden; the first tab is
            ' selected instead, as on Windows.
            docTabs.SelectedIndex = -1
            ' Clearing to -1 first makes the assignment of 0 a real change even when 0 was already
            ' the stored index.
            docTabs.SelectedIndex = 0
        End If
        ' A closed document's entry leaves the Navigate menu with its tab.
        For Each item As ToolStripItem In NavigateToolStripMenuItem.DropDownItems
            ' This is a reference comparison with the removed page, matching the Tag that
            ' AddDocument set.
            If item.Tag Is e.Control Then
                NavigateToolStripMenuItem.DropDownItems.Remove(item)
                ' Leaving right after Remove avoids continuing a For Each over the collection it
                ' just changed, which would throw.
                Exit For
            End If
        Next
    End Sub

    Private Sub LathaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LathaToolStripMenuItem.Click
        Try
            ' Keeps the current selection font's size and style and changes only the family.
            selectedRTB.SelectionFont = New Font("Latha", selectedRTB.SelectionFont.Size, selectedRTB.SelectionFont.Style)
        Catch ex As Exception
            MessageBox.Show("Cannot set Latha font! Maybe the font isn't installed.", "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub VijayaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VijayaToolStripMenuItem.Click
        Try
            selectedRTB.SelectionFont = New Font("Vijaya", selectedRTB.SelectionFont.Size, selectedRTB.SelectionFont.Style)
        Catch ex As Exception
            MessageBox.Show("Cannot set Vijaya font! Maybe the font isn't installed.", "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub BulletToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulletToolStripMenuItem.Click
        ' Toggles the bullet state of the selected paragraphs.
        If selectedRTB.SelectionBullet = True Then
            selectedRTB.SelectionBullet = False
        Else
            selectedRTB.SelectionBullet = True

        End If
    End Sub

    Private Sub IncreaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncreaseToolStripMenuItem.Click
        ' SelectionIndent is in pixels, so each step moves the selected paragraphs 15 pixels.
        selectedRTB.SelectionIndent += 15
    End Sub

    Private Sub DecreaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecreaseToolStripMenuItem.Click
        ' Uses the same 15-pixel step in the other direction, so two decreases undo two increases.
        selectedRTB.SelectionIndent -= 15
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim openDocumentDialog As New OpenFileDialog()
        openDocumentDialog.Title = "Open RTF document..."
        openDocumentDialog.Filter = "Rich Text Document|*.rtf"
        openDocumentDialog.Multiselect = True
        openDocumentDialog.SupportMultiDottedExtensions = True

        Dim result As DialogResult = openDocumentDialog.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            Dim Files As String() = openDocumentDialog.FileNames

            ' Files load in the order the dialog returns them; LoadDocument catches its own
            ' errors, so a bad file does not stop the rest.
            For Each File In Files
                LoadDocument(File)
            Next
        End If

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutZaltaren.ShowDialog(Me)
    End Sub

    Private Sub ViewHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewHelpToolStripMenuItem.Click
        ' HELP.rtf is looked for beside the executable and opened with whatever program the system
        ' associates with that file.
        If IO.File.Exists(Application.StartupPath & "\HELP.rtf") Then
            Process.Start(Application.StartupPath & "\HELP.rtf")
        Else
            MessageBox.Show("The help file doesn't exist or has been deleted!", "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub InsertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertToolStripMenuItem.Click
        ' Cleared first so each click rebuilds the list instead of appending to it.
        DateTimeToolStripMenuItem.DropDownItems.Clear()

        Dim dtFormatsCol As New System.Collections.Specialized.StringCollection()
        ' Each entry's text is the current time already formatted, and that text is what gets
        ' inserted.
        dtFormatsCol.Add(Format(Date.Now, "dd MMMM yyyy HH:mm:ss"))
        dtFormatsCol.Add(Format(Date.Now, "dd/MM/yyyy HH:mm"))
        ' In this pattern @ is not a format specifier and is copied into the result as itself.
        dtFormatsCol.Add(Format(Date.Now, "dddd, dd MMMM @ HH:mm"))

        Dim custom_format As New ToolStripMenuItem

        custom_format.Name = "CustomFormatDate"
        custom_format.Text = "Insert using custom format..."
        AddHandler custom_format.Click, AddressOf Me.customFormat_Click

        For Each datetimeformat In dtFormatsCol
            Dim format As New ToolStripMenuItem
            format.Text = datetimeformat
            AddHandler format.Click, AddressOf Me.Allformat_Click
            DateTimeToolStripMenuItem.DropDownItems.Add(format)
        Next
        ' The three preset times come first, then a separator, then the custom-format entry.
        DateTimeToolStripMenuItem.DropDownItems.Add(New ToolStripSeparator)
        DateTimeToolStripMenuItem.DropDownItems.Add(custom_format)
    End Sub

    Private Sub Allformat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Inserts the clicked entry's Text, which is the time from when the menu was built,
        ' replacing any selection.
        selectedRTB.SelectedText = sender.Text
    End Sub

    Private Sub customFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' An empty answer or Cancel inserts nothing.
        Dim customFormat As String = InputBox("Date/time format, for example yyyy-MM-dd:", "Zaltaren™ - Editor")
        ' InputBox returns an empty string on Cancel as well as on empty input.
        If customFormat <> "" Then
            ' The answer is used as a .NET date pattern, so yyyy-MM-dd gives a four-digit year,
            ' two-digit month and two-digit day joined by hyphens.
            selectedRTB.SelectedText = Format(Date.Now, customFormat)
        End If
    End Sub

    Private Sub TamilNumeral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click, ToolStripMenuItem6.Click, ToolStripMenuItem7.Click, ToolStripMenuItem8.Click, ToolStripMenuItem9.Click, ToolStripMenuItem10.Click, ToolStripMenuItem11.Click, ToolStripMenuItem12.Click, ToolStripMenuItem13.Click, ToolStripMenuItem14.Click
        ' One handler serves all thirteen numeral items: the clicked item's own Text is inserted
        ' at the caret, replacing any selection.
        selectedRTB.SelectedText = sender.Text
    End Sub

    Private Sub LinkClicked(ByVal sender As System.Object, ByVal e As LinkClickedEventArgs)
        ' The link text is handed to the shell, which opens it with its registered handler.
        Process.Start(e.LinkText)
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        selectedRTB.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        selectedRTB.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        selectedRTB.Paste()
    End Sub

    Private Sub ClearClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearClipboardToolStripMenuItem.Click
        ' Clipboard.Clear empties the system clipboard, not only this application's data.
        Clipboard.Clear()
        MessageBox.Show("Clipboard cleared!", "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton.Click
        ' Toolbar buttons forward to their menu handlers, so both paths share one implementation.
        CutToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub CopyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click
        CopyToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub PasteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripButton.Click
        PasteToolStripMenuItem_Click(sender, e)
    End Sub


    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        ViewHelpToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub AboutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripButton.Click
        AboutToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        NewToolStripMenuItem_Click(sender, e)
    End Sub


    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        OpenToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click
        PrintToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Try
            Dim selectedTab As TabPage = docTabs.SelectedTab

            ' An untitled document goes through Save As; afterwards its Tag names the file, so
            ' later saves skip the dialog.
            If selectedTab.Tag = "NewDoc" Then

                Dim saveAsDialog As New SaveFileDialog
                saveAsDialog.Title = "Save RTF document..."
                saveAsDialog.Filter = "Rich Text Document|*.rtf"
                saveAsDialog.SupportMultiDottedExtensions = True

                Dim result As DialogResult = saveAsDialog.ShowDialog

                If result = Windows.Forms.DialogResult.OK Then
                    selectedRTB.SaveFile(saveAsDialog.FileName)
                    selectedRTB.Tag = "Unchanged"
                    ' From here on the tab counts as an opened document at the chosen path.
                    selectedTab.Tag = "OpenDoc:" & saveAsDialog.FileName
                End If
            ElseIf selectedTab.Tag.ToString.StartsWith("OpenDoc:") Then
                ' An opened document that has not changed is not rewritten.
                If selectedRTB.Tag = "Changed" Then
                    Dim Filename As String = selectedTab.Tag

                    ' For example, "OpenDoc:C:\Docs\a.rtf" becomes "C:\Docs\a.rtf".
                    Filename = Filename.Replace("OpenDoc:", "")
                    selectedRTB.SaveFile(Filename)
                    selectedRTB.Tag = "Unchanged"
                End If
            End If
        Catch ex As Exception
            ' Both Tags are set only after SaveFile returns, so a failed write leaves them as they
            ' were.
            MessageBox.Show("Unexpected Error: " & vbNewLine & ex.Message, "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Try
            ' Always asks for a name, even for an opened document, and points the tab at the new
            ' file.
            Dim selectedTab As TabPage = docTabs.SelectedTab

            Dim saveAsDialog As New SaveFileDialog
            saveAsDialog.Title = "Save RTF document..."
            saveAsDialog.Filter = "Rich Text Document|*.rtf"
            saveAsDialog.SupportMultiDottedExtensions = True

            Dim result As DialogResult = saveAsDialog.ShowDialog

            If result = Windows.Forms.DialogResult.OK Then
                selectedRTB.SaveFile(saveAsDialog.FileName)
                selectedRTB.Tag = "Unchanged"
                selectedTab.Tag = "OpenDoc:" & saveAsDialog.FileName
            End If
        Catch ex As Exception
            MessageBox.Show("Unexpected Error: " & vbNewLine & ex.Message, "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub SaveAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAllToolStripMenuItem.Click
        Try
            ' Walks every tab, reading each box from Controls(0) instead of using selectedRTB.
            For Each tab As TabPage In docTabs.TabPages
                Dim tabRTB As ExtendedRTB = tab.Controls(0)
                If tab.Tag = "NewDoc" Then

                    Dim saveAsDialog As New SaveFileDialog
                    saveAsDialog.Title = "Save RTF document..."
                    saveAsDialog.Filter = "Rich Text Document|*.rtf"
                    saveAsDialog.SupportMultiDottedExtensions = True

                    ' Shows one dialog per untitled tab; cancelling it skips that tab and the loop
                    ' goes on.
                    Dim result As DialogResult = saveAsDialog.ShowDialog

                    If result = Windows.Forms.DialogResult.OK Then
                        tabRTB.SaveFile(saveAsDialog.FileName)
                        tabRTB.Tag = "Unchanged"
                        tab.Tag = "OpenDoc:" & saveAsDialog.FileName
                    End If
                ElseIf tab.Tag.ToString.StartsWith("OpenDoc:") Then
                    If tabRTB.Tag = "Changed" Then
                        Dim Filename As String = tab.Tag

                        Filename = Filename.Replace("OpenDoc:", "")
                        tabRTB.SaveFile(Filename)
                        tabRTB.Tag = "Unchanged"
                    End If
                End If
            Next
        Catch ex As Exception
            ' An exception ends the loop, so tabs after the failing one are not saved.
            MessageBox.Show("Unexpected Error: " & vbNewLine & ex.Message, "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Try
            Dim selectedTab As TabPage = docTabs.SelectedTab

            'If its untitled new document
            If selectedTab.Tag = "NewDoc" And selectedRTB.Tag = "Changed" Then
                Dim result As DialogResult
                ' Yes saves through Save As and then closes, No discards and closes, and Cancel
                ' keeps the tab.
                result = MessageBox.Show("Are you sure want to save the document '" & selectedTab.Text & "'? Any unsaved changes will be discarded if you don't do.", "Changes detected!", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                If result = Windows.Forms.DialogResult.Yes Then
                    Dim saveAsDialog As New SaveFileDialog
                    saveAsDialog.Title = "Save RTF document..."
                    saveAsDialog.Filter = "Rich Text Document|*.rtf"
                    saveAsDialog.SupportMultiDottedExtensions = True

                    Dim saveAsDialogResult As DialogResult = saveAsDialog.ShowDialog

                    If saveAsDialogResult = Windows.Forms.DialogResult.OK Then
                        selectedRTB.SaveFile(saveAsDialog.FileName)
                        selectedRTB.Tag = "Unchanged"
                        selectedTab.Tag = "OpenDoc:" & saveAsDialog.FileName
                        docTabs.TabPages.Remove(selectedTab)
                    Else
                        ' Cancelling the Save As dialog keeps the tab and its text, as Cancel does.
                        Return
                    End If
                ElseIf result = Windows.Forms.DialogResult.No Then
                    docTabs.TabPages.Remove(selectedTab)
                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    Return
                End If
            ElseIf selectedTab.Tag.ToString.StartsWith("OpenDoc:") Then
                ' An opened document with changes is saved to its own file without asking, then
                ' closed.
                If selectedRTB.Tag = "Changed" Then
                    'If its an existing one and has been changed
                    Dim Filename As String = selectedTab.Tag

                    Filename = Filename.Replace("OpenDoc:", "")
                    selectedRTB.SaveFile(Filename)
                    selectedRTB.Tag = "Unchanged"
                    docTabs.TabPages.Remove(selectedTab)
                Else
                    'If its an existing one which hasn't changed
                    docTabs.TabPages.Remove(selectedTab)
                End If
            Else
                'If an untitled new one hasn't been changed
                docTabs.TabPages.Remove(selectedTab)
            End If
        Catch ex As Exception
            ' Remove follows SaveFile, so a failed save leaves the tab open.
            MessageBox.Show("Unexpected Error: " & vbNewLine & ex.Message, "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Try
            For Each tab As TabPage In docTabs.TabPages.Cast(Of TabPage)().ToArray()
                ' Closing removes tabs, so the loop walks a copy of the pages.
                Dim tabRTB As ExtendedRTB = tab.Controls(0)

                'If its untitled new document
                If tab.Tag = "NewDoc" Then
                    ' Applies the same rules as Close to each tab; Return on Cancel leaves this
                    ' tab and all later ones open, which FormClosing then detects.
                    If tabRTB.Tag = "Changed" Then
                        Dim result As DialogResult
                        result = MessageBox.Show("Are you sure want to save the document '" & tab.Text & "'? Any unsaved changes will be discarded if you don't do.", "Changes detected!", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                        If result = Windows.Forms.DialogResult.Yes Then
                            Dim saveAsDialog As New SaveFileDialog
                            saveAsDialog.Title = "Save RTF document..."
                            saveAsDialog.Filter = "Rich Text Document|*.rtf"
                            saveAsDialog.SupportMultiDottedExtensions = True

                            Dim saveAsDialogResult As DialogResult = saveAsDialog.ShowDialog

                            If saveAsDialogResult = Windows.Forms.DialogResult.OK Then
                                tabRTB.SaveFile(saveAsDialog.FileName)
                                tabRTB.Tag = "Unchanged"
                                tab.Tag = "OpenDoc:" & saveAsDialog.FileName
                                docTabs.TabPages.Remove(tab)
                            Else
                                ' Cancelling the Save As dialog stops here as Cancel does.
                                Return
                            End If
                        ElseIf result = Windows.Forms.DialogResult.No Then
                            docTabs.TabPages.Remove(tab)
                        ElseIf result = Windows.Forms.DialogResult.Cancel Then
                            Return
                        End If
                    Else
                        docTabs.TabPages.Remove(tab)
                    End If
                ElseIf tab.Tag.ToString.StartsWith("OpenDoc:") Then
                    ' Changed opened documents are saved without a prompt; a tab whose Tag is
                    ' neither form is left open.
                    If tabRTB.Tag = "Changed" Then
                        'If its an existing one and has been changed
                        Dim Filename As String = tab.Tag

                        Filename = Filename.Replace("OpenDoc:", "")
                        tabRTB.SaveFile(Filename)
                        tabRTB.Tag = "Unchanged"
                        docTabs.TabPages.Remove(tab)
                    Else
                        'If its an existing one which hasn't changed
                        docTabs.TabPages.Remove(tab)
                    End If
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Unexpected Error: " & vbNewLine & ex.Message, "Zaltaren™ - Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Editor_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs the same sequence as Close All, and any tab it leaves, after Cancel or a failed
        ' save, keeps the form open.
        CloseAllToolStripMenuItem_Click(sender, New EventArgs)

        If docTabs.TabPages.Count <> 0 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageToolStripMenuItem.Click
        Dim openImageDialog As New OpenFileDialog()
        openImageDialog.Title = "Insert an image..."
        openImageDialog.Filter = "JPEG Images|*.jpg;*.jpeg|PNG Images|*.png|GIF Images|*.gif|TIF Images|*.tif;*.tiff|BMP Images|*.bmp|All files|*.*"
        openImageDialog.SupportMultiDottedExtensions = True
        openImageDialog.Multiselect = True

        ' The clipboard's current contents are kept so they can be put back after each image
        ' passes through it.
        Dim clipboardData As IDataObject = Clipboard.GetDataObject

        Dim result As DialogResult = openImageDialog.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            Dim imageFiles As String() = openImageDialog.FileNames

            For Each imageFile In imageFiles
                ' Image.FromFile keeps the file open until Dispose, which both insertion paths
                ' below call.
                Dim imageToInsert As Image = Image.FromFile(imageFile)
                Dim imageFileinfo As New IO.FileInfo(imageFile)

                ' Or checks each side separately, so a 1200×800 image prompts while a 1000×1000
                ' one does not.
                If imageToInsert.Size.Width > 1000 Or imageToInsert.Size.Height > 1000 Then
                    Dim resizeChoice As DialogResult = MessageBox.Show("The selected image '" & imageFileinfo.Name & "' seems to be too large (> 1000px)." & vbNewLine & vbNewLine & "Do you wish to resize before inserting it?", "Zaltaren™ - Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If resizeChoice = Windows.Forms.DialogResult.Yes Then
                        ' On OK, InputImgPercent.AdjustedImage is pasted in place of the original.
                        Dim result2 As DialogResult = InputImgPercent.ShowMe(Me, imageToInsert)
                        If result2 = Windows.Forms.DialogResult.OK Then
                            Clipboard.Clear()
                            Clipboard.SetImage(InputImgPercent.AdjustedImage)
                            selectedRTB.Paste()
                            Clipboard.Clear()
                            If clipboardData IsNot Nothing Then
                                Clipboard.SetDataObject(clipboardData)
                            End If


                            imageToInsert.Dispose()
                            ' Skips the unresized insert below; answering No, or a non-OK result
                            ' from the resize dialog, falls through to insert the original.
                            Continue For
                        End If
                    End If
                End If

                ' The image reaches the box through Paste from the clipboard, and the saved
                ' contents are put back afterwards.
                Clipboard.Clear()
                Clipboard.SetImage(imageToInsert)
                selectedRTB.Paste()
                Clipboard.Clear()
                If clipboardData IsNot Nothing Then
                    Clipboard.SetDataObject(clipboardData)
                End If
                imageToInsert.Dispose()
            Next

        End If
    End Sub

    Private Sub FontColourToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontColourToolStripMenuItem.Click
        Dim colorInput As New ColorDialog
        ' AnyColor lets the dialog offer every available colour, not only the basic set.
        colorInput.AnyColor = True
        Dim colorInputResult As DialogResult = colorInput.ShowDialog()

        If colorInputResult = Windows.Forms.DialogResult.OK Then
            ' Only OK changes the colour of the selected text.
            selectedRTB.SelectionColor = colorInput.Color
        End If
    End Sub

    Private Sub BulletsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulletsToolStripButton.Click
        BulletToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub FCToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FCToolStripButton.Click
        FontColourToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub FontToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontToolStripButton.Click
        SelectFromInstalledFontsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SelectFromInstalledFontsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectFromInstalledFontsToolStripMenuItem.Click
        ' SelectionFont is Nothing when the selection mixes fonts, and in that case the dialog
        ' keeps its previous font.
        If selectedRTB.SelectionFont IsNot Nothing Then fontSelector.Font = selectedRTB.SelectionFont
        If fontSelector.ShowDialog() = Windows.Forms.DialogResult.OK Then
            selectedRTB.SelectionFont = fontSelector.Font
        End If
    End Sub

    Private Sub JustifyText()
        ' Menu and toolbar both reach ExtendedRTB's JustifySelection through this method.
        selectedRTB.JustifySelection()
    End Sub

    Private Sub JustifyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustifyToolStripMenuItem.Click
        JustifyText()
    End Sub

    Private Sub JustifyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustifyToolStripButton.Click
        JustifyText()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' Page and printer settings come from My.Settings, so choices from Page Setup and earlier
        ' prints carry over.
        PrintDocument1.DefaultPageSettings = My.Settings.Page_Settings
        PrintDocument1.PrinterSettings = My.Settings.Printer_Settings
        PrintDocument1.DocumentName = docTabs.SelectedTab.Text

        Dim result As DialogResult
        PrintDialog1.Document = PrintDocument1

        result = PrintDialog1.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            ' The chosen printer is stored, persisted and reloaded, so later prints and previews
            ' start from it.
            My.Settings.Printer_Settings = PrintDialog1.PrinterSettings
            My.Settings.Save()
            My.Settings.Reload()

            ' After a preview the document keeps a preview controller, which prints nothing.
            PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        PageSetupDialog1.PageSettings = My.Settings.Page_Settings
        If PageSetupDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Stored in My.Settings, where the print and preview handlers read it; no Save call is
            ' made here.
            My.Settings.Page_Settings = PageSetupDialog1.PageSettings
        End If
    End Sub

    ''' <summary>
    ''' The character index in selectedRTB where the next page starts, shared by BeginPrint and
    ''' PrintPage.
    ''' </summary>
    Private printOffset As Integer

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Reset for each print job, so a second print or preview starts from the first character.
        printOffset = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The value Print returns becomes the start index for the next page.
        printOffset = selectedRTB.Print(printOffset, selectedRTB.TextLength, e)

        ' For example, with 5000 characters a return of 2100 asks for another page, and printing
        ' stops once the return reaches 5000.
        If printOffset < selectedRTB.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        PrintDocument1.DefaultPageSettings = My.Settings.Page_Settings
        PrintDocument1.PrinterSettings = My.Settings.Printer_Settings
        ' Uses the same document and settings as Print, so BeginPrint and PrintPage also render
        ' the preview pages.
        PrintDocument1.DocumentName = docTabs.SelectedTab.Text
        PrintDialog1.Document = PrintDocument1
        PrintDialog1.PrinterSettings = My.Settings.Printer_Settings
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowIcon = True
        ' AutoZoom scales the preview page to fit the control.
        PrintPreviewDialog1.PrintPreviewControl.AutoZoom = True
        PrintPreviewDialog1.ShowDialog()
    End Sub
End Class
