''' <summary>
''' Editor for a rectangle that the user drags or resizes over a picture box. Its position and size
''' are held in whole percent of the box's client area (proc) and converted to pixels for hit
''' testing and painting. MouseDown captures the pixel rectangle and the edges under the cursor,
''' MouseMove applies the offset from the press point and converts back to percent, and MouseUp ends
''' the drag. A text frame is filled with the sample label's colours and its caption is shrunk to
''' fit; a graphic frame draws its image. Shared helpers copy the frame style between My.Settings
''' and the settings dialog.
''' </summary>
Public Class Plov_Ram
    ''' <summary>
    ''' The frame in whole percent of the photo: X, Y = left, top; Width, Height = size.
    ''' </summary>
    Private proc As Rectangle
    ''' <summary>
    ''' Chooses the paint path: MalaGrafika draws obraz, and anything else fills the frame and draws
    ''' popis.
    ''' </summary>
    Private typ As TypyRamecku
    Private obraz As Image
    Private popis As String
    ''' <summary>
    ''' Sample whose BackColor, ForeColor and Font style a text frame. It keeps a new Label's
    ''' defaults until Vzorek is set.
    ''' </summary>
    Private VzorekLbl As New Label

    ''' <summary>
    ''' Edges being dragged: 1 left, 2 top, 4 right, 8 bottom; 0 moves the frame, -1 nothing.
    ''' </summary>
    Private hrany As Integer = -1
    ''' <summary>
    ''' Mouse position at the press. Offsets are measured from it rather than from the previous
    ''' move, so percent rounding does not build up during a drag.
    ''' </summary>
    Private zacatek As Point
    ''' <summary>
    ''' Frame in pixels at the press, which each move rebuilds from.
    ''' </summary>
    Private puvodni As Rectangle

    Public Sub New(ByVal pozice As ProcentniPozice, ByVal velikost As ProcentniVelikost, ByVal typ As TypyRamecku, ByVal obraz As Image, ByVal text As String)
        InitializeComponent()
        ' The input is clamped. For example, X 90 with width 30 keeps width 30 and moves X to 70.
        proc = OmezitProcenta(New Rectangle(pozice.X_proc, pozice.Y_proc, velikost.sirka_proc, velikost.vyska_proc))
        Me.typ = typ
        Me.obraz = obraz
        popis = text
        ' The style button appears only for text frames.
        Button3.Visible = (typ = TypyRamecku.RamecekText)
        UkazProcenta()
    End Sub

    Public WriteOnly Property Vzorek() As Label
        Set(ByVal value As Label)
            VzorekLbl = value
            ' Repaints so the new colours and font show at once.
            PictureBox1.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' A new object is built on each read, so callers cannot change proc through it.
    ''' </summary>
    Public ReadOnly Property Pozice() As ProcentniPozice
        Get
            Dim p As New ProcentniPozice
            p.X_proc = proc.X
            p.Y_proc = proc.Y
            Return p
        End Get
    End Property

    Public ReadOnly Property Rozmery() As ProcentniVelikost
        Get
            Dim v As New ProcentniVelikost
            v.sirka_proc = proc.Width
            v.vyska_proc = proc.Height
            Return v
        End Get
    End Property

    Public Shared Function ProcentaNaObdelnik(ByVal p As Rectangle, ByVal plocha As Size) As Rectangle
        ' Integer division truncates. For example, 33 % of 250 px gives 8250 \ 100 = 82.
        Return New Rectangle(p.X * plocha.Width \ 100, p.Y * plocha.Height \ 100, p.Width * plocha.Width \ 100, p.Height * plocha.Height \ 100)
    End Function

    Public Shared Function ObdelnikNaProcenta(ByVal r As Rectangle, ByVal plocha As Size) As Rectangle
        ' Rounds to the nearest percent (82 of 250 px gives 32.8, which becomes 33) and then
        ' clamps. A zero width or height gives NaN or infinity, and CInt throws OverflowException.
        Return OmezitProcenta(New Rectangle(CInt(r.X * 100 / plocha.Width), CInt(r.Y * 100 / plocha.Height), CInt(r.Width * 100 / plocha.Width), CInt(r.Height * 100 / plocha.Height)))
    End Function

    ''' <summary>
    ''' Keeps the size within 1..100 %, then moves the frame back onto the photo, so that
    ''' left + width and top + height stay within 100 %.
    ''' </summary>
    Public Shared Function OmezitProcenta(ByVal p As Rectangle) As Rectangle
        Dim w As Integer = Math.Max(1, Math.Min(100, p.Width))
        Dim h As Integer = Math.Max(1, Math.Min(100, p.Height))
        ' Example: (-5, 95, 0, 10) gives width 1 and height 10, and X max(0, min(99, -5)) = 0, Y
        ' min(90, 95) = 90.
        Return New Rectangle(Math.Max(0, Math.Min(100 - w, p.X)), Math.Max(0, Math.Min(100 - h, p.Y)), w, h)
    End Function

    Public Shared Sub NastaveniDoDialogu(ByVal dlg As Plov_ram_settings)
        With My.Settings
            ' Colours are stored as ARGB integers. NastaveniZDialogu writes the same keys back, so
            ' a new setting must be added to both methods.
            dlg.StylVybrany = .PlovRam_styl
            dlg.RamecekON = .PlovRam_ramecekON
            dlg.Ramecek_Barva = Color.FromArgb(.PlovRam_bramecek)
            dlg.Ramecek_sirka = .PlovRam_ramecek
            dlg.Barva1 = Color.FromArgb(.PlovRam_barva1)
            dlg.Barva2 = Color.FromArgb(.PlovRam_barva2)
            dlg.PrechodStyl = .PlovRam_smer_prechodu
            dlg.PruhlednostON = .PlovRam_pruhlednostON
            dlg.Pruhlednost = .PlovRam_pruhlednost
            dlg.RozostrenePozadi = .PlovRam_median
            dlg.PruhlednePozadiON = .PlovRam_pruhledne_pozadiON
            dlg.PruhlednePozadi = .PlovRam_pruhledne_pozadi
        End With
    End Sub

    Public Shared Sub NastaveniZDialogu(ByVal dlg As Plov_ram_settings)
        With My.Settings
            .PlovRam_styl = dlg.StylVybrany
            .PlovRam_ramecekON = dlg.RamecekON
            .PlovRam_bramecek = dlg.Ramecek_Barva.ToArgb
            .PlovRam_ramecek = dlg.Ramecek_sirka
            .PlovRam_barva1 = dlg.Barva1.ToArgb
            .PlovRam_barva2 = dlg.Barva2.ToArgb
            .PlovRam_smer_prechodu = dlg.PrechodStyl
            .PlovRam_pruhlednostON = dlg.PruhlednostON
            .PlovRam_pruhlednost = dlg.Pruhlednost
            .PlovRam_median = dlg.RozostrenePozadi
            .PlovRam_pruhledne_pozadiON = dlg.PruhlednePozadiON
            .PlovRam_pruhledne_pozadi = dlg.PruhlednePozadi
        End With
    End Sub

    Private Sub UkazProcenta()
        Label1.Text = String.Format("Left {0} %, top {1} %, width {2} %, height {3} %", proc.X, proc.Y, proc.Width, proc.Height)
    End Sub

    ''' <summary>
    ''' Returns -1 for a point more than 4 px outside the frame; otherwise it returns the mask of
    ''' edges within 4 px. Left wins over right, and top over bottom. For a frame (100, 50, 200,
    ''' 100) and point (302, 48), right gives 4 and top gives 2, so the result is 6.
    ''' </summary>
    Private Shared Function HranyPodKurzorem(ByVal r As Rectangle, ByVal pt As Point) As Integer
        Dim okoli As Rectangle = r
        okoli.Inflate(4, 4)
        If Not okoli.Contains(pt) Then Return -1
        Dim h As Integer = 0
        If Math.Abs(pt.X - r.Left) <= 4 Then
            h = 1
        ElseIf Math.Abs(pt.X - r.Right) <= 4 Then
            h = 4
        End If
        If Math.Abs(pt.Y - r.Top) <= 4 Then
            h = h Or 2
        ElseIf Math.Abs(pt.Y - r.Bottom) <= 4 Then
            h = h Or 8
        End If
        Return h
    End Function

    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        puvodni = ProcentaNaObdelnik(proc, PictureBox1.ClientSize)
        ' A press outside the frame gives -1, so MouseMove only updates the cursor until the next
        ' press.
        hrany = HranyPodKurzorem(puvodni, e.Location)
        zacatek = e.Location
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' While no drag is active, the cursor shows what a press would do. Masks 3 and 12 are the
        ' left-top and right-bottom corners; 6 and 9 fall to Case Else.
        If e.Button <> Windows.Forms.MouseButtons.Left OrElse hrany < 0 Then
            Select Case HranyPodKurzorem(ProcentaNaObdelnik(proc, PictureBox1.ClientSize), e.Location)
                Case -1 : PictureBox1.Cursor = Cursors.Default
                Case 0 : PictureBox1.Cursor = Cursors.SizeAll
                Case 1, 4 : PictureBox1.Cursor = Cursors.SizeWE
                Case 2, 8 : PictureBox1.Cursor = Cursors.SizeNS
                Case 3, 12 : PictureBox1.Cursor = Cursors.SizeNWSE
                Case Else : PictureBox1.Cursor = Cursors.SizeNESW
            End Select
            Exit Sub
        End If
        Dim dx As Integer = e.X - zacatek.X
        Dim dy As Integer = e.Y - zacatek.Y
        Dim r As Rectangle = puvodni
        If hrany = 0 Then
            ' A move is not clipped here; OmezitProcenta later pushes the frame back within 0 to
            ' 100 %.
            r.Offset(dx, dy)
        Else
            Dim l As Integer = r.Left, t As Integer = r.Top, p As Integer = r.Right, d As Integer = r.Bottom
            ' Each dragged edge follows the mouse but stays at least 5 px from the opposite edge.
            ' For example, left 100, right 300 and dx 250 give l = min(350, 295) = 295.
            If (hrany And 1) <> 0 Then l = Math.Min(l + dx, p - 5)
            If (hrany And 4) <> 0 Then p = Math.Max(p + dx, l + 5)
            If (hrany And 2) <> 0 Then t = Math.Min(t + dy, d - 5)
            If (hrany And 8) <> 0 Then d = Math.Max(d + dy, t + 5)
            ' Clipping to the client area keeps resized edges on the picture.
            r = Rectangle.Intersect(Rectangle.FromLTRB(l, t, p, d), PictureBox1.ClientRectangle)
        End If
        ' Converting back snaps the frame to whole percent steps.
        proc = ObdelnikNaProcenta(r, PictureBox1.ClientSize)
        UkazProcenta()
        PictureBox1.Invalidate()
    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        hrany = -1
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim g As Graphics = e.Graphics
        Dim r As Rectangle = ProcentaNaObdelnik(proc, PictureBox1.ClientSize)
        If typ = TypyRamecku.MalaGrafika Then
            ' The image is stretched to the frame. With no image, only the outline and handles are
            ' drawn.
            If obraz IsNot Nothing Then g.DrawImage(obraz, r)
        Else
            Using b As New SolidBrush(VzorekLbl.BackColor)
                g.FillRectangle(b, r)
            End Using
            VykresliPopis(g, r)
        End If
        Using pero As New Pen(Color.Black)
            pero.DashStyle = Drawing2D.DashStyle.Dash
            g.DrawRectangle(pero, r)
        End Using
        ' Eight handles are drawn at the corners and edge midpoints; the condition skips the
        ' centre point.
        For Each x As Integer In New Integer() {r.Left, r.Left + r.Width \ 2, r.Right}
            For Each y As Integer In New Integer() {r.Top, r.Top + r.Height \ 2, r.Bottom}
                If x <> r.Left + r.Width \ 2 OrElse y <> r.Top + r.Height \ 2 Then
                    g.FillRectangle(Brushes.White, x - 3, y - 3, 6, 6)
                    g.DrawRectangle(Pens.Black, x - 3, y - 3, 6, 6)
                End If
            Next
        Next
    End Sub

    Private Sub VykresliPopis(ByVal g As Graphics, ByVal r As Rectangle)
        If String.IsNullOrEmpty(popis) Then Exit Sub
        Dim format As New StringFormat
        format.Alignment = funkce.GetAlignmentHorizontal()
        format.LineAlignment = funkce.GetAlignmentVertical()
        ' The font starts at the frame height in pixels and shrinks by 10 % per pass (50, 45, 40.5
        ' and so on) until the wrapped text fits the height. Below 6 px the font is used even if
        ' the text overflows.
        Dim velikost As Single = r.Height
        Dim pismo As Font
        Do
            pismo = New Font(VzorekLbl.Font.FontFamily, velikost, VzorekLbl.Font.Style, GraphicsUnit.Pixel)
            ' Leaving here skips the Dispose, so the fitting font stays alive until after drawing.
            If velikost < 6 OrElse g.MeasureString(popis, pismo, r.Width).Height <= r.Height Then Exit Do
            pismo.Dispose()
            velikost = velikost * 0.9!
        Loop
        Using b As New SolidBrush(VzorekLbl.ForeColor)
            g.DrawString(popis, pismo, b, r, format)
        End Using
        pismo.Dispose()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dlg As New Plov_ram_settings
        dlg.Vzorek = VzorekLbl
        NastaveniDoDialogu(dlg)
        ' Settings are written back only when the dialog returns OK.
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then NastaveniZDialogu(dlg)
        dlg.Dispose()
    End Sub

End Class
