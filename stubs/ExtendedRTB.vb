' Stand-in for the outside ExtendedRTB1 library, which can't be had here: a RichTextBox with the
' members the editor calls, and a SelectionFont that does not throw where Mono's does. Mono's
' RichTextBox has no justified layout, so JustifySelection is a plain stand-in that aligns the
' selected paragraphs left.
Imports System.Drawing.Printing

Namespace Global.ExtendedRTB1

    Public Class ExtendedRTB
        Inherits RichTextBox

        ''' <summary>
        ''' Writes standard RTF. Mono writes each character above U+00FF as \' plus its hex code
        ''' with no padding, which reads back as other text; each \' escape stands for the next
        ''' non-ASCII character of Text, so it is rewritten as \uN? with that character's code.
        ''' </summary>
        Public Overloads Sub SaveFile(ByVal path As String)
            If Type.GetType("Mono.Runtime") Is Nothing Then
                MyBase.SaveFile(path)
                Return
            End If
            Dim rtf As String = Me.Rtf
            Dim wide As New Queue(Of Char)(Me.Text.Where(Function(c) AscW(c) > &H7F))
            Dim output As New System.Text.StringBuilder
            Dim i As Integer = 0
            While i < rtf.Length
                If rtf(i) = "\"c AndAlso i + 1 < rtf.Length AndAlso rtf(i + 1) = "'"c AndAlso wide.Count > 0 Then
                    Dim code As Integer = AscW(wide.Dequeue())
                    output.Append("\u" & If(code > Short.MaxValue, code - &H10000, code) & "?")
                    i += 2 + Hex(code).Length
                Else
                    output.Append(rtf(i))
                    i += 1
                End If
            End While
            ' Mono also ends the last line with \par, which reads back as one more line.
            Dim standard As String = output.ToString()
            Dim last As Integer = standard.LastIndexOf("\par")
            If Not Me.Text.EndsWith(vbLf) And last >= 0 AndAlso standard.Substring(last + 4).Trim() = "}" Then
                standard = standard.Remove(last, 4)
            End If
            IO.File.WriteAllText(path, standard, System.Text.Encoding.ASCII)
        End Sub

        ''' <summary>
        ''' Mono's SelectionFont throws NullReferenceException in some places, such as on the empty
        ''' line that Enter makes at the end of the text; there the box's own font is given.
        ''' </summary>
        Public Shadows Property SelectionFont As Font
            Get
                Try
                    Return MyBase.SelectionFont
                Catch ex As NullReferenceException
                    Return Me.Font
                End Try
            End Get
            Set(ByVal value As Font)
                MyBase.SelectionFont = value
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
                MyBase.SelectionColor = value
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
            Dim layout As New StringFormat(StringFormatFlags.LineLimit)
            Dim fitted, lines As Integer
            e.Graphics.MeasureString(text, Me.Font, area.Size, layout, fitted, lines)
            ' On a printer's Graphics (not a preview's, which has the screen's 96 dpi) Mono draws
            ' text 4/3 too large and at 100/72 of its place; drawing at 3/4 scale sets it right. Its
            ' lines then come out a little taller than measured, so the measured text may run on
            ' to the page's edge rather than lose its last lines.
            If Type.GetType("Mono.Runtime") IsNot Nothing And e.Graphics.DpiX <> 96 Then
                Dim state As Drawing2D.GraphicsState = e.Graphics.Save()
                e.Graphics.ScaleTransform(0.75, 0.75)
                e.Graphics.DrawString(text.Substring(0, fitted), Me.Font, Brushes.Black, New RectangleF(area.X, area.Y, area.Width / 0.75, e.PageBounds.Height / 0.75), layout)
                e.Graphics.Restore(state)
            Else
                e.Graphics.DrawString(text.Substring(0, fitted), Me.Font, Brushes.Black, area, layout)
            End If
            Return charFrom + fitted
        End Function

    End Class

End Namespace
