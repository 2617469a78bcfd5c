<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateNewEXIFlist
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents sb As System.Windows.Forms.StatusBar
    Friend WithEvents FsButton1 As fsButton.fsButton
    Friend WithEvents FsButton2 As fsButton.fsButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FlatComboBox1 As FlatCombobox.FlatComboBox
    Friend WithEvents FlatComboBox2 As FlatCombobox.FlatComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CreateNewEXIFlist))
        Me.Label1 = New System.Windows.Forms.Label
        Me.sb = New System.Windows.Forms.StatusBar
        Me.FsButton1 = New fsButton.fsButton
        Me.FsButton2 = New fsButton.fsButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.FlatComboBox1 = New FlatCombobox.FlatComboBox
        Me.FlatComboBox2 = New FlatCombobox.FlatComboBox
        Me.SuspendLayout()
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
        'FsButton1
        '
        Me.FsButton1.AccessibleDescription = resources.GetString("FsButton1.AccessibleDescription")
        Me.FsButton1.AccessibleName = resources.GetString("FsButton1.AccessibleName")
        Me.FsButton1.Anchor = CType(resources.GetObject("FsButton1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.FsButton1.BackgroundImage = CType(resources.GetObject("FsButton1.BackgroundImage"), System.Drawing.Image)
        Me.FsButton1.Dock = CType(resources.GetObject("FsButton1.Dock"), System.Windows.Forms.DockStyle)
        Me.FsButton1.Enabled = CType(resources.GetObject("FsButton1.Enabled"), Boolean)
        Me.FsButton1.Font = CType(resources.GetObject("FsButton1.Font"), System.Drawing.Font)
        Me.FsButton1.ImeMode = CType(resources.GetObject("FsButton1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.FsButton1.Location = CType(resources.GetObject("FsButton1.Location"), System.Drawing.Point)
        Me.FsButton1.Name = "FsButton1"
        Me.FsButton1.RightToLeft = CType(resources.GetObject("FsButton1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.FsButton1.Size = CType(resources.GetObject("FsButton1.Size"), System.Drawing.Size)
        Me.FsButton1.TabIndex = CType(resources.GetObject("FsButton1.TabIndex"), Integer)
        Me.FsButton1.Text = resources.GetString("FsButton1.Text")
        Me.FsButton1.Visible = CType(resources.GetObject("FsButton1.Visible"), Boolean)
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
        Me.FsButton2.ImeMode = CType(resources.GetObject("FsButton2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.FsButton2.Location = CType(resources.GetObject("FsButton2.Location"), System.Drawing.Point)
        Me.FsButton2.Name = "FsButton2"
        Me.FsButton2.RightToLeft = CType(resources.GetObject("FsButton2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.FsButton2.Size = CType(resources.GetObject("FsButton2.Size"), System.Drawing.Size)
        Me.FsButton2.TabIndex = CType(resources.GetObject("FsButton2.TabIndex"), Integer)
        Me.FsButton2.Text = resources.GetString("FsButton2.Text")
        Me.FsButton2.Visible = CType(resources.GetObject("FsButton2.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'FlatComboBox1
        '
        Me.FlatComboBox1.AccessibleDescription = resources.GetString("FlatComboBox1.AccessibleDescription")
        Me.FlatComboBox1.AccessibleName = resources.GetString("FlatComboBox1.AccessibleName")
        Me.FlatComboBox1.Anchor = CType(resources.GetObject("FlatComboBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.FlatComboBox1.BackgroundImage = CType(resources.GetObject("FlatComboBox1.BackgroundImage"), System.Drawing.Image)
        Me.FlatComboBox1.Dock = CType(resources.GetObject("FlatComboBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.FlatComboBox1.Enabled = CType(resources.GetObject("FlatComboBox1.Enabled"), Boolean)
        Me.FlatComboBox1.FlatComboStyle = FlatCombobox.FlatComboBox.styles.flat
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
        'FlatComboBox2
        '
        Me.FlatComboBox2.AccessibleDescription = resources.GetString("FlatComboBox2.AccessibleDescription")
        Me.FlatComboBox2.AccessibleName = resources.GetString("FlatComboBox2.AccessibleName")
        Me.FlatComboBox2.Anchor = CType(resources.GetObject("FlatComboBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.FlatComboBox2.BackgroundImage = CType(resources.GetObject("FlatComboBox2.BackgroundImage"), System.Drawing.Image)
        Me.FlatComboBox2.Dock = CType(resources.GetObject("FlatComboBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.FlatComboBox2.Enabled = CType(resources.GetObject("FlatComboBox2.Enabled"), Boolean)
        Me.FlatComboBox2.FlatComboStyle = FlatCombobox.FlatComboBox.styles.flat
        Me.FlatComboBox2.Font = CType(resources.GetObject("FlatComboBox2.Font"), System.Drawing.Font)
        Me.FlatComboBox2.ImeMode = CType(resources.GetObject("FlatComboBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.FlatComboBox2.IntegralHeight = CType(resources.GetObject("FlatComboBox2.IntegralHeight"), Boolean)
        Me.FlatComboBox2.ItemHeight = CType(resources.GetObject("FlatComboBox2.ItemHeight"), Integer)
        Me.FlatComboBox2.Location = CType(resources.GetObject("FlatComboBox2.Location"), System.Drawing.Point)
        Me.FlatComboBox2.MaxDropDownItems = CType(resources.GetObject("FlatComboBox2.MaxDropDownItems"), Integer)
        Me.FlatComboBox2.MaxLength = CType(resources.GetObject("FlatComboBox2.MaxLength"), Integer)
        Me.FlatComboBox2.Name = "FlatComboBox2"
        Me.FlatComboBox2.RightToLeft = CType(resources.GetObject("FlatComboBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.FlatComboBox2.Size = CType(resources.GetObject("FlatComboBox2.Size"), System.Drawing.Size)
        Me.FlatComboBox2.TabIndex = CType(resources.GetObject("FlatComboBox2.TabIndex"), Integer)
        Me.FlatComboBox2.Text = resources.GetString("FlatComboBox2.Text")
        Me.FlatComboBox2.Visible = CType(resources.GetObject("FlatComboBox2.Visible"), Boolean)
        '
        'CreateNewEXIFlist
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
        Me.Controls.Add(Me.FlatComboBox2)
        Me.Controls.Add(Me.FlatComboBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.FsButton2)
        Me.Controls.Add(Me.FsButton1)
        Me.Controls.Add(Me.sb)
        Me.Controls.Add(Me.Label1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "CreateNewEXIFlist"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class
