Public Class frmPicture

    ''' <summary>
    ''' The picture file to show (TIFF, JPEG or BMP). Must be set before the form is shown.
    ''' </summary>
    Public ImgFileName As String

    ''' <summary>
    ''' The picture is read from the file's bytes and copied, so the file is not held open while it
    ''' is shown (a picture drawn straight from its stream shows blank under Mono). The window scrolls
    ''' when the picture is larger than it.
    ''' </summary>
    Private Sub frmPicture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using wStream As New MemoryStream(File.ReadAllBytes(ImgFileName)), wImage As Image = Image.FromStream(wStream)
            picImage.Image = New Bitmap(wImage)
        End Using
        Me.Text = Path.GetFileName(ImgFileName)
    End Sub

End Class
