''' <summary>
''' A dialog edits the shadow and border settings held in Efekty_structure. The caller assigns
''' Efekty, which stores the structure and copies each field into the check boxes, the colour
''' buttons and the numeric boxes, so every number must lie within its NumericUpDown range or the
''' assignment throws. Button1 and Button2 share one handler that opens the colour dialog preset to
''' that button's colour and keeps the choice as the button's BackColor. Button3's click is the one
''' place that copies the controls back into the private structure. Either check box change
''' re-enables both panels from their boxes' states.
''' </summary>
Public Class simple_efects

    Public Structure Efekty_structure
        Public Stin_Checked As Boolean
        Public Stin_Color As Color
        Public Stin_Posun As Integer
        ''' <summary>
        ''' Alpha of the shadow colour, 0 (invisible) to 255 (opaque).
        ''' </summary>
        Public Stin_Pruhlednost As Integer
        Public Okraj_Checked As Boolean
        Public Okraj_Color As Color
        Public Okraj_Sirka As Integer
    End Structure

    Private ef As Efekty_structure

    ''' <summary>
    ''' Changes only on OK, so after Cancel it returns the values it was given.
    ''' </summary>
    Public Property Efekty() As Efekty_structure
        Get
            Return ef
        End Get
        Set(ByVal value As Efekty_structure)
            ef = value
            CheckBox1.Checked = ef.Stin_Checked
            Button1.BackColor = ef.Stin_Color
            NumericUpDown1.Value = ef.Stin_Posun
            NumericUpDown2.Value = ef.Stin_Pruhlednost
            CheckBox2.Checked = ef.Okraj_Checked
            Button2.BackColor = ef.Okraj_Color
            NumericUpDown3.Value = ef.Okraj_Sirka
        End Set
    End Property

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click
        Dim b As Button = CType(sender, Button)
        ColorDialog1.Color = b.BackColor
        If ColorDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then b.BackColor = ColorDialog1.Color
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ef.Stin_Checked = CheckBox1.Checked
        ef.Stin_Color = Button1.BackColor
        ef.Stin_Posun = NumericUpDown1.Value
        ef.Stin_Pruhlednost = NumericUpDown2.Value
        ef.Okraj_Checked = CheckBox2.Checked
        ef.Okraj_Color = Button2.BackColor
        ef.Okraj_Sirka = NumericUpDown3.Value
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged, CheckBox2.CheckedChanged
        Panel1.Enabled = CheckBox1.Checked
        Panel2.Enabled = CheckBox2.Checked
    End Sub

End Class
