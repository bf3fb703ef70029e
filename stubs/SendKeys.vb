' Stand-in for System.Windows.Forms.SendKeys under Mono, whose Send throws
' IndexOutOfRangeException for every character above U+00FF (so every Tamil letter). Only Send is
' here: "{BACKSPACE}" removes the character before the caret of the focused box, any other text
' goes in at the caret. Outside Mono it hands on to the framework's own SendKeys.
Public Class SendKeys

    Public Shared Sub Send(ByVal keys As String)
        If Type.GetType("Mono.Runtime") Is Nothing Then
            Windows.Forms.SendKeys.Send(keys)
            Return
        End If
        Dim box As TextBoxBase = Nothing
        For Each form As Form In Application.OpenForms
            box = If(box, FocusedBox(form.Controls))
        Next
        If box Is Nothing Then Return
        If keys = "{BACKSPACE}" Then
            If box.SelectionLength = 0 And box.SelectionStart > 0 Then box.Select(box.SelectionStart - 1, 1)
            box.SelectedText = ""
        Else
            box.SelectedText = keys
        End If
    End Sub

    Private Shared Function FocusedBox(ByVal controls As Control.ControlCollection) As TextBoxBase
        For Each control As Control In controls
            If control.Focused And TypeOf control Is TextBoxBase Then Return control
            Dim inner As TextBoxBase = FocusedBox(control.Controls)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

End Class
