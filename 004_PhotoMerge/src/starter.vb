' Applies the language picked in the combo box to this thread, then opens Form1 and hides this
' window.
Imports System.Resources
Imports System.Globalization
Imports System.Threading
Public Class starter
    Private Sub FsButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton1.Click
        If FlatComboBox1.SelectedItem Is Nothing Then Exit Sub
        Dim jazyk As String = CStr(FlatComboBox1.SelectedItem)
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(jazyk)
        ' CreateSpecificCulture maps a neutral name such as "en" to a specific culture, which
        ' number and date formatting need.
        Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(jazyk)
        ' Cultures are set first so that resources loaded while Form1 is built use the chosen
        ' language.
        Dim form As New Form1
        form.Show()
        Me.Hide()
    End Sub
End Class
