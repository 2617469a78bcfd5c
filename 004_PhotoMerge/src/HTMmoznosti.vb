''' <summary>
''' Options dialog with two radio buttons, three numeric spinners, a sample label whose back colour,
''' fore colour and font are chosen through colour and font dialogs, a text box and two combo boxes.
''' Load records all eleven values, and FormClosing writes them back unless the dialog result is OK,
''' so abandoned edits do not stay on the form. The second radio button switches Label1 and
''' NumericUpDown1 on and off.
''' </summary>
Public Class HTMmoznosti

    ''' <summary>
    ''' Values recorded on Load. Index order 0 to 10 must match the reads in FormClosing, so a
    ''' control added to one list needs the same slot in the other.
    ''' </summary>
    Private puvodni As Object()

    Private Sub HTMmoznosti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        puvodni = New Object() {RadioButton1.Checked, RadioButton2.Checked, NumericUpDown1.Value, NumericUpDown2.Value, NumericUpDown3.Value, _
                                Label2.BackColor, Label2.ForeColor, Label2.Font, TextBox1.Text, ComboBox1.SelectedIndex, ComboBox2.SelectedIndex}
    End Sub

    ''' <summary>
    ''' ExportOptions reads the controls back however the dialog closed, so closing without OK puts
    ''' back the values it found on opening.
    ''' </summary>
    Private Sub HTMmoznosti_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' OK is the only result that keeps edits; Cancel or the close box falls through to the
        ' restore. Stored values are Object and are converted at run time on assignment.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then Exit Sub
        RadioButton1.Checked = puvodni(0)
        RadioButton2.Checked = puvodni(1)
        NumericUpDown1.Value = puvodni(2)
        NumericUpDown2.Value = puvodni(3)
        NumericUpDown3.Value = puvodni(4)
        Label2.BackColor = puvodni(5)
        Label2.ForeColor = puvodni(6)
        Label2.Font = puvodni(7)
        TextBox1.Text = puvodni(8)
        ComboBox1.SelectedIndex = puvodni(9)
        ComboBox2.SelectedIndex = puvodni(10)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Seeding the dialog with the current colour makes it open on that colour, and cancelling
        ' leaves Label2 unchanged.
        ColorDialog1.Color = Label2.BackColor
        If ColorDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Label2.BackColor = ColorDialog1.Color
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ColorDialog1.Color = Label2.ForeColor
        If ColorDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Label2.ForeColor = ColorDialog1.Color
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        FontDialog1.Font = Label2.Font
        If FontDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Label2.Font = FontDialog1.Font
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' This also runs when FormClosing restores RadioButton2 to a different value, which keeps
        ' the enabled state in step with the restored choice.
        Label1.Enabled = RadioButton2.Checked
        NumericUpDown1.Enabled = RadioButton2.Checked
    End Sub

End Class
