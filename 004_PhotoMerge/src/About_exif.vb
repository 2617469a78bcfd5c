''' <summary>
''' Dialog box whose button closes it with a Cancel result and whose two link labels each open a
''' fixed web page through the shell.
''' </summary>
Public Class About_exif

    Private Sub FsButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FsButton1.Click
        ' Setting DialogResult before Close lets a ShowDialog caller read Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    'ウェブページ表示
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Call Process.Start("http://www.jeita.or.jp/")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Call Process.Start("http://www.exif.org")
    End Sub
End Class
