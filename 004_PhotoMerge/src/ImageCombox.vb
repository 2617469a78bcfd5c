''' <summary>
''' ComboBox whose items are drawn as small images (items that are not images as text).
''' </summary>
Public Class ImageCombox
    Inherits ComboBox

    Public Sub New()
        ' Owner-draw makes every item go through OnDrawItem. DropDownList stops typing into the
        ' box. The control starts with one blank 16×16 bitmap item.
        DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        DropDownStyle = ComboBoxStyle.DropDownList
        Items.Add(New Bitmap(16, 16))
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 Then
            Dim obr As Image = TryCast(Items(e.Index), Image)
            If obr Is Nothing Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left)
            Else
                ' Scales the image into a square whose side is the item height minus 2, inset 1
                ' px. Non-square images are distorted.
                e.Graphics.DrawImage(obr, e.Bounds.X + 1, e.Bounds.Y + 1, e.Bounds.Height - 2, e.Bounds.Height - 2)
            End If
        End If
        e.DrawFocusRectangle()
        ' Calling the base method still raises DrawItem for outside handlers.
        MyBase.OnDrawItem(e)
    End Sub
End Class
