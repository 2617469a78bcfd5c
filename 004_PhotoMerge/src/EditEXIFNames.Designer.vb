<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditEXIFNames
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents FsButton1 As fsButton.fsButton
    Friend WithEvents FsButton2 As fsButton.fsButton
    Friend WithEvents dg As System.Windows.Forms.DataGrid
    Friend WithEvents FlatComboBox1 As FlatCombobox.FlatComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FsButton5 As fsButton.fsButton
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents sb As System.Windows.Forms.StatusBar
    Friend WithEvents FsButton3 As fsButton.fsButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EditEXIFNames))
        Me.dg = New System.Windows.Forms.DataGrid
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.FsButton3 = New fsButton.fsButton
        Me.sb = New System.Windows.Forms.StatusBar
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.FsButton5 = New fsButton.fsButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.FlatComboBox1 = New FlatCombobox.FlatComboBox
        Me.FsButton2 = New fsButton.fsButton
        Me.FsButton1 = New fsButton.fsButton
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dg
        '
        Me.dg.AccessibleDescription = resources.GetString("dg.AccessibleDescription")
        Me.dg.AccessibleName = resources.GetString("dg.AccessibleName")
        Me.dg.Anchor = CType(resources.GetObject("dg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.dg.BackgroundColor = System.Drawing.Color.White
        Me.dg.BackgroundImage = CType(resources.GetObject("dg.BackgroundImage"), System.Drawing.Image)
        Me.dg.CaptionFont = CType(resources.GetObject("dg.CaptionFont"), System.Drawing.Font)
        Me.dg.CaptionText = resources.GetString("dg.CaptionText")
        Me.dg.DataMember = ""
        Me.dg.Dock = CType(resources.GetObject("dg.Dock"), System.Windows.Forms.DockStyle)
        Me.dg.Enabled = CType(resources.GetObject("dg.Enabled"), Boolean)
        Me.dg.Font = CType(resources.GetObject("dg.Font"), System.Drawing.Font)
        Me.dg.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dg.ImeMode = CType(resources.GetObject("dg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.dg.Location = CType(resources.GetObject("dg.Location"), System.Drawing.Point)
        Me.dg.Name = "dg"
        Me.dg.RightToLeft = CType(resources.GetObject("dg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.dg.Size = CType(resources.GetObject("dg.Size"), System.Drawing.Size)
        Me.dg.TabIndex = CType(resources.GetObject("dg.TabIndex"), Integer)
        Me.dg.Visible = CType(resources.GetObject("dg.Visible"), Boolean)
        '
        'Panel2
        '
        Me.Panel2.AccessibleDescription = resources.GetString("Panel2.AccessibleDescription")
        Me.Panel2.AccessibleName = resources.GetString("Panel2.AccessibleName")
        Me.Panel2.Anchor = CType(resources.GetObject("Panel2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel2.AutoScroll = CType(resources.GetObject("Panel2.AutoScroll"), Boolean)
        Me.Panel2.AutoScrollMargin = CType(resources.GetObject("Panel2.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel2.AutoScrollMinSize = CType(resources.GetObject("Panel2.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.FsButton3)
        Me.Panel2.Controls.Add(Me.sb)
        Me.Panel2.Controls.Add(Me.LinkLabel1)
        Me.Panel2.Controls.Add(Me.FsButton5)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.FlatComboBox1)
        Me.Panel2.Controls.Add(Me.FsButton2)
        Me.Panel2.Controls.Add(Me.FsButton1)
        Me.Panel2.Dock = CType(resources.GetObject("Panel2.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel2.Enabled = CType(resources.GetObject("Panel2.Enabled"), Boolean)
        Me.Panel2.Font = CType(resources.GetObject("Panel2.Font"), System.Drawing.Font)
        Me.Panel2.ImeMode = CType(resources.GetObject("Panel2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel2.Location = CType(resources.GetObject("Panel2.Location"), System.Drawing.Point)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.RightToLeft = CType(resources.GetObject("Panel2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel2.Size = CType(resources.GetObject("Panel2.Size"), System.Drawing.Size)
        Me.Panel2.TabIndex = CType(resources.GetObject("Panel2.TabIndex"), Integer)
        Me.Panel2.Text = resources.GetString("Panel2.Text")
        Me.Panel2.Visible = CType(resources.GetObject("Panel2.Visible"), Boolean)
        '
        'FsButton3
        '
        Me.FsButton3.AccessibleDescription = resources.GetString("FsButton3.AccessibleDescription")
        Me.FsButton3.AccessibleName = resources.GetString("FsButton3.AccessibleName")
        Me.FsButton3.Anchor = CType(resources.GetObject("FsButton3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.FsButton3.BackgroundImage = CType(resources.GetObject("FsButton3.BackgroundImage"), System.Drawing.Image)
        Me.FsButton3.ButtonTheme = CType(2, fsButton.fsButton.Themes)
        Me.FsButton3.Dock = CType(resources.GetObject("FsButton3.Dock"), System.Windows.Forms.DockStyle)
        Me.FsButton3.Enabled = CType(resources.GetObject("FsButton3.Enabled"), Boolean)
        Me.FsButton3.Font = CType(resources.GetObject("FsButton3.Font"), System.Drawing.Font)
        Me.FsButton3.ForeColor = System.Drawing.Color.Firebrick
        Me.FsButton3.ImeMode = CType(resources.GetObject("FsButton3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.FsButton3.Location = CType(resources.GetObject("FsButton3.Location"), System.Drawing.Point)
        Me.FsButton3.Name = "FsButton3"
        Me.FsButton3.RightToLeft = CType(resources.GetObject("FsButton3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.FsButton3.Size = CType(resources.GetObject("FsButton3.Size"), System.Drawing.Size)
        Me.FsButton3.TabIndex = CType(resources.GetObject("FsButton3.TabIndex"), Integer)
        Me.FsButton3.Text = resources.GetString("FsButton3.Text")
        Me.FsButton3.ThemeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FsButton3.Visible = CType(resources.GetObject("FsButton3.Visible"), Boolean)
        '
        'sb
        '
        Me.sb.AccessibleDescription = resources.GetString("sb.AccessibleDescription")
        Me.sb.AccessibleName = resources.GetString("sb.AccessibleName")
        Me.sb.Anchor = CType(resources.GetObject("sb.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.sb.BackgroundImage = CType(resources.GetObject("sb.BackgroundImage"), System.Drawing.Image)
        Me.sb.Dock = CType(resources.GetObject("sb.Dock"), System.Windows.Forms.DockStyle)
        Me.sb.Enabled = CType(resources.GetObject("sb.Enabled"), Boolean)
        Me.sb.Font = CType(resources.GetObject("sb.Font"), System.Drawing.Font)
        Me.sb.ImeMode = CType(resources.GetObject("sb.ImeMode"), System.Windows.Forms.ImeMode)
        Me.sb.Location = CType(resources.GetObject("sb.Location"), System.Drawing.Point)
        Me.sb.Name = "sb"
        Me.sb.RightToLeft = CType(resources.GetObject("sb.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.sb.Size = CType(resources.GetObject("sb.Size"), System.Drawing.Size)
        Me.sb.SizingGrip = False
        Me.sb.TabIndex = CType(resources.GetObject("sb.TabIndex"), Integer)
        Me.sb.Text = resources.GetString("sb.Text")
        Me.sb.Visible = CType(resources.GetObject("sb.Visible"), Boolean)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AccessibleDescription = resources.GetString("LinkLabel1.AccessibleDescription")
        Me.LinkLabel1.AccessibleName = resources.GetString("LinkLabel1.AccessibleName")
        Me.LinkLabel1.Anchor = CType(resources.GetObject("LinkLabel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = CType(resources.GetObject("LinkLabel1.AutoSize"), Boolean)
        Me.LinkLabel1.Dock = CType(resources.GetObject("LinkLabel1.Dock"), System.Windows.Forms.DockStyle)
        Me.LinkLabel1.Enabled = CType(resources.GetObject("LinkLabel1.Enabled"), Boolean)
        Me.LinkLabel1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinkLabel1.Font = CType(resources.GetObject("LinkLabel1.Font"), System.Drawing.Font)
        Me.LinkLabel1.Image = CType(resources.GetObject("LinkLabel1.Image"), System.Drawing.Image)
        Me.LinkLabel1.ImageAlign = CType(resources.GetObject("LinkLabel1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LinkLabel1.ImageIndex = CType(resources.GetObject("LinkLabel1.ImageIndex"), Integer)
        Me.LinkLabel1.ImeMode = CType(resources.GetObject("LinkLabel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LinkLabel1.LinkArea = CType(resources.GetObject("LinkLabel1.LinkArea"), System.Windows.Forms.LinkArea)
        Me.LinkLabel1.Location = CType(resources.GetObject("LinkLabel1.Location"), System.Drawing.Point)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.RightToLeft = CType(resources.GetObject("LinkLabel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LinkLabel1.Size = CType(resources.GetObject("LinkLabel1.Size"), System.Drawing.Size)
        Me.LinkLabel1.TabIndex = CType(resources.GetObject("LinkLabel1.TabIndex"), Integer)
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = resources.GetString("LinkLabel1.Text")
        Me.LinkLabel1.TextAlign = CType(resources.GetObject("LinkLabel1.TextAlign"), System.Drawing.ContentAlignment)
        Me.LinkLabel1.Visible = CType(resources.GetObject("LinkLabel1.Visible"), Boolean)
        '
        'FsButton5
        '
        Me.FsButton5.AccessibleDescription = resources.GetString("FsButton5.AccessibleDescription")
        Me.FsButton5.AccessibleName = resources.GetString("FsButton5.AccessibleName")
        Me.FsButton5.Anchor = CType(resources.GetObject("FsButton5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.FsButton5.BackgroundImage = CType(resources.GetObject("FsButton5.BackgroundImage"), System.Drawing.Image)
        Me.FsButton5.ButtonTheme = CType(2, fsButton.fsButton.Themes)
        Me.FsButton5.Dock = CType(resources.GetObject("FsButton5.Dock"), System.Windows.Forms.DockStyle)
        Me.FsButton5.Enabled = CType(resources.GetObject("FsButton5.Enabled"), Boolean)
        Me.FsButton5.Font = CType(resources.GetObject("FsButton5.Font"), System.Drawing.Font)
        Me.FsButton5.ForeColor = System.Drawing.Color.ForestGreen
        Me.FsButton5.ImeMode = CType(resources.GetObject("FsButton5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.FsButton5.Location = CType(resources.GetObject("FsButton5.Location"), System.Drawing.Point)
        Me.FsButton5.Name = "FsButton5"
        Me.FsButton5.RightToLeft = CType(resources.GetObject("FsButton5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.FsButton5.Size = CType(resources.GetObject("FsButton5.Size"), System.Drawing.Size)
        Me.FsButton5.TabIndex = CType(resources.GetObject("FsButton5.TabIndex"), Integer)
        Me.FsButton5.Text = resources.GetString("FsButton5.Text")
        Me.FsButton5.ThemeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FsButton5.Visible = CType(resources.GetObject("FsButton5.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'FlatComboBox1
        '
        Me.FlatComboBox1.AccessibleDescription = resources.GetString("FlatComboBox1.AccessibleDescription")
        Me.FlatComboBox1.AccessibleName = resources.GetString("FlatComboBox1.AccessibleName")
        Me.FlatComboBox1.Anchor = CType(resources.GetObject("FlatComboBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.FlatComboBox1.BackgroundImage = CType(resources.GetObject("FlatComboBox1.BackgroundImage"), System.Drawing.Image)
        Me.FlatComboBox1.DisplayMember = "text"
        Me.FlatComboBox1.Dock = CType(resources.GetObject("FlatComboBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.FlatComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FlatComboBox1.Enabled = CType(resources.GetObject("FlatComboBox1.Enabled"), Boolean)
        Me.FlatComboBox1.FlatComboStyle = FlatCombobox.FlatComboBox.styles.XP
        Me.FlatComboBox1.Font = CType(resources.GetObject("FlatComboBox1.Font"), System.Drawing.Font)
        Me.FlatComboBox1.ImeMode = CType(resources.GetObject("FlatComboBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.FlatComboBox1.IntegralHeight = CType(resources.GetObject("FlatComboBox1.IntegralHeight"), Boolean)
        Me.FlatComboBox1.ItemHeight = CType(resources.GetObject("FlatComboBox1.ItemHeight"), Integer)
        Me.FlatComboBox1.Location = CType(resources.GetObject("FlatComboBox1.Location"), System.Drawing.Point)
        Me.FlatComboBox1.MaxDropDownItems = CType(resources.GetObject("FlatComboBox1.MaxDropDownItems"), Integer)
        Me.FlatComboBox1.MaxLength = CType(resources.GetObject("FlatComboBox1.MaxLength"), Integer)
        Me.FlatComboBox1.Name = "FlatComboBox1"
        Me.FlatComboBox1.RightToLeft = CType(resources.GetObject("FlatComboBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.FlatComboBox1.Size = CType(resources.GetObject("FlatComboBox1.Size"), System.Drawing.Size)
        Me.FlatComboBox1.TabIndex = CType(resources.GetObject("FlatComboBox1.TabIndex"), Integer)
        Me.FlatComboBox1.Text = resources.GetString("FlatComboBox1.Text")
        Me.FlatComboBox1.Visible = CType(resources.GetObject("FlatComboBox1.Visible"), Boolean)
        '
        'FsButton2
        '
        Me.FsButton2.AccessibleDescription = resources.GetString("FsButton2.AccessibleDescription")
        Me.FsButton2.AccessibleName = resources.GetString("FsButton2.AccessibleName")
        Me.FsButton2.Anchor = CType(resources.GetObject("FsButton2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.FsButton2.BackgroundImage = CType(resources.GetObject("FsButton2.BackgroundImage"), System.Drawing.Image)
        Me.FsButton2.Dock = CType(resources.GetObject("FsButton2.Dock"), System.Windows.Forms.DockStyle)
        Me.FsButton2.Enabled = CType(resources.GetObject("FsButton2.Enabled"), Boolean)
        Me.FsButton2.Font = CType(resources.GetObject("FsButton2.Font"), System.Drawing.Font)
        Me.FsButton2.ForeColor = System.Drawing.Color.IndianRed
        Me.FsButton2.ImeMode = CType(resources.GetObject("FsButton2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.FsButton2.Location = CType(resources.GetObject("FsButton2.Location"), System.Drawing.Point)
        Me.FsButton2.Name = "FsButton2"
        Me.FsButton2.RightToLeft = CType(resources.GetObject("FsButton2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.FsButton2.Size = CType(resources.GetObject("FsButton2.Size"), System.Drawing.Size)
        Me.FsButton2.TabIndex = CType(resources.GetObject("FsButton2.TabIndex"), Integer)
        Me.FsButton2.Text = resources.GetString("FsButton2.Text")
        Me.FsButton2.Visible = CType(resources.GetObject("FsButton2.Visible"), Boolean)
        '
        'FsButton1
        '
        Me.FsButton1.AccessibleDescription = resources.GetString("FsButton1.AccessibleDescription")
        Me.FsButton1.AccessibleName = resources.GetString("FsButton1.AccessibleName")
        Me.FsButton1.Anchor = CType(resources.GetObject("FsButton1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.FsButton1.BackgroundImage = CType(resources.GetObject("FsButton1.BackgroundImage"), System.Drawing.Image)
        Me.FsButton1.Dock = CType(resources.GetObject("FsButton1.Dock"), System.Windows.Forms.DockStyle)
        Me.FsButton1.Enabled = CType(resources.GetObject("FsButton1.Enabled"), Boolean)
        Me.FsButton1.Font = CType(resources.GetObject("FsButton1.Font"), System.Drawing.Font)
        Me.FsButton1.ForeColor = System.Drawing.Color.ForestGreen
        Me.FsButton1.ImeMode = CType(resources.GetObject("FsButton1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.FsButton1.Location = CType(resources.GetObject("FsButton1.Location"), System.Drawing.Point)
        Me.FsButton1.Name = "FsButton1"
        Me.FsButton1.RightToLeft = CType(resources.GetObject("FsButton1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.FsButton1.Size = CType(resources.GetObject("FsButton1.Size"), System.Drawing.Size)
        Me.FsButton1.TabIndex = CType(resources.GetObject("FsButton1.TabIndex"), Integer)
        Me.FsButton1.Text = resources.GetString("FsButton1.Text")
        Me.FsButton1.Visible = CType(resources.GetObject("FsButton1.Visible"), Boolean)
        '
        'EditEXIFNames
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.dg)
        Me.Controls.Add(Me.Panel2)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "EditEXIFNames"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
