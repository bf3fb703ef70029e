Imports System.Drawing.Printing

Public Class InsertAndPrintTests

    <Fact>
    Public Sub DateEntriesInsertTheirText()
        Using editor = EditorWith(RtfFile(""))
            editor.InsertToolStripMenuItem.PerformClick()
            Dim entry = editor.DateTimeToolStripMenuItem.DropDownItems(1)
            entry.PerformClick()
            Assert.Equal(entry.Text, Box(editor, 0).Text)
            Assert.Equal(Format(Date.Now, "dd/MM/yyyy HH:mm").Substring(0, 10), entry.Text.Substring(0, 10))
        End Using
    End Sub

    <Fact>
    Public Sub TamilNumeralsInsertTheirCharacter()
        Using editor = EditorWith(RtfFile(""))
            editor.ToolStripMenuItem2.PerformClick()
            editor.ToolStripMenuItem14.PerformClick()
            Assert.Equal(ChrW(&HBE6) & ChrW(&HBF2), Box(editor, 0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ALargeImageIsOfferedAtThePercentageThatFitsTheMaximum()
        Zaltaren.My.Settings.ImageResizeMax = New Point(1000, 1000)
        Using dialog As New Zaltaren.InputImgPercent, image As New Bitmap(1200, 800)
            Dim confirm As New Timer With {.Interval = 50}
            AddHandler confirm.Tick, Sub()
                                         confirm.Stop()
                                         dialog.btnOK.PerformClick()
                                     End Sub
            confirm.Start()
            Assert.Equal(DialogResult.OK, dialog.ShowMe(Nothing, image))
            Assert.Equal(83D, dialog.numPercent.Value)
            Assert.Equal(New Size(996, 664), dialog.AdjustedImage.Size)
        End Using
    End Sub

    <Fact>
    Public Sub PrintingPagesThroughTheWholeDocumentEachTime()
        Dim lines = String.Join(vbLf, Enumerable.Range(1, 120).Select(Function(i) "Line " & i & " " & ChrW(&HB85)))
        Using editor = EditorWith(RtfFile(lines))
            Dim preview As New PreviewPrintController
            editor.PrintDocument1.PrintController = preview
            editor.PrintDocument1.Print()
            Dim pages As Integer = preview.GetPreviewPageInfo().Length
            Assert.InRange(pages, 2, 10)
            editor.PrintDocument1.Print()
            Assert.Equal(pages, preview.GetPreviewPageInfo().Length)
        End Using
    End Sub

End Class
