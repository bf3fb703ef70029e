''' <summary>
''' Asks for the percentage to which a large image is scaled before it is inserted.
''' </summary>
Public Class InputImgPercent

    Private original As Image

    ''' <summary>
    ''' The image scaled by the chosen percentage, set when the dialog returns OK.
    ''' </summary>
    Public AdjustedImage As Image

    ''' <summary>
    ''' Shows the image's size and starts at the largest whole percentage at which it fits within
    ''' the ImageResizeMax setting.
    ''' </summary>
    Public Function ShowMe(ByVal owner As IWin32Window, ByVal image As Image) As DialogResult
        original = image
        lblOriginal.Text = "Image size: " & image.Width & " x " & image.Height & " px"
        Dim fit As Integer = Math.Floor(100 * Math.Min(My.Settings.ImageResizeMax.X / image.Width, My.Settings.ImageResizeMax.Y / image.Height))
        numPercent.Value = Math.Max(numPercent.Minimum, Math.Min(numPercent.Maximum, fit))
        numPercent_ValueChanged(Me, EventArgs.Empty)
        Return ShowDialog(owner)
    End Function

    Private Function Scaled(ByVal size As Integer) As Integer
        Return Math.Max(1, CInt(size * numPercent.Value / 100))
    End Function

    Private Sub numPercent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPercent.ValueChanged
        ' The designer sets the value before any image is given.
        If original Is Nothing Then Exit Sub
        lblResult.Text = "New size: " & Scaled(original.Width) & " x " & Scaled(original.Height) & " px"
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        AdjustedImage = New Bitmap(original, Scaled(original.Width), Scaled(original.Height))
    End Sub

End Class
