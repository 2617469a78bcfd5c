''' <summary>
''' Shows a bitmap in a picture box and closes on a click or Escape. On close it disposes the
''' displayed image and clears the box. The form therefore takes ownership of whatever bitmap is
''' given to PictureBitmap, and the caller must not use that bitmap after the form closes.
''' </summary>
Public Class LargePreview

    Public Property PictureBitmap() As Bitmap
        Get
            ' The cast throws if the box holds an Image that is not a Bitmap.
            Return CType(PictureBox1.Image, Bitmap)
        End Get
        Set(ByVal value As Bitmap)
            PictureBox1.Image = value
        End Set
    End Property

    Private Sub LargePreview_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Orientace passes New Bitmap(path), which keeps the file locked until it is disposed.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        ' Clearing the reference keeps a disposed image from being painted or returned by
        ' PictureBitmap.
        PictureBox1.Image = Nothing
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub LargePreview_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
