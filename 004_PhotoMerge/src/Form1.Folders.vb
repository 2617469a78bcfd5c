' Lets the user choose a source folder (TextBox1) and a target folder (TextBox2) through one
' shared folder dialog, counts the .jpg files in the source folder, and enables or disables the
' preview controls from that count. GlassButton3_Click stores the count in PocetSouboru before it
' calls UpdatePreviewCheckbox, which reads that field, so the count must be refreshed first.
' PreviewPhotoSelectedIndex is reset to 0 when a valid source folder is chosen and to -1 when the
' folder is missing. UpdatePreviewCheckbox always ends by calling UpdateAutoFolder.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that methods can bind to these controls' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents GlassButton1 As Glass.GlassButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GlassButton2 As Glass.GlassButton
    Friend WithEvents calendar As System.Windows.Forms.DateTimePicker
    Friend WithEvents name_tb As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents notify_menu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UkázatAplikaciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UkončitAplikaciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pomer_stran_updown As System.Windows.Forms.NumericUpDown
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents auto_folder As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents dateofbirth_lbl As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents Mapy As System.Windows.Forms.TabPage
    Friend WithEvents TaskPane6 As XPExplorerBar.TaskPane
    Friend WithEvents Expando_maps As XPExplorerBar.Expando
    Friend WithEvents Expando_geonames As XPExplorerBar.Expando
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton17 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents VelikostCtrl1 As VelikostControl.VelikostCtrl
    Friend WithEvents VelikostCtrl2 As VelikostControl.VelikostCtrl
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents display_map_chb As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents il_tab As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageCombox1 As ImageCombox
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ENEnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CZČeskyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' fldBrw is also used by GlassButton5_Click, so when TextBox1 holds no existing folder the
    ''' dialog opens at whatever path it last held, possibly the target folder.
    ''' </summary>
    Private Sub GlassButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton3.Click
        If Directory.Exists(TextBox1.Text) Then
            fldBrw.SelectedPath = TextBox1.Text
        End If
        If fldBrw.ShowDialog = DialogResult.OK Then Me.TextBox1.Text = Me.fldBrw.SelectedPath
        ' This runs even when the dialog is cancelled, so cancelling with an existing folder still
        ' recounts its files and resets the preview index.
        If Directory.Exists(TextBox1.Text) Then
            PocetSouboru = GetPocetSouboru()
            Me.status1.Text = String.Format(funkce.Msg(80), PocetSouboru)
            ' The old index could point past the new folder's files, for example index 7 when the
            ' new folder has only 3 photos, so the preview starts again at the first photo.
            Me.PreviewPhotoSelectedIndex = 0

        End If
        ' Called whether or not the dialog was confirmed, so the controls always match the current
        ' text of TextBox1.
        Me.UpdatePreviewCheckbox()
    End Sub

    Private Sub GlassButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton5.Click
        If Directory.Exists(TextBox2.Text) Then
            fldBrw.SelectedPath = TextBox2.Text
        End If
        If fldBrw.ShowDialog = DialogResult.OK Then Me.TextBox2.Text = Me.fldBrw.SelectedPath
    End Sub

    ''' <summary>
    ''' Reads PocetSouboru as it was last stored and does not recount, so callers must refresh it
    ''' first when the folder may have changed.
    ''' </summary>
    Private Sub UpdatePreviewCheckbox()


        If Directory.Exists(TextBox1.Text) Then
            Me.use_my_photo.Enabled = PocetSouboru > 0
            ' With a count of 0, ToolStripButton3 stays disabled even if use_my_photo is checked,
            ' and use_my_photo keeps its checked state while disabled.
            Me.ToolStripButton3.Enabled = PocetSouboru > 0 And use_my_photo.Checked
        Else
            ' Only a missing folder clears the status text and unchecks use_my_photo.
            Me.status1.Text = ""
            ' -1 means that no preview photo is selected.
            Me.PreviewPhotoSelectedIndex = -1
            Me.use_my_photo.Enabled = False
            Me.use_my_photo.Checked = False
            Me.ToolStripButton3.Enabled = False
        End If
        Me.UpdateAutoFolder()
    End Sub

    ''' <summary>
    ''' Counts files directly from disk on every call. Exceptions from Directory.GetFiles, such as a
    ''' denied folder, are not caught here and reach the caller.
    ''' </summary>
    Public Function GetPocetSouboru() As Integer
        If Directory.Exists(TextBox1.Text) Then
            ' The ".jpg" extension is matched case-insensitively (as "*.JPG" on Windows), not ".jpeg",
            ' and subfolders are not searched.
            Return Array.FindAll(Directory.GetFiles(TextBox1.Text), Function(f) f.EndsWith(".jpg", StringComparison.OrdinalIgnoreCase)).Length
        Else
            ' A missing or empty path counts as zero photos rather than raising an error.
            Return 0
        End If
    End Function

    ''' <summary>
    ''' One flag sets both folder buttons, ToolStripButton2 and TabControl1 together, so passing
    ''' False stops the user from changing either folder or the tab contents until True is passed
    ''' again.
    ''' </summary>
    Private Sub PrvkyOnOff(ByVal povolit As Boolean)
        GlassButton3.Enabled = povolit
        GlassButton5.Enabled = povolit
        ToolStripButton2.Enabled = povolit
        TabControl1.Enabled = povolit
    End Sub

End Class
