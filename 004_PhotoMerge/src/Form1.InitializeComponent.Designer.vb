Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.auto_folder = New System.Windows.Forms.CheckBox
        Me.GlassButton1 = New Glass.GlassButton
        Me.use_my_photo = New System.Windows.Forms.CheckBox
        Me.update_preview = New System.Windows.Forms.CheckBox
        Me.GlassButton5 = New Glass.GlassButton
        Me.GlassButton3 = New Glass.GlassButton
        Me.ComboBox1 = New FlatCombobox.FlatComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.picDest = New System.Windows.Forms.PictureBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Fotolab_ram = New System.Windows.Forms.TabPage
        Me.TaskPane1 = New XPExplorerBar.TaskPane
        Me.Expando_ramecek = New XPExplorerBar.Expando
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.Expando_bile_okraje = New XPExplorerBar.Expando
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.Expando_text_pod = New XPExplorerBar.Expando
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Label21 = New System.Windows.Forms.Label
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Expando_plovouci_ram = New XPExplorerBar.Expando
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.PlovRamBtn = New Glass.GlassButton
        Me.Fotolab_exif = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.TaskPane2 = New XPExplorerBar.TaskPane
        Me.Expando_stat_text = New XPExplorerBar.Expando
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Expando_EXIF = New XPExplorerBar.Expando
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.GlassButton8 = New Glass.GlassButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.Expando_files = New XPExplorerBar.Expando
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.Expando_deti = New XPExplorerBar.Expando
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dateofbirth_lbl = New System.Windows.Forms.Label
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.FlatComboBox1 = New FlatCombobox.FlatComboBox
        Me.GlassButton11 = New Glass.GlassButton
        Me.GlassButton14 = New Glass.GlassButton
        Me.Label27 = New System.Windows.Forms.Label
        Me.FlatComboBox3 = New FlatCombobox.FlatComboBox
        Me.FlatComboBox2 = New FlatCombobox.FlatComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.GlassButton2 = New Glass.GlassButton
        Me.calendar = New System.Windows.Forms.DateTimePicker
        Me.name_tb = New System.Windows.Forms.TextBox
        Me.Expando_geonames = New XPExplorerBar.Expando
        Me.Label34 = New System.Windows.Forms.Label
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.BarvyFont = New System.Windows.Forms.TabPage
        Me.TaskPane3 = New XPExplorerBar.TaskPane
        Me.Expando_pismo = New XPExplorerBar.Expando
        Me.vzorek = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Label26 = New System.Windows.Forms.Label
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.ColorPicker1 = New Pickers.ColorPicker
        Me.ColorPicker2 = New Pickers.ColorPicker
        Me.ContentAlignmentPicker1 = New Pickers.ContentAlignmentPicker
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GlassButton12 = New Glass.GlassButton
        Me.GlassButton13 = New Glass.GlassButton
        Me.Expando_ohraniceni = New XPExplorerBar.Expando
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Label15 = New System.Windows.Forms.Label
        Me.ColorPicker3 = New Pickers.ColorPicker
        Me.Expando1 = New XPExplorerBar.Expando
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GlassButton16 = New Glass.GlassButton
        Me.Label31 = New System.Windows.Forms.Label
        Me.graphics_file_tb = New System.Windows.Forms.TextBox
        Me.GlassButton15 = New Glass.GlassButton
        Me.Mapy = New System.Windows.Forms.TabPage
        Me.TaskPane6 = New XPExplorerBar.TaskPane
        Me.Expando_maps = New XPExplorerBar.Expando
        Me.Label37 = New System.Windows.Forms.Label
        Me.display_map_chb = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ImageCombox1 = New PhotoMerge.ImageCombox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.RadioButton18 = New System.Windows.Forms.RadioButton
        Me.RadioButton17 = New System.Windows.Forms.RadioButton
        Me.Label39 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.VelikostCtrl1 = New VelikostControl.VelikostCtrl
        Me.Label38 = New System.Windows.Forms.Label
        Me.VelikostCtrl2 = New VelikostControl.VelikostCtrl
        Me.PredvolbyAplikace = New System.Windows.Forms.TabPage
        Me.TaskPane4 = New XPExplorerBar.TaskPane
        Me.Expando_obecne = New XPExplorerBar.Expando
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Expando_pomer_stran = New XPExplorerBar.Expando
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pomer_stran_updown = New System.Windows.Forms.NumericUpDown
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.Expando_jpeg = New XPExplorerBar.Expando
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.o_aplikaci = New System.Windows.Forms.TabPage
        Me.TaskPane5 = New XPExplorerBar.TaskPane
        Me.Expando_about = New XPExplorerBar.Expando
        Me.aboutbox = New System.Windows.Forms.TextBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Expando_zaznam = New XPExplorerBar.Expando
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.GlassButton9 = New Glass.GlassButton
        Me.GlassButton10 = New Glass.GlassButton
        Me.il_tab = New System.Windows.Forms.ImageList(Me.components)
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.Label35 = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TrackBar4 = New System.Windows.Forms.TrackBar
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.fldBrw = New System.Windows.Forms.FolderBrowserDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.status1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.status2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.progress = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ENEnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CZČeskyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.notify_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UkázatAplikaciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.UkončitAplikaciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileDlg = New System.Windows.Forms.SaveFileDialog
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Fotolab_ram.SuspendLayout()
        CType(Me.TaskPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TaskPane1.SuspendLayout()
        CType(Me.Expando_ramecek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_ramecek.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expando_bile_okraje, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_bile_okraje.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expando_text_pod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_text_pod.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expando_plovouci_ram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_plovouci_ram.SuspendLayout()
        Me.Fotolab_exif.SuspendLayout()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.TaskPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TaskPane2.SuspendLayout()
        CType(Me.Expando_stat_text, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_stat_text.SuspendLayout()
        CType(Me.Expando_EXIF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_EXIF.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expando_files, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_files.SuspendLayout()
        CType(Me.Expando_deti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_deti.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Expando_geonames, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_geonames.SuspendLayout()
        Me.BarvyFont.SuspendLayout()
        CType(Me.TaskPane3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TaskPane3.SuspendLayout()
        CType(Me.Expando_pismo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_pismo.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expando_ohraniceni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_ohraniceni.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expando1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Mapy.SuspendLayout()
        CType(Me.TaskPane6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TaskPane6.SuspendLayout()
        CType(Me.Expando_maps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_maps.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PredvolbyAplikace.SuspendLayout()
        CType(Me.TaskPane4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TaskPane4.SuspendLayout()
        CType(Me.Expando_obecne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_obecne.SuspendLayout()
        CType(Me.Expando_pomer_stran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_pomer_stran.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pomer_stran_updown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Expando_jpeg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_jpeg.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.o_aplikaci.SuspendLayout()
        CType(Me.TaskPane5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TaskPane5.SuspendLayout()
        CType(Me.Expando_about, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_about.SuspendLayout()
        CType(Me.Expando_zaznam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Expando_zaznam.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.notify_menu.SuspendLayout()
        CType(Me.err, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer2
        '
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        resources.ApplyResources(Me.SplitContainer2.Panel1, "SplitContainer2.Panel1")
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox6)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.auto_folder)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GlassButton1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.use_my_photo)
        Me.SplitContainer2.Panel1.Controls.Add(Me.update_preview)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GlassButton5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GlassButton3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ComboBox1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TextBox2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.TextBox1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.picDest)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ToolStrip2)
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'auto_folder
        '
        resources.ApplyResources(Me.auto_folder, "auto_folder")
        Me.auto_folder.BackColor = System.Drawing.Color.Transparent
        Me.auto_folder.Checked = My.MySettings.Default.AutoOutFolder_Enable
        Me.auto_folder.CheckState = System.Windows.Forms.CheckState.Checked
        Me.auto_folder.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AutoOutFolder_Enable", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.auto_folder.Name = "auto_folder"
        Me.auto_folder.UseVisualStyleBackColor = False
        '
        'GlassButton1
        '
        resources.ApplyResources(Me.GlassButton1, "GlassButton1")
        Me.GlassButton1.Name = "GlassButton1"
        Me.ToolTip.SetToolTip(Me.GlassButton1, resources.GetString("GlassButton1.ToolTip"))
        '
        'use_my_photo
        '
        resources.ApplyResources(Me.use_my_photo, "use_my_photo")
        Me.use_my_photo.BackColor = System.Drawing.Color.Transparent
        Me.use_my_photo.Name = "use_my_photo"
        Me.ToolTip.SetToolTip(Me.use_my_photo, resources.GetString("use_my_photo.ToolTip"))
        Me.use_my_photo.UseVisualStyleBackColor = False
        '
        'update_preview
        '
        resources.ApplyResources(Me.update_preview, "update_preview")
        Me.update_preview.BackColor = System.Drawing.Color.Transparent
        Me.update_preview.Name = "update_preview"
        Me.update_preview.UseVisualStyleBackColor = False
        '
        'GlassButton5
        '
        resources.ApplyResources(Me.GlassButton5, "GlassButton5")
        Me.GlassButton5.BackColor = System.Drawing.Color.GreenYellow
        Me.GlassButton5.Name = "GlassButton5"
        Me.ToolTip.SetToolTip(Me.GlassButton5, resources.GetString("GlassButton5.ToolTip"))
        '
        'GlassButton3
        '
        resources.ApplyResources(Me.GlassButton3, "GlassButton3")
        Me.GlassButton3.BackColor = System.Drawing.Color.GreenYellow
        Me.GlassButton3.Name = "GlassButton3"
        Me.ToolTip.SetToolTip(Me.GlassButton3, resources.GetString("GlassButton3.ToolTip"))
        '
        'ComboBox1
        '
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatComboStyle = CType(0, FlatCombobox.FlatComboBox.styles)
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2"), resources.GetString("ComboBox1.Items3"), resources.GetString("ComboBox1.Items4"), resources.GetString("ComboBox1.Items5"), resources.GetString("ComboBox1.Items6"), resources.GetString("ComboBox1.Items7")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Name = "Label17"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.BackColor = System.Drawing.Color.GreenYellow
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Text = My.MySettings.Default.Paths_cil
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackColor = System.Drawing.Color.GreenYellow
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Text = My.MySettings.Default.Paths_zdroj
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'picDest
        '
        Me.picDest.BackColor = System.Drawing.Color.DimGray
        Me.picDest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDest.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.picDest, "picDest")
        Me.picDest.Name = "picDest"
        Me.picDest.TabStop = False
        Me.ToolTip.SetToolTip(Me.picDest, resources.GetString("picDest.ToolTip"))
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.ToolStripSeparator3, Me.ToolStripButton3, Me.ToolStripSeparator4})
        resources.ApplyResources(Me.ToolStrip2, "ToolStrip2")
        Me.ToolStrip2.Name = "ToolStrip2"
        '
        'ToolStripButton4
        '
        resources.ApplyResources(Me.ToolStripButton4, "ToolStripButton4")
        Me.ToolStripButton4.Name = "ToolStripButton4"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'ToolStripButton3
        '
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.Fotolab_ram)
        Me.TabControl1.Controls.Add(Me.Fotolab_exif)
        Me.TabControl1.Controls.Add(Me.BarvyFont)
        Me.TabControl1.Controls.Add(Me.Mapy)
        Me.TabControl1.Controls.Add(Me.PredvolbyAplikace)
        Me.TabControl1.Controls.Add(Me.o_aplikaci)
        Me.TabControl1.ImageList = Me.il_tab
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'Fotolab_ram
        '
        Me.Fotolab_ram.BackColor = System.Drawing.SystemColors.Control
        Me.Fotolab_ram.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Fotolab_ram.Controls.Add(Me.TaskPane1)
        resources.ApplyResources(Me.Fotolab_ram, "Fotolab_ram")
        Me.Fotolab_ram.Name = "Fotolab_ram"
        Me.Fotolab_ram.UseVisualStyleBackColor = True
        '
        'TaskPane1
        '
        resources.ApplyResources(Me.TaskPane1, "TaskPane1")
        Me.TaskPane1.CustomSettings.GradientEndColor = System.Drawing.Color.White
        Me.TaskPane1.CustomSettings.GradientStartColor = System.Drawing.Color.White
        Me.TaskPane1.CustomSettings.Padding = New XPExplorerBar.Padding(5, 20, 5, 10)
        Me.TaskPane1.Expandos.AddRange(New XPExplorerBar.Expando() {Me.Expando_ramecek, Me.Expando_bile_okraje, Me.Expando_text_pod, Me.Expando_plovouci_ram})
        Me.TaskPane1.Name = "TaskPane1"
        Me.TaskPane1.UseClassicTheme()
        '
        'Expando_ramecek
        '
        resources.ApplyResources(Me.Expando_ramecek, "Expando_ramecek")
        Me.Expando_ramecek.Collapsed = My.MySettings.Default.Expando_ramecek_collapsed
        Me.Expando_ramecek.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_ramecek.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_ramecek.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_ramecek.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_ramecek.CustomHeaderSettings.TitleGradient = True
        Me.Expando_ramecek.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_ramecek.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_ramecek.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_ramecek.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_ramecek_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_ramecek.ExpandedHeight = 130
        Me.Expando_ramecek.Items.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.NumericUpDown1, Me.NumericUpDown2, Me.Label13, Me.CheckBox8, Me.RadioButton1, Me.RadioButton2, Me.Label12})
        Me.Expando_ramecek.Name = "Expando_ramecek"
        Me.Expando_ramecek.TitleImage = CType(resources.GetObject("Expando_ramecek.TitleImage"), System.Drawing.Image)
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'NumericUpDown2
        '
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'CheckBox8
        '
        resources.ApplyResources(Me.CheckBox8, "CheckBox8")
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.Checked = My.MySettings.Default.Ram_ramecek
        Me.CheckBox8.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Ram_ramecek", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Checked = True
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Expando_bile_okraje
        '
        resources.ApplyResources(Me.Expando_bile_okraje, "Expando_bile_okraje")
        Me.Expando_bile_okraje.Collapsed = My.MySettings.Default.Expando_bile_okraje_collapsed
        Me.Expando_bile_okraje.CustomHeaderSettings.NormalBorder = New XPExplorerBar.Border(2, 2, 2, 2)
        Me.Expando_bile_okraje.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_bile_okraje.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_bile_okraje.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_bile_okraje.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_bile_okraje.CustomHeaderSettings.TitleGradient = True
        Me.Expando_bile_okraje.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_bile_okraje.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_bile_okraje.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_bile_okraje.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_bile_okraje_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_bile_okraje.ExpandedHeight = 120
        Me.Expando_bile_okraje.Items.AddRange(New System.Windows.Forms.Control() {Me.CheckBox4, Me.CheckBox12, Me.RadioButton5, Me.RadioButton6, Me.RadioButton7, Me.NumericUpDown5, Me.Label22})
        Me.Expando_bile_okraje.Name = "Expando_bile_okraje"
        Me.Expando_bile_okraje.TitleImage = CType(resources.GetObject("Expando_bile_okraje.TitleImage"), System.Drawing.Image)
        '
        'CheckBox4
        '
        resources.ApplyResources(Me.CheckBox4, "CheckBox4")
        Me.CheckBox4.Name = "CheckBox4"
        '
        'CheckBox12
        '
        resources.ApplyResources(Me.CheckBox12, "CheckBox12")
        Me.CheckBox12.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox12.Checked = My.MySettings.Default.Ram_bile_okraje
        Me.CheckBox12.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Ram_bile_okraje", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'RadioButton5
        '
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'RadioButton6
        '
        resources.ApplyResources(Me.RadioButton6, "RadioButton6")
        Me.RadioButton6.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'RadioButton7
        '
        resources.ApplyResources(Me.RadioButton7, "RadioButton7")
        Me.RadioButton7.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.UseVisualStyleBackColor = False
        '
        'NumericUpDown5
        '
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.ToolTip.SetToolTip(Me.NumericUpDown5, resources.GetString("NumericUpDown5.ToolTip"))
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'Expando_text_pod
        '
        resources.ApplyResources(Me.Expando_text_pod, "Expando_text_pod")
        Me.Expando_text_pod.Collapsed = My.MySettings.Default.Expando_text_pod_collapsed
        Me.Expando_text_pod.CustomHeaderSettings.NormalBorder = New XPExplorerBar.Border(2, 2, 2, 2)
        Me.Expando_text_pod.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_text_pod.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_text_pod.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_text_pod.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_text_pod.CustomHeaderSettings.TitleGradient = True
        Me.Expando_text_pod.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_text_pod.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_text_pod.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_text_pod.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_text_pod_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_text_pod.ExpandedHeight = 150
        Me.Expando_text_pod.Items.AddRange(New System.Windows.Forms.Control() {Me.CheckBox7, Me.Label20, Me.NumericUpDown6, Me.Label21, Me.RadioButton3, Me.RadioButton4, Me.NumericUpDown7, Me.CheckBox10, Me.CheckBox14, Me.Label19})
        Me.Expando_text_pod.Name = "Expando_text_pod"
        Me.Expando_text_pod.TitleImage = CType(resources.GetObject("Expando_text_pod.TitleImage"), System.Drawing.Image)
        '
        'CheckBox7
        '
        resources.ApplyResources(Me.CheckBox7, "CheckBox7")
        Me.CheckBox7.Checked = My.MySettings.Default.Ram_prouzek
        Me.CheckBox7.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Ram_prouzek", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox7.Name = "CheckBox7"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'NumericUpDown6
        '
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'RadioButton3
        '
        resources.ApplyResources(Me.RadioButton3, "RadioButton3")
        Me.RadioButton3.Name = "RadioButton3"
        '
        'RadioButton4
        '
        Me.RadioButton4.Checked = True
        resources.ApplyResources(Me.RadioButton4, "RadioButton4")
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.TabStop = True
        '
        'NumericUpDown7
        '
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'CheckBox10
        '
        resources.ApplyResources(Me.CheckBox10, "CheckBox10")
        Me.CheckBox10.Name = "CheckBox10"
        '
        'CheckBox14
        '
        resources.ApplyResources(Me.CheckBox14, "CheckBox14")
        Me.CheckBox14.Name = "CheckBox14"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Expando_plovouci_ram
        '
        resources.ApplyResources(Me.Expando_plovouci_ram, "Expando_plovouci_ram")
        Me.Expando_plovouci_ram.Collapsed = My.MySettings.Default.Expando_plovouci_ram_collapsed
        Me.Expando_plovouci_ram.CustomHeaderSettings.NormalBorder = New XPExplorerBar.Border(2, 2, 2, 2)
        Me.Expando_plovouci_ram.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_plovouci_ram.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_plovouci_ram.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_plovouci_ram.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_plovouci_ram.CustomHeaderSettings.TitleGradient = True
        Me.Expando_plovouci_ram.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_plovouci_ram.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_plovouci_ram.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_plovouci_ram.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_plovouci_ram_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_plovouci_ram.ExpandedHeight = 120
        Me.Expando_plovouci_ram.Items.AddRange(New System.Windows.Forms.Control() {Me.CheckBox11, Me.PlovRamBtn})
        Me.Expando_plovouci_ram.Name = "Expando_plovouci_ram"
        Me.Expando_plovouci_ram.TitleImage = CType(resources.GetObject("Expando_plovouci_ram.TitleImage"), System.Drawing.Image)
        '
        'CheckBox11
        '
        resources.ApplyResources(Me.CheckBox11, "CheckBox11")
        Me.CheckBox11.Checked = My.MySettings.Default.Ram_plov_ram
        Me.CheckBox11.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Ram_plov_ram", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox11.Name = "CheckBox11"
        '
        'PlovRamBtn
        '
        resources.ApplyResources(Me.PlovRamBtn, "PlovRamBtn")
        Me.PlovRamBtn.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.PlovRamBtn.ForeColor = System.Drawing.Color.Black
        Me.PlovRamBtn.GlowColor = System.Drawing.Color.DarkSlateBlue
        Me.PlovRamBtn.Name = "PlovRamBtn"
        Me.ToolTip.SetToolTip(Me.PlovRamBtn, resources.GetString("PlovRamBtn.ToolTip"))
        '
        'Fotolab_exif
        '
        Me.Fotolab_exif.BackColor = System.Drawing.SystemColors.Control
        Me.Fotolab_exif.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Fotolab_exif.Controls.Add(Me.SplitContainer3)
        resources.ApplyResources(Me.Fotolab_exif, "Fotolab_exif")
        Me.Fotolab_exif.Name = "Fotolab_exif"
        Me.Fotolab_exif.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        resources.ApplyResources(Me.SplitContainer3, "SplitContainer3")
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.TaskPane2)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer3.Panel2.Controls.Add(Me.TextBox9)
        '
        'TaskPane2
        '
        resources.ApplyResources(Me.TaskPane2, "TaskPane2")
        Me.TaskPane2.Expandos.AddRange(New XPExplorerBar.Expando() {Me.Expando_stat_text, Me.Expando_EXIF, Me.Expando_files, Me.Expando_deti, Me.Expando_geonames})
        Me.TaskPane2.Name = "TaskPane2"
        Me.TaskPane2.UseClassicTheme()
        '
        'Expando_stat_text
        '
        resources.ApplyResources(Me.Expando_stat_text, "Expando_stat_text")
        Me.Expando_stat_text.Collapsed = My.MySettings.Default.Expando_stat_text_collapsed
        Me.Expando_stat_text.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_stat_text.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_stat_text.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_stat_text.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_stat_text.CustomHeaderSettings.TitleGradient = True
        Me.Expando_stat_text.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_stat_text.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_stat_text.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_stat_text.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_stat_text_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_stat_text.ExpandedHeight = 110
        Me.Expando_stat_text.Items.AddRange(New System.Windows.Forms.Control() {Me.TextBox10, Me.Label10})
        Me.Expando_stat_text.Name = "Expando_stat_text"
        Me.Expando_stat_text.TitleImage = CType(resources.GetObject("Expando_stat_text.TitleImage"), System.Drawing.Image)
        '
        'TextBox10
        '
        Me.TextBox10.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Texty_StatText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Text = My.MySettings.Default.Texty_StatText
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Expando_EXIF
        '
        resources.ApplyResources(Me.Expando_EXIF, "Expando_EXIF")
        Me.Expando_EXIF.Collapsed = My.MySettings.Default.Expando_EXIF_collapsed
        Me.Expando_EXIF.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_EXIF.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_EXIF.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_EXIF.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_EXIF.CustomHeaderSettings.TitleGradient = True
        Me.Expando_EXIF.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_EXIF.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_EXIF.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_EXIF.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_EXIF_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_EXIF.ExpandedHeight = 280
        Me.Expando_EXIF.Items.AddRange(New System.Windows.Forms.Control() {Me.CheckedListBox1, Me.CheckBox5, Me.CheckBox13, Me.CheckBox19, Me.GlassButton8, Me.PictureBox1, Me.PictureBox7})
        Me.Expando_EXIF.Name = "Expando_EXIF"
        Me.Expando_EXIF.TitleImage = CType(resources.GetObject("Expando_EXIF.TitleImage"), System.Drawing.Image)
        '
        'CheckedListBox1
        '
        resources.ApplyResources(Me.CheckedListBox1, "CheckedListBox1")
        Me.CheckedListBox1.BackColor = System.Drawing.SystemColors.Info
        Me.CheckedListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Name = "CheckedListBox1"
        '
        'CheckBox5
        '
        resources.ApplyResources(Me.CheckBox5, "CheckBox5")
        Me.CheckBox5.Checked = My.MySettings.Default.Texty_EXIF_enable
        Me.CheckBox5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox5.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_EXIF_enable", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox5.Name = "CheckBox5"
        '
        'CheckBox13
        '
        resources.ApplyResources(Me.CheckBox13, "CheckBox13")
        Me.CheckBox13.Checked = My.MySettings.Default.Texty_EXIF_incl_names
        Me.CheckBox13.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_EXIF_incl_names", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox13.Name = "CheckBox13"
        '
        'CheckBox19
        '
        resources.ApplyResources(Me.CheckBox19, "CheckBox19")
        Me.CheckBox19.Checked = My.MySettings.Default.Texty_EXIF_rem_spaces
        Me.CheckBox19.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox19.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_EXIF_rem_spaces", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox19.Name = "CheckBox19"
        Me.ToolTip.SetToolTip(Me.CheckBox19, resources.GetString("CheckBox19.ToolTip"))
        '
        'GlassButton8
        '
        Me.GlassButton8.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GlassButton8.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.GlassButton8, "GlassButton8")
        Me.GlassButton8.Name = "GlassButton8"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'Expando_files
        '
        resources.ApplyResources(Me.Expando_files, "Expando_files")
        Me.Expando_files.Collapsed = My.MySettings.Default.Expando_files_collapsed
        Me.Expando_files.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_files.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_files.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_files.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_files.CustomHeaderSettings.TitleGradient = True
        Me.Expando_files.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_files.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_files.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_files.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_files_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_files.ExpandedHeight = 160
        Me.Expando_files.Items.AddRange(New System.Windows.Forms.Control() {Me.CheckBox15, Me.CheckBox16, Me.CheckBox24, Me.CheckBox25, Me.CheckBox26})
        Me.Expando_files.Name = "Expando_files"
        Me.Expando_files.TitleImage = CType(resources.GetObject("Expando_files.TitleImage"), System.Drawing.Image)
        '
        'CheckBox15
        '
        resources.ApplyResources(Me.CheckBox15, "CheckBox15")
        Me.CheckBox15.Checked = My.MySettings.Default.Texty_filenames
        Me.CheckBox15.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_filenames", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox15.Name = "CheckBox15"
        '
        'CheckBox16
        '
        resources.ApplyResources(Me.CheckBox16, "CheckBox16")
        Me.CheckBox16.Checked = My.MySettings.Default.Texty_filesize
        Me.CheckBox16.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_filesize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox16.Name = "CheckBox16"
        '
        'CheckBox24
        '
        resources.ApplyResources(Me.CheckBox24, "CheckBox24")
        Me.CheckBox24.Checked = My.MySettings.Default.Texty_file_creation_date
        Me.CheckBox24.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_file_creation_date", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox24.Name = "CheckBox24"
        '
        'CheckBox25
        '
        resources.ApplyResources(Me.CheckBox25, "CheckBox25")
        Me.CheckBox25.Checked = My.MySettings.Default.Texty_file_modif_date
        Me.CheckBox25.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_file_modif_date", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox25.Name = "CheckBox25"
        '
        'CheckBox26
        '
        resources.ApplyResources(Me.CheckBox26, "CheckBox26")
        Me.CheckBox26.Checked = My.MySettings.Default.Texty_filenames_with_ext
        Me.CheckBox26.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_filenames_with_ext", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox26.Name = "CheckBox26"
        '
        'Expando_deti
        '
        resources.ApplyResources(Me.Expando_deti, "Expando_deti")
        Me.Expando_deti.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_deti.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_deti.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_deti.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_deti.CustomHeaderSettings.TitleGradient = True
        Me.Expando_deti.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_deti.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_deti.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_deti.ExpandedHeight = 275
        Me.Expando_deti.Items.AddRange(New System.Windows.Forms.Control() {Me.CheckBox21, Me.Panel2, Me.GroupBox1})
        Me.Expando_deti.Name = "Expando_deti"
        Me.Expando_deti.TitleImage = CType(resources.GetObject("Expando_deti.TitleImage"), System.Drawing.Image)
        '
        'CheckBox21
        '
        resources.ApplyResources(Me.CheckBox21, "CheckBox21")
        Me.CheckBox21.Checked = My.MySettings.Default.Texty_Childrens_enabled
        Me.CheckBox21.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_Childrens_enabled", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox21.Name = "CheckBox21"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.FlatComboBox3)
        Me.Panel2.Controls.Add(Me.FlatComboBox2)
        Me.Panel2.Controls.Add(Me.Label28)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dateofbirth_lbl)
        Me.GroupBox2.Controls.Add(Me.CheckBox22)
        Me.GroupBox2.Controls.Add(Me.PictureBox8)
        Me.GroupBox2.Controls.Add(Me.FlatComboBox1)
        Me.GroupBox2.Controls.Add(Me.GlassButton11)
        Me.GroupBox2.Controls.Add(Me.GlassButton14)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'dateofbirth_lbl
        '
        Me.dateofbirth_lbl.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.dateofbirth_lbl, "dateofbirth_lbl")
        Me.dateofbirth_lbl.Name = "dateofbirth_lbl"
        '
        'CheckBox22
        '
        resources.ApplyResources(Me.CheckBox22, "CheckBox22")
        Me.CheckBox22.Checked = My.MySettings.Default.Texty_Childrens_name_enabled
        Me.CheckBox22.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Texty_Childrens_name_enabled", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'FlatComboBox1
        '
        Me.FlatComboBox1.DisplayMember = "text"
        Me.FlatComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FlatComboBox1.FlatComboStyle = CType(0, FlatCombobox.FlatComboBox.styles)
        resources.ApplyResources(Me.FlatComboBox1, "FlatComboBox1")
        Me.FlatComboBox1.Name = "FlatComboBox1"
        '
        'GlassButton11
        '
        Me.GlassButton11.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GlassButton11.ForeColor = System.Drawing.Color.Black
        Me.GlassButton11.GlowColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.GlassButton11, "GlassButton11")
        Me.GlassButton11.Name = "GlassButton11"
        Me.ToolTip.SetToolTip(Me.GlassButton11, resources.GetString("GlassButton11.ToolTip"))
        '
        'GlassButton14
        '
        Me.GlassButton14.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GlassButton14.ForeColor = System.Drawing.Color.Black
        Me.GlassButton14.GlowColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.GlassButton14, "GlassButton14")
        Me.GlassButton14.Name = "GlassButton14"
        Me.ToolTip.SetToolTip(Me.GlassButton14, resources.GetString("GlassButton14.ToolTip"))
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'FlatComboBox3
        '
        Me.FlatComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FlatComboBox3.FlatComboStyle = CType(0, FlatCombobox.FlatComboBox.styles)
        Me.FlatComboBox3.FormattingEnabled = True
        Me.FlatComboBox3.Items.AddRange(New Object() {resources.GetString("FlatComboBox3.Items"), resources.GetString("FlatComboBox3.Items1"), resources.GetString("FlatComboBox3.Items2"), resources.GetString("FlatComboBox3.Items3")})
        resources.ApplyResources(Me.FlatComboBox3, "FlatComboBox3")
        Me.FlatComboBox3.Name = "FlatComboBox3"
        '
        'FlatComboBox2
        '
        Me.FlatComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FlatComboBox2.FlatComboStyle = CType(0, FlatCombobox.FlatComboBox.styles)
        Me.FlatComboBox2.FormattingEnabled = True
        Me.FlatComboBox2.Items.AddRange(New Object() {resources.GetString("FlatComboBox2.Items"), resources.GetString("FlatComboBox2.Items1"), resources.GetString("FlatComboBox2.Items2"), resources.GetString("FlatComboBox2.Items3")})
        resources.ApplyResources(Me.FlatComboBox2, "FlatComboBox2")
        Me.FlatComboBox2.Name = "FlatComboBox2"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.GlassButton2)
        Me.GroupBox1.Controls.Add(Me.calendar)
        Me.GroupBox1.Controls.Add(Me.name_tb)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'GlassButton2
        '
        Me.GlassButton2.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GlassButton2.ForeColor = System.Drawing.Color.Black
        Me.GlassButton2.GlowColor = System.Drawing.Color.Navy
        resources.ApplyResources(Me.GlassButton2, "GlassButton2")
        Me.GlassButton2.Name = "GlassButton2"
        Me.ToolTip.SetToolTip(Me.GlassButton2, resources.GetString("GlassButton2.ToolTip"))
        '
        'calendar
        '
        Me.calendar.CalendarTitleBackColor = System.Drawing.Color.Peru
        resources.ApplyResources(Me.calendar, "calendar")
        Me.calendar.Name = "calendar"
        '
        'name_tb
        '
        resources.ApplyResources(Me.name_tb, "name_tb")
        Me.name_tb.Name = "name_tb"
        '
        'Expando_geonames
        '
        resources.ApplyResources(Me.Expando_geonames, "Expando_geonames")
        Me.Expando_geonames.Collapsed = My.MySettings.Default.Expando_geonames_collapsed
        Me.Expando_geonames.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_geonames.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_geonames.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_geonames.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_geonames.CustomHeaderSettings.TitleGradient = True
        Me.Expando_geonames.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_geonames.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_geonames.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_geonames.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_geonames_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_geonames.ExpandedHeight = 250
        Me.Expando_geonames.Items.AddRange(New System.Windows.Forms.Control() {Me.Label34, Me.CheckBox28, Me.CheckBox29, Me.CheckBox30, Me.TextBox3, Me.CheckBox31, Me.CheckBox32, Me.CheckBox33})
        Me.Expando_geonames.Name = "Expando_geonames"
        Me.Expando_geonames.TitleImage = CType(resources.GetObject("Expando_geonames.TitleImage"), System.Drawing.Image)
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Name = "Label34"
        '
        'CheckBox28
        '
        resources.ApplyResources(Me.CheckBox28, "CheckBox28")
        Me.CheckBox28.Checked = My.MySettings.Default.Geo_Name
        Me.CheckBox28.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Geo_Name", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'CheckBox29
        '
        resources.ApplyResources(Me.CheckBox29, "CheckBox29")
        Me.CheckBox29.Checked = My.MySettings.Default.Geo_Country
        Me.CheckBox29.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Geo_Country", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'CheckBox30
        '
        resources.ApplyResources(Me.CheckBox30, "CheckBox30")
        Me.CheckBox30.Checked = My.MySettings.Default.Geo_NoData
        Me.CheckBox30.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Geo_NoData", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Geo_NoDataText", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Text = My.MySettings.Default.Geo_NoDataText
        '
        'CheckBox31
        '
        resources.ApplyResources(Me.CheckBox31, "CheckBox31")
        Me.CheckBox31.Checked = My.MySettings.Default.Geo_Altitude
        Me.CheckBox31.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Geo_Altitude", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        resources.ApplyResources(Me.CheckBox32, "CheckBox32")
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'CheckBox33
        '
        resources.ApplyResources(Me.CheckBox33, "CheckBox33")
        Me.CheckBox33.Checked = My.MySettings.Default.Geo_HierarchyStyle
        Me.CheckBox33.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Geo_HierarchyStyle", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.NavajoWhite
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        '
        'BarvyFont
        '
        Me.BarvyFont.BackColor = System.Drawing.SystemColors.Control
        Me.BarvyFont.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BarvyFont.Controls.Add(Me.TaskPane3)
        resources.ApplyResources(Me.BarvyFont, "BarvyFont")
        Me.BarvyFont.Name = "BarvyFont"
        Me.BarvyFont.UseVisualStyleBackColor = True
        '
        'TaskPane3
        '
        resources.ApplyResources(Me.TaskPane3, "TaskPane3")
        Me.TaskPane3.Expandos.AddRange(New XPExplorerBar.Expando() {Me.Expando_pismo, Me.Expando_ohraniceni, Me.Expando1})
        Me.TaskPane3.Name = "TaskPane3"
        Me.TaskPane3.UseClassicTheme()
        '
        'Expando_pismo
        '
        resources.ApplyResources(Me.Expando_pismo, "Expando_pismo")
        Me.Expando_pismo.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_pismo.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_pismo.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_pismo.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_pismo.CustomHeaderSettings.TitleGradient = True
        Me.Expando_pismo.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_pismo.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_pismo.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_pismo.ExpandedHeight = 250
        Me.Expando_pismo.Items.AddRange(New System.Windows.Forms.Control() {Me.vzorek, Me.CheckBox1, Me.CheckBox3, Me.Label25, Me.NumericUpDown8, Me.Label26, Me.CheckBox20, Me.ColorPicker1, Me.ColorPicker2, Me.ContentAlignmentPicker1, Me.Label29, Me.Label30, Me.GlassButton12, Me.GlassButton13})
        Me.Expando_pismo.Name = "Expando_pismo"
        Me.Expando_pismo.TitleImage = CType(resources.GetObject("Expando_pismo.TitleImage"), System.Drawing.Image)
        '
        'vzorek
        '
        Me.vzorek.BackColor = System.Drawing.Color.White
        Me.vzorek.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.vzorek.Cursor = System.Windows.Forms.Cursors.Cross
        resources.ApplyResources(Me.vzorek, "vzorek")
        Me.vzorek.ForeColor = System.Drawing.Color.Black
        Me.vzorek.Name = "vzorek"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Name = "CheckBox1"
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.Name = "CheckBox3"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'NumericUpDown8
        '
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.ToolTip.SetToolTip(Me.NumericUpDown8, resources.GetString("NumericUpDown8.ToolTip"))
        Me.NumericUpDown8.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        Me.ToolTip.SetToolTip(Me.Label26, resources.GetString("Label26.ToolTip"))
        '
        'CheckBox20
        '
        resources.ApplyResources(Me.CheckBox20, "CheckBox20")
        Me.CheckBox20.Name = "CheckBox20"
        '
        'ColorPicker1
        '
        Me.ColorPicker1.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.ColorPicker1, "ColorPicker1")
        Me.ColorPicker1.Name = "ColorPicker1"
        '
        'ColorPicker2
        '
        Me.ColorPicker2.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.ColorPicker2, "ColorPicker2")
        Me.ColorPicker2.Name = "ColorPicker2"
        '
        'ContentAlignmentPicker1
        '
        Me.ContentAlignmentPicker1.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.ContentAlignmentPicker1, "ContentAlignmentPicker1")
        Me.ContentAlignmentPicker1.Name = "ContentAlignmentPicker1"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'GlassButton12
        '
        Me.GlassButton12.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        resources.ApplyResources(Me.GlassButton12, "GlassButton12")
        Me.GlassButton12.ForeColor = System.Drawing.Color.Black
        Me.GlassButton12.Name = "GlassButton12"
        '
        'GlassButton13
        '
        Me.GlassButton13.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GlassButton13.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.GlassButton13, "GlassButton13")
        Me.GlassButton13.Name = "GlassButton13"
        '
        'Expando_ohraniceni
        '
        resources.ApplyResources(Me.Expando_ohraniceni, "Expando_ohraniceni")
        Me.Expando_ohraniceni.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_ohraniceni.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_ohraniceni.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_ohraniceni.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_ohraniceni.CustomHeaderSettings.TitleGradient = True
        Me.Expando_ohraniceni.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_ohraniceni.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_ohraniceni.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_ohraniceni.ExpandedHeight = 140
        Me.Expando_ohraniceni.Items.AddRange(New System.Windows.Forms.Control() {Me.CheckBox9, Me.Label1, Me.NumericUpDown3, Me.Label14, Me.Label16, Me.NumericUpDown4, Me.Label15, Me.ColorPicker3})
        Me.Expando_ohraniceni.Name = "Expando_ohraniceni"
        Me.Expando_ohraniceni.TitleImage = CType(resources.GetObject("Expando_ohraniceni.TitleImage"), System.Drawing.Image)
        '
        'CheckBox9
        '
        resources.ApplyResources(Me.CheckBox9, "CheckBox9")
        Me.CheckBox9.Name = "CheckBox9"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'NumericUpDown3
        '
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        Me.ToolTip.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'NumericUpDown4
        '
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.ToolTip.SetToolTip(Me.NumericUpDown4, resources.GetString("NumericUpDown4.ToolTip"))
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        Me.ToolTip.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'ColorPicker3
        '
        Me.ColorPicker3.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.ColorPicker3, "ColorPicker3")
        Me.ColorPicker3.Name = "ColorPicker3"
        '
        'Expando1
        '
        resources.ApplyResources(Me.Expando1, "Expando1")
        Me.Expando1.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando1.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando1.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando1.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando1.CustomHeaderSettings.TitleGradient = True
        Me.Expando1.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando1.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando1.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando1.ExpandedHeight = 170
        Me.Expando1.Items.AddRange(New System.Windows.Forms.Control() {Me.CheckBox23, Me.Panel3})
        Me.Expando1.Name = "Expando1"
        Me.Expando1.TitleImage = CType(resources.GetObject("Expando1.TitleImage"), System.Drawing.Image)
        Me.ToolTip.SetToolTip(Me.Expando1, resources.GetString("Expando1.ToolTip"))
        '
        'CheckBox23
        '
        resources.ApplyResources(Me.CheckBox23, "CheckBox23")
        Me.CheckBox23.Checked = My.MySettings.Default.Barvy_Graphics_enabled
        Me.CheckBox23.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Barvy_Graphics_enabled", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox23.Name = "CheckBox23"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GlassButton16)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.graphics_file_tb)
        Me.Panel3.Controls.Add(Me.GlassButton15)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'GlassButton16
        '
        resources.ApplyResources(Me.GlassButton16, "GlassButton16")
        Me.GlassButton16.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GlassButton16.ForeColor = System.Drawing.Color.Black
        Me.GlassButton16.GlowColor = System.Drawing.Color.DarkSlateBlue
        Me.GlassButton16.Name = "GlassButton16"
        Me.ToolTip.SetToolTip(Me.GlassButton16, resources.GetString("GlassButton16.ToolTip"))
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'graphics_file_tb
        '
        Me.graphics_file_tb.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Barvy_Graphics_filepath", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.graphics_file_tb, "graphics_file_tb")
        Me.graphics_file_tb.Name = "graphics_file_tb"
        Me.graphics_file_tb.ReadOnly = True
        Me.graphics_file_tb.Text = My.MySettings.Default.Barvy_Graphics_filepath
        '
        'GlassButton15
        '
        resources.ApplyResources(Me.GlassButton15, "GlassButton15")
        Me.GlassButton15.Name = "GlassButton15"
        '
        'Mapy
        '
        Me.Mapy.Controls.Add(Me.TaskPane6)
        resources.ApplyResources(Me.Mapy, "Mapy")
        Me.Mapy.Name = "Mapy"
        Me.Mapy.UseVisualStyleBackColor = True
        '
        'TaskPane6
        '
        resources.ApplyResources(Me.TaskPane6, "TaskPane6")
        Me.TaskPane6.Expandos.AddRange(New XPExplorerBar.Expando() {Me.Expando_maps})
        Me.TaskPane6.Name = "TaskPane6"
        Me.TaskPane6.UseClassicTheme()
        '
        'Expando_maps
        '
        resources.ApplyResources(Me.Expando_maps, "Expando_maps")
        Me.Expando_maps.Collapsed = My.MySettings.Default.Expando_maps_collapsed
        Me.Expando_maps.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_maps.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_maps.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_maps.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_maps.CustomHeaderSettings.TitleGradient = True
        Me.Expando_maps.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_maps.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_maps.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_maps.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_maps_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_maps.ExpandedHeight = 500
        Me.Expando_maps.Items.AddRange(New System.Windows.Forms.Control() {Me.Label37, Me.display_map_chb, Me.GroupBox3})
        Me.Expando_maps.Name = "Expando_maps"
        Me.Expando_maps.TitleImage = CType(resources.GetObject("Expando_maps.TitleImage"), System.Drawing.Image)
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Name = "Label37"
        '
        'display_map_chb
        '
        resources.ApplyResources(Me.display_map_chb, "display_map_chb")
        Me.display_map_chb.Checked = My.MySettings.Default.Maps_show
        Me.display_map_chb.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Maps_show", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.display_map_chb.Name = "display_map_chb"
        Me.display_map_chb.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ImageCombox1)
        Me.GroupBox3.Controls.Add(Me.PictureBox12)
        Me.GroupBox3.Controls.Add(Me.PictureBox11)
        Me.GroupBox3.Controls.Add(Me.CheckBox27)
        Me.GroupBox3.Controls.Add(Me.RadioButton18)
        Me.GroupBox3.Controls.Add(Me.RadioButton17)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.ComboBox4)
        Me.GroupBox3.Controls.Add(Me.VelikostCtrl1)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.VelikostCtrl2)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'ImageCombox1
        '
        resources.ApplyResources(Me.ImageCombox1, "ImageCombox1")
        Me.ImageCombox1.Name = "ImageCombox1"
        Me.ImageCombox1.SelectedIndex = 0
        '
        'PictureBox12
        '
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox12, "PictureBox12")
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox11, "PictureBox11")
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.TabStop = False
        '
        'CheckBox27
        '
        resources.ApplyResources(Me.CheckBox27, "CheckBox27")
        Me.CheckBox27.Checked = My.MySettings.Default.Maps_auto_adjust_size
        Me.CheckBox27.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox27.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "Maps_auto_adjust_size", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        resources.ApplyResources(Me.RadioButton18, "RadioButton18")
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        resources.ApplyResources(Me.RadioButton17, "RadioButton17")
        Me.RadioButton17.Checked = True
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {resources.GetString("ComboBox4.Items"), resources.GetString("ComboBox4.Items1"), resources.GetString("ComboBox4.Items2"), resources.GetString("ComboBox4.Items3")})
        Me.ComboBox4.Name = "ComboBox4"
        '
        'VelikostCtrl1
        '
        Me.VelikostCtrl1.BarvaTextu = System.Drawing.Color.Empty
        resources.ApplyResources(Me.VelikostCtrl1, "VelikostCtrl1")
        Me.VelikostCtrl1.Maximum = 5
        Me.VelikostCtrl1.Minimum = 1
        Me.VelikostCtrl1.Name = "VelikostCtrl1"
        Me.VelikostCtrl1.TooltipShow = True
        Me.VelikostCtrl1.Value = 2
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'VelikostCtrl2
        '
        Me.VelikostCtrl2.BarvaTextu = System.Drawing.Color.Empty
        resources.ApplyResources(Me.VelikostCtrl2, "VelikostCtrl2")
        Me.VelikostCtrl2.Maximum = 20
        Me.VelikostCtrl2.Minimum = 1
        Me.VelikostCtrl2.Name = "VelikostCtrl2"
        Me.VelikostCtrl2.TooltipShow = True
        Me.VelikostCtrl2.Value = 12
        '
        'PredvolbyAplikace
        '
        Me.PredvolbyAplikace.BackColor = System.Drawing.SystemColors.Control
        Me.PredvolbyAplikace.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PredvolbyAplikace.Controls.Add(Me.TaskPane4)
        resources.ApplyResources(Me.PredvolbyAplikace, "PredvolbyAplikace")
        Me.PredvolbyAplikace.Name = "PredvolbyAplikace"
        Me.PredvolbyAplikace.UseVisualStyleBackColor = True
        '
        'TaskPane4
        '
        resources.ApplyResources(Me.TaskPane4, "TaskPane4")
        Me.TaskPane4.Expandos.AddRange(New XPExplorerBar.Expando() {Me.Expando_obecne, Me.Expando_pomer_stran, Me.Expando_jpeg})
        Me.TaskPane4.Name = "TaskPane4"
        Me.TaskPane4.UseClassicTheme()
        '
        'Expando_obecne
        '
        resources.ApplyResources(Me.Expando_obecne, "Expando_obecne")
        Me.Expando_obecne.Collapsed = My.MySettings.Default.Expando_obecne_collapsed
        Me.Expando_obecne.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_obecne.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_obecne.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_obecne.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_obecne.CustomHeaderSettings.TitleGradient = True
        Me.Expando_obecne.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_obecne.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_obecne.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_obecne.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_obecne_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_obecne.ExpandedHeight = 230
        Me.Expando_obecne.Items.AddRange(New System.Windows.Forms.Control() {Me.CheckBox6, Me.TextBox7, Me.Label8, Me.CheckBox2, Me.LinkLabel3, Me.CheckBox17, Me.ComboBox3, Me.ComboBox2, Me.Label23, Me.LinkLabel1})
        Me.Expando_obecne.Name = "Expando_obecne"
        Me.Expando_obecne.TitleImage = CType(resources.GetObject("Expando_obecne.TitleImage"), System.Drawing.Image)
        '
        'CheckBox6
        '
        resources.ApplyResources(Me.CheckBox6, "CheckBox6")
        Me.CheckBox6.Checked = True
        Me.CheckBox6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox6.Name = "CheckBox6"
        '
        'TextBox7
        '
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Name = "CheckBox2"
        Me.ToolTip.SetToolTip(Me.CheckBox2, resources.GetString("CheckBox2.ToolTip"))
        '
        'LinkLabel3
        '
        resources.ApplyResources(Me.LinkLabel3, "LinkLabel3")
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.UseCompatibleTextRendering = True
        '
        'CheckBox17
        '
        resources.ApplyResources(Me.CheckBox17, "CheckBox17")
        Me.CheckBox17.Name = "CheckBox17"
        Me.ToolTip.SetToolTip(Me.CheckBox17, resources.GetString("CheckBox17.ToolTip"))
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.Items.AddRange(New Object() {resources.GetString("ComboBox3.Items"), resources.GetString("ComboBox3.Items1"), resources.GetString("ComboBox3.Items2")})
        Me.ComboBox3.Name = "ComboBox3"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.Items.AddRange(New Object() {resources.GetString("ComboBox2.Items"), resources.GetString("ComboBox2.Items1"), resources.GetString("ComboBox2.Items2"), resources.GetString("ComboBox2.Items3"), resources.GetString("ComboBox2.Items4"), resources.GetString("ComboBox2.Items5"), resources.GetString("ComboBox2.Items6"), resources.GetString("ComboBox2.Items7")})
        Me.ComboBox2.Name = "ComboBox2"
        Me.ToolTip.SetToolTip(Me.ComboBox2, resources.GetString("ComboBox2.ToolTip"))
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.UseCompatibleTextRendering = True
        '
        'Expando_pomer_stran
        '
        resources.ApplyResources(Me.Expando_pomer_stran, "Expando_pomer_stran")
        Me.Expando_pomer_stran.Collapsed = My.MySettings.Default.Expando_pomer_stran_collapsed
        Me.Expando_pomer_stran.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_pomer_stran.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_pomer_stran.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_pomer_stran.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_pomer_stran.CustomHeaderSettings.TitleGradient = True
        Me.Expando_pomer_stran.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_pomer_stran.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_pomer_stran.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_pomer_stran.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_pomer_stran_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_pomer_stran.ExpandedHeight = 120
        Me.Expando_pomer_stran.Items.AddRange(New System.Windows.Forms.Control() {Me.Panel1})
        Me.Expando_pomer_stran.Name = "Expando_pomer_stran"
        Me.Expando_pomer_stran.TitleImage = CType(resources.GetObject("Expando_pomer_stran.TitleImage"), System.Drawing.Image)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pomer_stran_updown)
        Me.Panel1.Controls.Add(Me.RadioButton8)
        Me.Panel1.Controls.Add(Me.RadioButton9)
        Me.Panel1.Controls.Add(Me.RadioButton14)
        Me.Panel1.Controls.Add(Me.RadioButton10)
        Me.Panel1.Controls.Add(Me.RadioButton11)
        Me.Panel1.Controls.Add(Me.RadioButton13)
        Me.Panel1.Controls.Add(Me.RadioButton12)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'pomer_stran_updown
        '
        Me.pomer_stran_updown.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "Options_pomer_stran_cust", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.pomer_stran_updown.DecimalPlaces = 1
        Me.pomer_stran_updown.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        resources.ApplyResources(Me.pomer_stran_updown, "pomer_stran_updown")
        Me.pomer_stran_updown.Name = "pomer_stran_updown"
        Me.pomer_stran_updown.Value = My.MySettings.Default.Options_pomer_stran_cust
        '
        'RadioButton8
        '
        resources.ApplyResources(Me.RadioButton8, "RadioButton8")
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "0"
        '
        'RadioButton9
        '
        resources.ApplyResources(Me.RadioButton9, "RadioButton9")
        Me.RadioButton9.Checked = True
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "1"
        '
        'RadioButton14
        '
        resources.ApplyResources(Me.RadioButton14, "RadioButton14")
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Tag = "99"
        '
        'RadioButton10
        '
        resources.ApplyResources(Me.RadioButton10, "RadioButton10")
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Tag = "2"
        '
        'RadioButton11
        '
        resources.ApplyResources(Me.RadioButton11, "RadioButton11")
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Tag = "3"
        '
        'RadioButton13
        '
        resources.ApplyResources(Me.RadioButton13, "RadioButton13")
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Tag = "5"
        '
        'RadioButton12
        '
        resources.ApplyResources(Me.RadioButton12, "RadioButton12")
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Tag = "4"
        '
        'Expando_jpeg
        '
        resources.ApplyResources(Me.Expando_jpeg, "Expando_jpeg")
        Me.Expando_jpeg.Collapsed = My.MySettings.Default.Expando_jpeg_collapsed
        Me.Expando_jpeg.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_jpeg.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_jpeg.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_jpeg.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_jpeg.CustomHeaderSettings.TitleGradient = True
        Me.Expando_jpeg.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_jpeg.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_jpeg.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_jpeg.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_jpeg_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_jpeg.ExpandedHeight = 180
        Me.Expando_jpeg.Items.AddRange(New System.Windows.Forms.Control() {Me.Label5, Me.TextBox4, Me.Label9, Me.TextBox12, Me.CheckBox18, Me.Label24, Me.Label4, Me.TextBox6, Me.TrackBar2, Me.TrackBar1, Me.Label7, Me.TextBox5, Me.Label6})
        Me.Expando_jpeg.Name = "Expando_jpeg"
        Me.Expando_jpeg.TitleImage = CType(resources.GetObject("Expando_jpeg.TitleImage"), System.Drawing.Image)
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'TextBox4
        '
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'TextBox12
        '
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.ToolTip.SetToolTip(Me.TextBox12, resources.GetString("TextBox12.ToolTip"))
        '
        'CheckBox18
        '
        resources.ApplyResources(Me.CheckBox18, "CheckBox18")
        Me.CheckBox18.Name = "CheckBox18"
        Me.ToolTip.SetToolTip(Me.CheckBox18, resources.GetString("CheckBox18.ToolTip"))
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'TextBox6
        '
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        '
        'TrackBar2
        '
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.LargeChange = 10
        Me.TrackBar2.Maximum = 100
        Me.TrackBar2.Minimum = 1
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.TickFrequency = 10
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBar2.Value = 94
        '
        'TrackBar1
        '
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.LargeChange = 10
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.TickFrequency = 10
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.TrackBar1.Value = 10
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'TextBox5
        '
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'o_aplikaci
        '
        Me.o_aplikaci.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.o_aplikaci.Controls.Add(Me.TaskPane5)
        resources.ApplyResources(Me.o_aplikaci, "o_aplikaci")
        Me.o_aplikaci.Name = "o_aplikaci"
        Me.o_aplikaci.UseVisualStyleBackColor = True
        '
        'TaskPane5
        '
        resources.ApplyResources(Me.TaskPane5, "TaskPane5")
        Me.TaskPane5.Expandos.AddRange(New XPExplorerBar.Expando() {Me.Expando_about, Me.Expando_zaznam})
        Me.TaskPane5.Name = "TaskPane5"
        Me.TaskPane5.UseClassicTheme()
        '
        'Expando_about
        '
        resources.ApplyResources(Me.Expando_about, "Expando_about")
        Me.Expando_about.Collapsed = My.MySettings.Default.Expando_about_collapsed
        Me.Expando_about.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_about.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_about.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_about.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_about.CustomHeaderSettings.TitleGradient = True
        Me.Expando_about.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_about.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_about.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_about.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_about_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_about.ExpandedHeight = 240
        Me.Expando_about.Items.AddRange(New System.Windows.Forms.Control() {Me.aboutbox, Me.LinkLabel2})
        Me.Expando_about.Name = "Expando_about"
        Me.Expando_about.TitleImage = CType(resources.GetObject("Expando_about.TitleImage"), System.Drawing.Image)
        '
        'aboutbox
        '
        resources.ApplyResources(Me.aboutbox, "aboutbox")
        Me.aboutbox.BackColor = System.Drawing.Color.White
        Me.aboutbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.aboutbox.Name = "aboutbox"
        Me.aboutbox.ReadOnly = True
        '
        'LinkLabel2
        '
        resources.ApplyResources(Me.LinkLabel2, "LinkLabel2")
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = My.MySettings.Default.Homepage_url
        '
        'Expando_zaznam
        '
        resources.ApplyResources(Me.Expando_zaznam, "Expando_zaznam")
        Me.Expando_zaznam.Collapsed = My.MySettings.Default.Expando_zaznam_collapsed
        Me.Expando_zaznam.CustomHeaderSettings.NormalGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_zaznam.CustomHeaderSettings.NormalGradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Expando_zaznam.CustomHeaderSettings.NormalTitleColor = System.Drawing.Color.White
        Me.Expando_zaznam.CustomHeaderSettings.NormalTitleHotColor = System.Drawing.Color.Black
        Me.Expando_zaznam.CustomHeaderSettings.TitleGradient = True
        Me.Expando_zaznam.CustomSettings.NormalBackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Expando_zaznam.CustomSettings.NormalBorder = New XPExplorerBar.Border(1, 0, 1, 1)
        Me.Expando_zaznam.CustomSettings.NormalBorderColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Expando_zaznam.DataBindings.Add(New System.Windows.Forms.Binding("Collapsed", My.MySettings.Default, "Expando_zaznam_collapsed", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Expando_zaznam.ExpandedHeight = 280
        Me.Expando_zaznam.Items.AddRange(New System.Windows.Forms.Control() {Me.ListBox1, Me.GlassButton9, Me.GlassButton10})
        Me.Expando_zaznam.Name = "Expando_zaznam"
        Me.Expando_zaznam.TitleImage = CType(resources.GetObject("Expando_zaznam.TitleImage"), System.Drawing.Image)
        '
        'ListBox1
        '
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListBox1.Name = "ListBox1"
        '
        'GlassButton9
        '
        resources.ApplyResources(Me.GlassButton9, "GlassButton9")
        Me.GlassButton9.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GlassButton9.ForeColor = System.Drawing.Color.Black
        Me.GlassButton9.Name = "GlassButton9"
        '
        'GlassButton10
        '
        resources.ApplyResources(Me.GlassButton10, "GlassButton10")
        Me.GlassButton10.BackColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(134, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GlassButton10.ForeColor = System.Drawing.Color.Black
        Me.GlassButton10.Name = "GlassButton10"
        '
        'il_tab
        '
        Me.il_tab.ImageStream = CType(resources.GetObject("il_tab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il_tab.TransparentColor = System.Drawing.Color.Transparent
        Me.il_tab.Images.SetKeyName(0, "tab_ram_24px.png")
        Me.il_tab.Images.SetKeyName(1, "tab_texty.png")
        Me.il_tab.Images.SetKeyName(2, "tab_fonts.png")
        Me.il_tab.Images.SetKeyName(3, "tab_barvy.png")
        Me.il_tab.Images.SetKeyName(4, "tab_config.png")
        Me.il_tab.Images.SetKeyName(5, "tab_info.png")
        Me.il_tab.Images.SetKeyName(6, "tab_log.png")
        Me.il_tab.Images.SetKeyName(7, "tab_jpg.png")
        Me.il_tab.Images.SetKeyName(8, "tab_info2.png")
        Me.il_tab.Images.SetKeyName(9, "tab_google_maps24b.png")
        '
        'RadioButton15
        '
        resources.ApplyResources(Me.RadioButton15, "RadioButton15")
        Me.RadioButton15.Checked = True
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton16
        '
        resources.ApplyResources(Me.RadioButton16, "RadioButton16")
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'TrackBar3
        '
        resources.ApplyResources(Me.TrackBar3, "TrackBar3")
        Me.TrackBar3.Maximum = 5
        Me.TrackBar3.Minimum = 1
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Value = 1
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'PictureBox9
        '
        resources.ApplyResources(Me.PictureBox9, "PictureBox9")
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        resources.ApplyResources(Me.PictureBox10, "PictureBox10")
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.TabStop = False
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'TrackBar4
        '
        resources.ApplyResources(Me.TrackBar4, "TrackBar4")
        Me.TrackBar4.Maximum = 15
        Me.TrackBar4.Minimum = 1
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Value = 12
        '
        'TextBox8
        '
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        '
        'TextBox11
        '
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        '
        'fldBrw
        '
        Me.fldBrw.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 200
        Me.ToolTip.IsBalloon = True
        Me.ToolTip.ReshowDelay = 100
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status1, Me.status2, Me.progress})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'status1
        '
        Me.status1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.status1.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.status1.Name = "status1"
        resources.ApplyResources(Me.status1, "status1")
        Me.status1.Spring = True
        '
        'status2
        '
        resources.ApplyResources(Me.status2, "status2")
        Me.status2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.status2.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.status2.Name = "status2"
        '
        'progress
        '
        Me.progress.ForeColor = System.Drawing.Color.ForestGreen
        Me.progress.Name = "progress"
        resources.ApplyResources(Me.progress, "progress")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton2, Me.ToolStripSeparator2, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripDropDownButton1})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripButton1
        '
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripButton2
        '
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ToolStripButton5
        '
        resources.ApplyResources(Me.ToolStripButton5, "ToolStripButton5")
        Me.ToolStripButton5.Name = "ToolStripButton5"
        '
        'ToolStripButton6
        '
        resources.ApplyResources(Me.ToolStripButton6, "ToolStripButton6")
        Me.ToolStripButton6.Name = "ToolStripButton6"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ENEnglishToolStripMenuItem, Me.CZČeskyToolStripMenuItem, Me.ESToolStripMenuItem})
        resources.ApplyResources(Me.ToolStripDropDownButton1, "ToolStripDropDownButton1")
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'ENEnglishToolStripMenuItem
        '
        Me.ENEnglishToolStripMenuItem.Image = My.Resources.Resources.Flag_of_United_Kingdom
        Me.ENEnglishToolStripMenuItem.Name = "ENEnglishToolStripMenuItem"
        resources.ApplyResources(Me.ENEnglishToolStripMenuItem, "ENEnglishToolStripMenuItem")
        Me.ENEnglishToolStripMenuItem.Tag = "en"
        '
        'CZČeskyToolStripMenuItem
        '
        Me.CZČeskyToolStripMenuItem.Image = My.Resources.Resources.Czech_Republic
        Me.CZČeskyToolStripMenuItem.Name = "CZČeskyToolStripMenuItem"
        resources.ApplyResources(Me.CZČeskyToolStripMenuItem, "CZČeskyToolStripMenuItem")
        Me.CZČeskyToolStripMenuItem.Tag = "cs"
        '
        'ESToolStripMenuItem
        '
        Me.ESToolStripMenuItem.Image = My.Resources.Resources.Flag_of_Spain
        Me.ESToolStripMenuItem.Name = "ESToolStripMenuItem"
        resources.ApplyResources(Me.ESToolStripMenuItem, "ESToolStripMenuItem")
        Me.ESToolStripMenuItem.Tag = "es"
        '
        'notify_menu
        '
        Me.notify_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UkázatAplikaciToolStripMenuItem, Me.ToolStripMenuItem1, Me.UkončitAplikaciToolStripMenuItem})
        Me.notify_menu.Name = "notify_menu"
        resources.ApplyResources(Me.notify_menu, "notify_menu")
        '
        'UkázatAplikaciToolStripMenuItem
        '
        resources.ApplyResources(Me.UkázatAplikaciToolStripMenuItem, "UkázatAplikaciToolStripMenuItem")
        Me.UkázatAplikaciToolStripMenuItem.Name = "UkázatAplikaciToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'UkončitAplikaciToolStripMenuItem
        '
        resources.ApplyResources(Me.UkončitAplikaciToolStripMenuItem, "UkončitAplikaciToolStripMenuItem")
        Me.UkončitAplikaciToolStripMenuItem.Name = "UkončitAplikaciToolStripMenuItem"
        '
        'err
        '
        Me.err.BlinkRate = 500
        Me.err.ContainerControl = Me
        resources.ApplyResources(Me.err, "err")
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        Me.NotifyIcon1.ContextMenuStrip = Me.notify_menu
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.Filter = "*.jpg"
        Me.FileSystemWatcher1.NotifyFilter = System.IO.NotifyFilters.CreationTime
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Name = "Form1"
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.Fotolab_ram.ResumeLayout(False)
        CType(Me.TaskPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TaskPane1.ResumeLayout(False)
        CType(Me.Expando_ramecek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_ramecek.ResumeLayout(False)
        Me.Expando_ramecek.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expando_bile_okraje, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_bile_okraje.ResumeLayout(False)
        Me.Expando_bile_okraje.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expando_text_pod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_text_pod.ResumeLayout(False)
        Me.Expando_text_pod.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expando_plovouci_ram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_plovouci_ram.ResumeLayout(False)
        Me.Expando_plovouci_ram.PerformLayout()
        Me.Fotolab_exif.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.TaskPane2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TaskPane2.ResumeLayout(False)
        CType(Me.Expando_stat_text, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_stat_text.ResumeLayout(False)
        Me.Expando_stat_text.PerformLayout()
        CType(Me.Expando_EXIF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_EXIF.ResumeLayout(False)
        Me.Expando_EXIF.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expando_files, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_files.ResumeLayout(False)
        Me.Expando_files.PerformLayout()
        CType(Me.Expando_deti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_deti.ResumeLayout(False)
        Me.Expando_deti.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Expando_geonames, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_geonames.ResumeLayout(False)
        Me.Expando_geonames.PerformLayout()
        Me.BarvyFont.ResumeLayout(False)
        CType(Me.TaskPane3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TaskPane3.ResumeLayout(False)
        CType(Me.Expando_pismo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_pismo.ResumeLayout(False)
        Me.Expando_pismo.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expando_ohraniceni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_ohraniceni.ResumeLayout(False)
        Me.Expando_ohraniceni.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expando1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando1.ResumeLayout(False)
        Me.Expando1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Mapy.ResumeLayout(False)
        CType(Me.TaskPane6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TaskPane6.ResumeLayout(False)
        CType(Me.Expando_maps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_maps.ResumeLayout(False)
        Me.Expando_maps.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PredvolbyAplikace.ResumeLayout(False)
        CType(Me.TaskPane4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TaskPane4.ResumeLayout(False)
        CType(Me.Expando_obecne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_obecne.ResumeLayout(False)
        Me.Expando_obecne.PerformLayout()
        CType(Me.Expando_pomer_stran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_pomer_stran.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pomer_stran_updown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Expando_jpeg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_jpeg.ResumeLayout(False)
        Me.Expando_jpeg.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.o_aplikaci.ResumeLayout(False)
        CType(Me.TaskPane5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TaskPane5.ResumeLayout(False)
        CType(Me.Expando_about, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_about.ResumeLayout(False)
        Me.Expando_about.PerformLayout()
        CType(Me.Expando_zaznam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Expando_zaznam.ResumeLayout(False)
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.notify_menu.ResumeLayout(False)
        CType(Me.err, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
