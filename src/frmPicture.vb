Public Class frmPicture

    ''' <summary>
    ''' The picture file to show (TIFF, JPEG or BMP). Must be set before the form is shown.
    ''' </summary>
    Public ImgFileName As String

    ''' <summary>
    ''' The picture is made from the file's bytes, so the file is not held open while it is shown.
    ''' The window scrolls when the picture is larger than it.
    ''' </summary>
    Private Sub frmPicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        picImage.Image = New System.Drawing.Bitmap(New MemoryStream(File.ReadAllBytes(ImgFileName)))
        Me.Text = Path.GetFileName(ImgFileName)
    End Sub

End Class
