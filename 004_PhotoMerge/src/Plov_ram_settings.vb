''' <summary>
''' Settings dialog for a frame style with three choices: no fill, one colour or a two-colour
''' gradient, with an optional border, text transparency and background options. Each public
''' property reads or writes one control directly, so the form's controls hold the settings.
''' Choosing a style, either from a radio button or through StylVybrany, runs PovolitPrvkyNastaveni,
''' which enables the controls for that style and clears several check boxes. Most control changes
''' call AktualizujNahledy, which draws a 50x50 preview with SkutecnyNahled and puts it on the radio
''' button of the active style. The OK and Cancel buttons set DialogResult, and the caller reads the
''' properties afterwards.
''' </summary>
Public Class Plov_ram_settings
    ''' <summary>
    ''' Current style. Written before the radio buttons are toggled, and read by the enable logic
    ''' and the preview code.
    ''' </summary>
    Private Styl As PlovouciRamStyl
    ''' <summary>
    ''' Label whose font family and fore colour style the "Test" preview text. If it is set to
    ''' Nothing, PruhlednyText replaces it with a white Verdana 14 label.
    ''' </summary>
    Private VzorekLbl As New Label

    Public Enum PlovouciRamStyl As Integer
        BezVyplne = 0
        JednaBarva = 1
        Prechod = 2
    End Enum

    Public Enum TypPrechodu As Integer
        Vodorovne
        Svisle
    End Enum

    Public WriteOnly Property Vzorek() As Label
        Set(ByVal value As Label)
            VzorekLbl = value
        End Set
    End Property

    ''' <summary>
    ''' Each radio button's Tag holds the integer value of its style. Toggling Checked raises
    ''' CheckedChanged, which reruns PovolitPrvkyNastaveni and unchecks CheckBox1 and CheckBox4. Set
    ''' this property before RamecekON, PruhlednostON and the other check box properties, or those
    ''' values are lost.
    ''' </summary>
    Public Property StylVybrany() As PlovouciRamStyl
        Get
            Return Styl
        End Get
        Set(ByVal value As PlovouciRamStyl)
            Styl = value
            ' The enum is turned into an Integer so it can be compared with CInt(Tag) below.
            Dim Vybrany As Integer = Styl
            Dim sb As RadioButton
            For Each c As Control In GroupBox1.Controls
                If TypeOf (c) Is RadioButton Then
                    sb = c

                    If CInt(sb.Tag) = Vybrany Then
                        sb.Checked = True
                    Else
                        sb.Checked = False
                    End If
                End If
            Next

        End Set

    End Property
    Public Property RamecekON() As Boolean
        Get
            Return CheckBox4.Checked
        End Get
        Set(ByVal value As Boolean)
            CheckBox4.Checked = value
        End Set
    End Property

    Public Property Ramecek_Barva() As Color
        Get
            Return PictureBox3.BackColor
        End Get
        Set(ByVal value As Color)
            PictureBox3.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' The getter narrows the Decimal Value to Integer. The setter throws if the value is outside
    ''' the control's Minimum and Maximum. Pruhlednost and PruhlednePozadi behave the same way.
    ''' </summary>
    Public Property Ramecek_sirka() As Integer
        Get
            Return (NumericUpDown2.Value)
        End Get
        Set(ByVal value As Integer)
            NumericUpDown2.Value = value
        End Set
    End Property

    Public Property Barva1() As Color
        Get
            Return PictureBox1.BackColor
        End Get
        Set(ByVal value As Color)
            PictureBox1.BackColor = value

        End Set
    End Property
    Public Property Barva2() As Color
        Get
            Return PictureBox2.BackColor
        End Get
        Set(ByVal value As Color)
            PictureBox2.BackColor = value
        End Set
    End Property

    ''' <summary>
    ''' This is the combo's SelectedIndex, used directly. The preview maps indexes 0 to 3 onto
    ''' gradient modes, but the enum names only the first two.
    ''' </summary>
    Public Property PrechodStyl() As TypPrechodu
        Get
            Return FlatComboBox1.SelectedIndex
        End Get
        Set(ByVal value As TypPrechodu)
            FlatComboBox1.SelectedIndex = value
        End Set
    End Property
    Public Property PruhlednostON() As Boolean
        Get
            Return (CheckBox1.Checked)
        End Get
        Set(ByVal value As Boolean)
            CheckBox1.Checked = value
        End Set
    End Property
    Public Property Pruhlednost() As Integer
        Get
            Return (NumericUpDown1.Value)
        End Get
        Set(ByVal value As Integer)
            NumericUpDown1.Value = value
        End Set
    End Property
    Public Property RozostrenePozadi() As Boolean
        Get
            Return (CheckBox2.Checked)
        End Get
        Set(ByVal value As Boolean)
            CheckBox2.Checked = value
        End Set
    End Property
    Public Property PruhlednePozadiON() As Boolean
        Get
            Return (CheckBox3.Checked)
        End Get
        Set(ByVal value As Boolean)
            CheckBox3.Checked = value
        End Set
    End Property
    Public Property PruhlednePozadi() As Integer
        Get
            Return (NumericUpDown3.Value)
        End Get
        Set(ByVal value As Integer)
            NumericUpDown3.Value = value
        End Set
    End Property
    ''' <summary>
    ''' The handler is wired to the radio buttons of all three styles. It takes the style from the
    ''' Tag of whichever button raised the event.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged, RadioButton4.CheckedChanged
        Dim sb As RadioButton = sender
        Styl = CType(sb.Tag, PlovouciRamStyl)

        PovolitPrvkyNastaveni()

    End Sub

    ''' <summary>
    ''' Each branch enables the colour swatches through the EnabledChanged handlers of Label1 and
    ''' Label2. Each branch also clears transparency and border, so switching style resets them.
    ''' </summary>
    Private Sub PovolitPrvkyNastaveni()

        Select Case Styl

            ' With no fill, colour 1, colour 2 and the gradient combo are disabled. Blur stays
            ' available, and the transparent-background option is disabled and cleared.
            Case PlovouciRamStyl.BezVyplne
                CheckBox1.Enabled = True
                Label1.Enabled = False
                Label2.Enabled = False
                CheckBox4.Enabled = True

                CheckBox1.Checked = False
                CheckBox4.Checked = False
                FlatComboBox1.Enabled = False
                CheckBox2.Enabled = True
                CheckBox3.Enabled = False
                CheckBox3.Checked = False

            ' With a single colour, only colour 1 is enabled. Blur is disabled and cleared, and
            ' the transparent background becomes available.
            Case PlovouciRamStyl.JednaBarva
                CheckBox1.Enabled = True
                Label1.Enabled = True
                Label2.Enabled = False
                CheckBox4.Enabled = True

                CheckBox1.Checked = False
                CheckBox4.Checked = False
                FlatComboBox1.Enabled = False
                CheckBox2.Enabled = False
                CheckBox2.Checked = False
                CheckBox3.Enabled = True


            ' A gradient needs both colours and the gradient-direction combo.
            Case PlovouciRamStyl.Prechod
                CheckBox1.Enabled = True
                Label1.Enabled = True
                Label2.Enabled = True
                CheckBox4.Enabled = True

                CheckBox1.Checked = False
                CheckBox4.Checked = False
                FlatComboBox1.Enabled = True
                CheckBox2.Enabled = False
                CheckBox2.Checked = False
                CheckBox3.Enabled = True

        End Select

    End Sub

    ''' <summary>
    ''' One handler serves all three colour swatches, so the sender decides which colour changes.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, PictureBox2.Click, PictureBox3.Click
        Dim Sb As PictureBox = CType(sender, PictureBox)
        Dim cd As New ColorDialog
        ' If the colour dialog is cancelled, the swatch stays unchanged and no preview is redrawn.
        If cd.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Sb.BackColor = cd.Color
        AktualizujNahledy()
    End Sub

    ''' <summary>
    ''' Only the radio button of the current style gets a fresh preview. The others keep their last
    ''' image.
    ''' </summary>
    Private Sub AktualizujNahledy()
        Dim sb As RadioButton = Nothing
        Select Case Styl
            Case PlovouciRamStyl.BezVyplne
                sb = RadioButton4

            Case PlovouciRamStyl.JednaBarva
                sb = RadioButton1

            Case PlovouciRamStyl.Prechod
                sb = RadioButton2
        End Select

        ' The new image replaces the old one before the old bitmap is disposed, so the button
        ' never points at a disposed image.
        Dim stary As Image = sb.Image
        sb.Image = SkutecnyNahled(New Bitmap(50, 50), New Rectangle(0, 0, 50, 50))
        If stary IsNot Nothing Then stary.Dispose()
    End Sub

    ''' <summary>
    ''' Draws onto bm and returns the same bitmap. The steps run in order: background fill, then
    ''' optional border, then sample text, so each layer lies on top of the previous one.
    ''' </summary>
    Private Function SkutecnyNahled(ByRef bm As Bitmap, ByVal r As Rectangle) As Bitmap
        Dim gr As Graphics = Graphics.FromImage(bm)

        Dim br As Brush = New Drawing.SolidBrush(Color.Transparent)
        gr.FillRectangle(br, r)
        br.Dispose()

        Select Case Styl

            Case PlovouciRamStyl.BezVyplne

            Case PlovouciRamStyl.JednaBarva
                br = New Drawing.SolidBrush(PictureBox1.BackColor)
                gr.FillRectangle(br, r)
                br.Dispose()

            Case PlovouciRamStyl.Prechod
                ' The direction comes from the combo index: 0 Horizontal, 1 Vertical, 2
                ' ForwardDiagonal, 3 BackwardDiagonal. Any other index leaves the variable at its
                ' default, Horizontal.
                Dim direct As Drawing2D.LinearGradientMode
                Select Case FlatComboBox1.SelectedIndex
                    Case 0
                        direct = Drawing2D.LinearGradientMode.Horizontal
                    Case 1
                        direct = Drawing2D.LinearGradientMode.Vertical
                    Case 2
                        direct = Drawing2D.LinearGradientMode.ForwardDiagonal
                    Case 3
                        direct = Drawing2D.LinearGradientMode.BackwardDiagonal
                End Select
                ' The gradient runs from colour 1 to colour 2 across the whole preview rectangle.
                br = New Drawing.Drawing2D.LinearGradientBrush(r, PictureBox1.BackColor, PictureBox2.BackColor, direct)
                gr.FillRectangle(br, r)
                br.Dispose()


        End Select
        Dim sirka As Integer
        Dim pen As Pen

        ' The border is drawn only when its check box is on. It uses the third swatch's colour and
        ' the width from NumericUpDown2.
        If CheckBox4.Checked = True Then
            sirka = NumericUpDown2.Value
            pen = New Pen(PictureBox3.BackColor, sirka)
            ' A pen is centred on the rectangle's edge, so the rectangle is inset by half the
            ' width. Example: width 4 gives Rectangle(2, 2, 46, 46), and the stroke covers pixels
            ' 0 to 4 on each side, staying inside the 50x50 bitmap.
            r = New Rectangle(sirka \ 2, sirka \ 2, 50 - sirka, 50 - sirka)
            gr.DrawRectangle(pen, r)
            pen.Dispose()

        End If


        ' The text is drawn last so it stays visible above the fill and the border.
        PruhlednyText(gr)
        gr.Dispose()

        Return bm

    End Function

    Private Sub PruhlednyText(ByVal gr As Graphics)
        Dim Alpha As Integer
        Dim cm As Single()()
        Dim matrix As Drawing.Imaging.ColorMatrix
        Dim ima As Drawing.Imaging.ImageAttributes
        cm = New Single()() { _
            New Single() {1, 0, 0, 0, 0}, _
            New Single() {0, 1, 0, 0, 0}, _
            New Single() {0, 0, 1, 0, 0}, _
            New Single() {0, 0, 0, NumericUpDown1.Value / 100, 0}, _
            New Single() {0, 0, 0, 0, 1}}
        matrix = New Drawing.Imaging.ColorMatrix(cm)
        ima = New Drawing.Imaging.ImageAttributes
        ima.SetColorMatrix(matrix, Drawing.Imaging.ColorMatrixFlag.Default, Drawing.Imaging.ColorAdjustType.Bitmap)
        Dim br As Drawing.SolidBrush

        ' Covers a Vzorek set to Nothing, so later reads of Font and ForeColor have an object.
        If VzorekLbl Is Nothing Then
            VzorekLbl = New Label
            With VzorekLbl
                .Font = New Font("Verdana", 14.0!, FontStyle.Regular)
                .ForeColor = Color.White
            End With
        End If
        ' Only the font family is taken from the label. The size is fixed at 14 points so the text
        ' fits the 50-pixel preview.
        Dim pismo As New Font(VzorekLbl.Font.FontFamily, 14.0!, FontStyle.Regular, GraphicsUnit.Point)


        If CheckBox1.Checked Then
            ' Converts the percentage to an alpha byte. Example: 40 gives CInt(255 * 40 / 100) =
            ' 102. With transparency off, the text is fully opaque at 255.
            Alpha = CInt(255 * NumericUpDown1.Value / 100)

        Else
            Alpha = 255
        End If

        br = New Drawing.SolidBrush(Drawing.Color.FromArgb(Alpha, VzorekLbl.ForeColor))
        gr.DrawString("Test", pismo, br, New Drawing.RectangleF(0.0!, 0.0!, 50.0!, 50.0!))
        pismo.Dispose()
        br.Dispose()
        ima.Dispose()

    End Sub

    ''' <summary>
    ''' Sets DialogResult first, so a caller using ShowDialog sees OK and then reads the properties.
    ''' </summary>
    Private Sub FsButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton1.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FsButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton2.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The transparency percentage can be edited only while transparency is on. The preview updates
    ''' to the new alpha.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        NumericUpDown1.Enabled = CheckBox1.Checked
        AktualizujNahledy()
    End Sub

    ''' <summary>
    ''' Label1 and Label2 act as switches for their colour swatches. PovolitPrvkyNastaveni changes
    ''' only the labels, and these handlers pass the state on to the swatches.
    ''' </summary>
    Private Sub Label1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.EnabledChanged
        PictureBox1.Enabled = Label1.Enabled
        AktualizujNahledy()
    End Sub

    Private Sub Label2_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.EnabledChanged
        PictureBox2.Enabled = Label2.Enabled
        AktualizujNahledy()
    End Sub

    ''' <summary>
    ''' Border colour and width can be edited only while the border is enabled.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        PictureBox3.Enabled = CheckBox4.Checked
        NumericUpDown2.Enabled = CheckBox4.Checked
        AktualizujNahledy()
    End Sub


    ''' <summary>
    ''' Covers both the transparency percentage and the border width, since both show in the
    ''' preview.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged
        AktualizujNahledy()
    End Sub

    Private Sub FlatComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatComboBox1.SelectedIndexChanged
        AktualizujNahledy()
    End Sub

    ''' <summary>
    ''' Only enables the percentage field. The preview does not show the transparent background.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        NumericUpDown3.Enabled = CheckBox3.Checked
    End Sub


    ''' <summary>
    ''' Every repaint of a colour swatch regenerates the preview, so it follows colours that were
    ''' set through the properties.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint, PictureBox2.Paint, PictureBox3.Paint
        AktualizujNahledy()
    End Sub

    ''' <summary>
    ''' Turning blur on shows a warning, taken from Msg with index 61, but does not block the
    ''' choice.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            MsgBox(Msg(61), MsgBoxStyle.Exclamation, "Median filtr")
        End If
    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub
End Class
