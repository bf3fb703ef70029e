' Stand-in for the outside ExtendedRTB1 library, which can't be had here: a RichTextBox with the
' members the editor calls, and a SelectionFont that does not throw where Mono's does. Mono's
' RichTextBox has no justified layout, so JustifySelection is a plain stand-in that aligns the
' selected paragraphs left.
Imports System.Drawing.Printing

Namespace Global.ExtendedRTB1

    Public Class ExtendedRTB
        Inherits RichTextBox

        ''' <summary>
        ''' Writes standard RTF. Mono writes each character above U+007F as \' plus its hex code
        ''' with no padding (U+0B85 is \'B85), which reads back as other text, and where a run of
        ''' text holds \, { or }, it escapes backslashes and braces only over the run's first
        ''' characters (as many as the run had before the \' escapes lengthened it). Each run of
        ''' Mono's output is matched with the text it stands for (MonoText) and written again with
        ''' \uN? for each character above U+007F and \, { and } escaped.
        ''' </summary>
        Public Overloads Sub SaveFile(ByVal path As String)
            If Type.GetType("Mono.Runtime") Is Nothing Then
                MyBase.SaveFile(path)
                Return
            End If
            Dim rtf As String = Me.Rtf
            Dim text As String = Me.Text
            ' The text starts after the generator group that ends Mono's header.
            Dim i As Integer = rtf.IndexOf("Mono RichTextBox;}") + "Mono RichTextBox;}".Length
            Dim output As New System.Text.StringBuilder(rtf.Substring(0, i))
            Dim p As Integer = 0
            While i < rtf.Length
                If rtf(i) = "\"c AndAlso i + 1 < rtf.Length AndAlso Char.IsLetter(rtf(i + 1)) Then
                    ' A control word. Each \par stands for a line break of the text; Mono also
                    ' ends the last line with one, which would read back as one more line.
                    Dim j As Integer = i + 1
                    While Char.IsLetterOrDigit(rtf(j)) Or rtf(j) = "-"c
                        j += 1
                    End While
                    If rtf(j) = " "c Then j += 1
                    Dim word As String = rtf.Substring(i + 1, j - i - 1).Trim()
                    If word <> "par" Or p < text.Length Then output.Append(rtf, i, j - i)
                    If word = "par" And p < text.Length Then p += 1
                    i = j
                Else
                    ' The longest run of the line's text that Mono's output goes on with.
                    Dim lineEnd As Integer = If(p < text.Length, text.IndexOf(vbLf, p), -1)
                    Dim length As Integer = If(lineEnd < 0, text.Length, lineEnd) - p
                    Dim written As String = ""
                    While length > 0
                        written = MonoText(text.Substring(p, length))
                        If String.CompareOrdinal(rtf, i, written, 0, written.Length) = 0 Then Exit While
                        length -= 1
                    End While
                    If length = 0 Then
                        output.Append(rtf(i))
                        i += 1
                    Else
                        For Each c As Char In text.Substring(p, length)
                            Dim code As Integer = AscW(c)
                            output.Append(If(code > &H7F, "\u" & If(code > Short.MaxValue, code - &H10000, code) & "?", If("\{}".Contains(c), "\" & c, c.ToString())))
                        Next
                        i += written.Length
                        p += length
                    End If
                End If
            End While
            IO.File.WriteAllText(path, output.ToString(), System.Text.Encoding.ASCII)
        End Sub

        ''' <summary>
        ''' The text of one run as Mono's RichTextBox writes it into its RTF.
        ''' </summary>
        Private Shared Function MonoText(ByVal run As String) As String
            Dim written As New System.Text.StringBuilder
            For Each c As Char In run
                written.Append(If(AscW(c) > &H7F, "\'" & Hex(AscW(c)), c.ToString()))
            Next
            If run.IndexOfAny("\{}".ToCharArray()) >= 0 Then
                written.Replace("\", "\\", 0, run.Length)
                written.Replace("{", "\{", 0, run.Length)
                written.Replace("}", "\}", 0, run.Length)
            End If
            Return written.ToString()
        End Function

        ' Mono's private selection length, which only Select sets (read once, not on every get).
        Private Shared ReadOnly SelectionLengthField As Reflection.FieldInfo = GetType(TextBoxBase).GetField("selection_length", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        ''' <summary>
        ''' Mono's SelectionFont throws NullReferenceException in some places, such as on the empty
        ''' line that Enter makes at the end of the text; there the box's own font is given. Its
        ''' SelectionFont and SelectionColor setters throw it too when the selection ends after a
        ''' line break, once the format is set (while placing the caret); that is passed over.
        ''' Its getter also reads the selection's length from a field that only Select sets, so for
        ''' a selection made with the keyboard or mouse it gives the font of the text before it;
        ''' the field is given the selection's length first.
        ''' </summary>
        Public Shadows Property SelectionFont As Font
            Get
                SelectionLengthField?.SetValue(Me, If(SelectionLength = 0, -1, SelectionLength))
                Try
                    Return MyBase.SelectionFont
                Catch ex As NullReferenceException
                    Return Me.Font
                End Try
            End Get
            Set(ByVal value As Font)
                Try
                    MyBase.SelectionFont = value
                Catch ex As NullReferenceException
                End Try
                Me.Modified = True
            End Set
        End Property

        ''' <summary>
        ''' Mono's RichTextBox leaves Modified as it was when the selection's format changes; these
        ''' setters (and SelectionFont's) set it, so a formatted document counts as changed.
        ''' </summary>
        Public Shadows Property SelectionColor As Color
            Get
                Return MyBase.SelectionColor
            End Get
            Set(ByVal value As Color)
                Try
                    MyBase.SelectionColor = value
                Catch ex As NullReferenceException
                End Try
                Me.Modified = True
            End Set
        End Property

        Public Shadows Property SelectionAlignment As HorizontalAlignment
            Get
                Return MyBase.SelectionAlignment
            End Get
            Set(ByVal value As HorizontalAlignment)
                MyBase.SelectionAlignment = value
                Me.Modified = True
            End Set
        End Property

        Public Sub JustifySelection()
            Me.SelectionAlignment = HorizontalAlignment.Left
        End Sub

        ''' <summary>
        ''' Draws the text from charFrom inside the page's margins in the box's font and returns the
        ''' index of the first character that did not fit (charTo when all did).
        ''' </summary>
        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
            Dim text As String = Me.Text.Substring(charFrom, charTo - charFrom)
            Dim area As RectangleF = e.MarginBounds
            Dim font As Font = Me.Font
            Dim layout As New StringFormat(StringFormatFlags.LineLimit)
            Dim fitted, lines As Integer
            Dim state As Drawing2D.GraphicsState = e.Graphics.Save()
            ' On a printer's Graphics (not a preview's, which has the screen's 96 dpi) Mono draws
            ' text 4/3 too large, and in hundredths of an inch it places and wraps it as if they
            ' were points. In points it lays text out where it is asked to, and a font 3/4 the size
            ' comes out at its size; so the page is measured and drawn that way.
            If Type.GetType("Mono.Runtime") IsNot Nothing And e.Graphics.DpiX <> 96 Then
                e.Graphics.PageUnit = GraphicsUnit.Point
                area = New RectangleF(area.X * 0.72F, area.Y * 0.72F, area.Width * 0.72F, area.Height * 0.72F)
                font = New Font(font.FontFamily, font.SizeInPoints * 0.75F, font.Style)
            End If
            e.Graphics.MeasureString(text, font, area.Size, layout, fitted, lines)
            e.Graphics.DrawString(text.Substring(0, fitted), font, Brushes.Black, area, layout)
            e.Graphics.Restore(state)
            Return charFrom + fitted
        End Function

    End Class

End Namespace
