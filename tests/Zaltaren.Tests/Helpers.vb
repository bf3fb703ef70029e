Imports ExtendedRTB1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms the way the message loop and a user do.
''' </summary>
Friend Module Helpers

    ''' <summary>
    ''' Lets the editor's timers run, as the message loop does for a user.
    ''' </summary>
    Sub Pump()
        For i As Integer = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Next
    End Sub

    Function ShowEditor(ByVal editor As Zaltaren.Editor) As Zaltaren.Editor
        editor.Show()
        Pump()
        Return editor
    End Function

    ''' <summary>
    ''' An editor as Main's Open Rich Text Files makes it: no new document, the files in order.
    ''' </summary>
    Function EditorWith(ByVal ParamArray files() As String) As Zaltaren.Editor
        Dim editor As New Zaltaren.Editor
        editor.NewStart = False
        editor.ClearTabs()
        For Each file In files
            editor.LoadDocument(file)
        Next
        Return ShowEditor(editor)
    End Function

    Function Box(ByVal editor As Zaltaren.Editor, ByVal index As Integer) As ExtendedRTB
        Return editor.docTabs.TabPages(index).Controls(0)
    End Function

    ''' <summary>
    ''' Writes an RTF file holding the text, with its non-ASCII characters as \uN? escapes.
    ''' </summary>
    Function RtfFile(ByVal text As String) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".rtf")
        Dim body As New Text.StringBuilder
        For Each c As Char In text
            body.Append(If(c = vbLf, "\par ", If(AscW(c) > 127, "\u" & AscW(c) & "?", c.ToString())))
        Next
        IO.File.WriteAllText(path, "{\rtf1\ansi{\fonttbl{\f0 DejaVu Sans;}}\f0 " & body.ToString() & "}")
        Return path
    End Function

    ''' <summary>
    ''' The text an RTF file opens with.
    ''' </summary>
    Function TextOf(ByVal path As String) As String
        Using reader As New RichTextBox
            reader.LoadFile(path)
            Return reader.Text
        End Using
    End Function

End Module
