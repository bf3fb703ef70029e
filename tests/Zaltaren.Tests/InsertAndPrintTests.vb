Imports System.Drawing.Printing

''' <summary>
''' Each test opens the editor on a fresh temporary RTF file, drives a menu or the print document,
''' and checks the resulting text or pages.
''' </summary>
Public Class InsertAndPrintTests

    <Fact>
    Public Sub DateEntriesInsertTheirText()
        Using editor = EditorWith(RtfFile(""))
            editor.InsertToolStripMenuItem.PerformClick()
            Dim entry = editor.DateTimeToolStripMenuItem.DropDownItems(1)
            entry.PerformClick()
            Assert.Equal(entry.Text, Box(editor, 0).Text)
            ' Only the first ten characters, the date, are compared, so the check holds even if
            ' the minute changes between building the entry and this line.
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
        ' With a 1000 by 1000 maximum, the 1200 by 800 image must fit its wider side: 1000 / 1200
        ' is 0.833, offered as 83 percent, and 83 percent of 1200 by 800 is 996 by 664.
        Zaltaren.My.Settings.ImageResizeMax = New Point(1000, 1000)
        Using dialog As New Zaltaren.InputImgPercent, image As New Bitmap(1200, 800)
            ' ShowMe blocks while the dialog is modal, so a timer clicks OK from inside its
            ' message loop and stops itself so that it fires only once.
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
            ' A second print of the same document must give the same page count, so each job has
            ' to start again from the top.
            editor.PrintDocument1.Print()
            Assert.Equal(pages, preview.GetPreviewPageInfo().Length)
        End Using
    End Sub

    <Fact>
    Public Sub PrintedPagesHoldEveryWordInsideTheirMargins()
        ' The words p1w1 to p40w30 can each be found, in order, in the PDF text; each paragraph
        ' ends in a non-ASCII word.
        Dim document = String.Join(vbLf, Enumerable.Range(1, 40).Select(Function(p) String.Join(" ", Enumerable.Range(1, 30).Select(Function(i) "p" & p & "w" & i)) & " " & ChrW(&HB85) & ChrW(&HBAE) & ChrW(&HBBE)))
        Dim folder As New IO.DirectoryInfo(IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF"))
        Dim started As Date = Date.Now.AddSeconds(-1)
        Using editor = EditorWith(RtfFile(document))
            editor.PrintDocument1.PrintController = New Drawing.Printing.StandardPrintController
            editor.PrintDocument1.Print()
        End Using
        ' The PDF printer (stubs/pdf-printer.sh) writes the job to ~/PDF (done once it has not changed
        ' for two seconds); pdftotext gives each word's box.
        Dim pdf As String = Nothing
        For i As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            folder.Refresh()
            ' A PDF counts only if it was written after printing began and then left unchanged for
            ' two seconds; polling gives up after 60 half-second tries.
            pdf = If(folder.Exists, folder.GetFiles("*.pdf").Where(Function(f) f.LastWriteTime > started And f.LastWriteTime < Date.Now.AddSeconds(-2)).Select(Function(f) f.FullName).FirstOrDefault(), Nothing)
            If pdf IsNot Nothing Then Exit For
        Next
        Dim pdftotext = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "-bbox """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim boxes As String = pdftotext.StandardOutput.ReadToEnd()
        ' Each word lies inside the page's default one-inch (72 pt) margins, and every word is there.
        Dim printed As New List(Of String)
        ' Skip(1) drops the text before the first page element, so each chunk that remains is one
        ' page.
        For Each page As String In boxes.Split({"<page "}, StringSplitOptions.RemoveEmptyEntries).Skip(1)
            Dim size = System.Text.RegularExpressions.Regex.Match(page, "width=""([\d.]+)"" height=""([\d.]+)""")
            For Each word As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(page, "xMin=""([\d.]+)"" yMin=""([\d.]+)"" xMax=""([\d.]+)"" yMax=""([\d.]+)"">([^<]*)<")
                Dim v = Enumerable.Range(1, 4).Select(Function(k) CDbl(word.Groups(k).Value)).ToArray()
                ' 71 rather than 72 allows one point for rounding; on a 612-point-wide page, for
                ' example, x must lie between 71 and 541.
                Assert.InRange(v(0), 71, CDbl(size.Groups(1).Value) - 71)
                Assert.InRange(v(2), 71, CDbl(size.Groups(1).Value) - 71)
                Assert.InRange(v(1), 71, CDbl(size.Groups(2).Value) - 71)
                Assert.InRange(v(3), 71, CDbl(size.Groups(2).Value) - 71)
                If word.Groups(5).Value.StartsWith("p") Then printed.Add(word.Groups(5).Value)
            Next
        Next
        ' The p-words must match the document's one for one and in order, so no word is lost,
        ' repeated or reordered at a page break.
        Assert.Equal(document.Split({" "c, vbLf(0)}).Where(Function(w) w.StartsWith("p")), printed)
    End Sub

End Class
