<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class starter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents FlatComboBox1 As FlatCombobox.FlatComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents FsButton1 As fsButton.fsButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(starter))
        Me.FlatComboBox1 = New FlatCombobox.FlatComboBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.FsButton1 = New fsButton.fsButton
        Me.SuspendLayout()
        '
        'FlatComboBox1
        '
        Me.FlatComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlatComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FlatComboBox1.FlatComboStyle = FlatCombobox.FlatComboBox.styles.Spark
        Me.FlatComboBox1.Items.AddRange(New Object() {"en", "cs"})
        Me.FlatComboBox1.Location = New System.Drawing.Point(48, 24)
        Me.FlatComboBox1.Name = "FlatComboBox1"
        Me.FlatComboBox1.Size = New System.Drawing.Size(208, 21)
        Me.FlatComboBox1.TabIndex = 0
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.Location = New System.Drawing.Point(8, 106)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(288, 24)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Příště nezobrazovat"
        '
        'FsButton1
        '
        Me.FsButton1.ButtonTheme = fsButton.fsButton.Themes.CSSPacked
        Me.FsButton1.Location = New System.Drawing.Point(72, 56)
        Me.FsButton1.Name = "FsButton1"
        Me.FsButton1.Size = New System.Drawing.Size(152, 40)
        Me.FsButton1.TabIndex = 2
        Me.FsButton1.Text = "OK"
        Me.FsButton1.ThemeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'starter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(306, 135)
        Me.Controls.Add(Me.FsButton1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.FlatComboBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "starter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PhotoMerge - language"
        Me.ResumeLayout(False)

    End Sub

End Class
