<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class EXIFmoznosti
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EXIFmoznosti))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.ExifCheckedDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ExifNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExifTagDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExifValueDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExifCustomNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ExifdataBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Dbfoto = New PhotoMerge.dbfoto
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GlassButton3 = New Glass.GlassButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GlassButton1 = New Glass.GlassButton
        Me.GlassButton2 = New Glass.GlassButton
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExifdataBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dbfoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.dgv)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'dgv
        '
        resources.ApplyResources(Me.dgv, "dgv")
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gainsboro
        Me.dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.AutoGenerateColumns = False
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Sunken
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ExifCheckedDataGridViewCheckBoxColumn, Me.ExifNameDataGridViewTextBoxColumn, Me.ExifTagDataGridViewTextBoxColumn, Me.ExifValueDataGridViewTextBoxColumn, Me.ExifCustomNameDataGridViewTextBoxColumn})
        Me.dgv.DataSource = Me.ExifdataBindingSource
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgv.Name = "dgv"
        Me.ToolTip1.SetToolTip(Me.dgv, resources.GetString("dgv.ToolTip"))
        '
        'ExifCheckedDataGridViewCheckBoxColumn
        '
        Me.ExifCheckedDataGridViewCheckBoxColumn.DataPropertyName = "ExifChecked"
        Me.ExifCheckedDataGridViewCheckBoxColumn.FillWeight = 25.38071!
        resources.ApplyResources(Me.ExifCheckedDataGridViewCheckBoxColumn, "ExifCheckedDataGridViewCheckBoxColumn")
        Me.ExifCheckedDataGridViewCheckBoxColumn.Name = "ExifCheckedDataGridViewCheckBoxColumn"
        '
        'ExifNameDataGridViewTextBoxColumn
        '
        Me.ExifNameDataGridViewTextBoxColumn.DataPropertyName = "ExifName"
        Me.ExifNameDataGridViewTextBoxColumn.FillWeight = 118.6548!
        resources.ApplyResources(Me.ExifNameDataGridViewTextBoxColumn, "ExifNameDataGridViewTextBoxColumn")
        Me.ExifNameDataGridViewTextBoxColumn.Name = "ExifNameDataGridViewTextBoxColumn"
        Me.ExifNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ExifTagDataGridViewTextBoxColumn
        '
        Me.ExifTagDataGridViewTextBoxColumn.DataPropertyName = "ExifTag"
        Me.ExifTagDataGridViewTextBoxColumn.FillWeight = 118.6548!
        resources.ApplyResources(Me.ExifTagDataGridViewTextBoxColumn, "ExifTagDataGridViewTextBoxColumn")
        Me.ExifTagDataGridViewTextBoxColumn.Name = "ExifTagDataGridViewTextBoxColumn"
        Me.ExifTagDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ExifValueDataGridViewTextBoxColumn
        '
        Me.ExifValueDataGridViewTextBoxColumn.DataPropertyName = "ExifValue"
        Me.ExifValueDataGridViewTextBoxColumn.FillWeight = 118.6548!
        resources.ApplyResources(Me.ExifValueDataGridViewTextBoxColumn, "ExifValueDataGridViewTextBoxColumn")
        Me.ExifValueDataGridViewTextBoxColumn.Name = "ExifValueDataGridViewTextBoxColumn"
        Me.ExifValueDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ExifCustomNameDataGridViewTextBoxColumn
        '
        Me.ExifCustomNameDataGridViewTextBoxColumn.DataPropertyName = "ExifCustomName"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Honeydew
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Green
        Me.ExifCustomNameDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.ExifCustomNameDataGridViewTextBoxColumn.FillWeight = 118.6548!
        resources.ApplyResources(Me.ExifCustomNameDataGridViewTextBoxColumn, "ExifCustomNameDataGridViewTextBoxColumn")
        Me.ExifCustomNameDataGridViewTextBoxColumn.Name = "ExifCustomNameDataGridViewTextBoxColumn"
        '
        'ExifdataBindingSource
        '
        Me.ExifdataBindingSource.DataMember = "exifdata"
        Me.ExifdataBindingSource.DataSource = Me.Dbfoto
        '
        'Dbfoto
        '
        Me.Dbfoto.DataSetName = "dbfoto"
        Me.Dbfoto.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.CheckBox2)
        Me.Panel1.Controls.Add(Me.GlassButton3)
        Me.Panel1.Controls.Add(Me.CheckBox1)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Name = "Panel1"
        Me.ToolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Name = "CheckBox2"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, resources.GetString("CheckBox2.ToolTip"))
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GlassButton3
        '
        resources.ApplyResources(Me.GlassButton3, "GlassButton3")
        Me.GlassButton3.BackColor = System.Drawing.Color.Gold
        Me.GlassButton3.ForeColor = System.Drawing.Color.Black
        Me.GlassButton3.Name = "GlassButton3"
        Me.ToolTip1.SetToolTip(Me.GlassButton3, resources.GetString("GlassButton3.ToolTip"))
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, resources.GetString("CheckBox1.ToolTip"))
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.TextBox1, resources.GetString("TextBox1.ToolTip"))
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.RadioButton5)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        '
        'RadioButton5
        '
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Tag = "d.M.yyyy H:m:s"
        Me.ToolTip1.SetToolTip(Me.RadioButton5, resources.GetString("RadioButton5.ToolTip"))
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Name = "TextBox2"
        Me.ToolTip1.SetToolTip(Me.TextBox2, resources.GetString("TextBox2.ToolTip"))
        '
        'RadioButton4
        '
        resources.ApplyResources(Me.RadioButton4, "RadioButton4")
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.TabStop = True
        Me.ToolTip1.SetToolTip(Me.RadioButton4, resources.GetString("RadioButton4.ToolTip"))
        '
        'RadioButton3
        '
        resources.ApplyResources(Me.RadioButton3, "RadioButton3")
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Tag = "HH:mm:ss"
        Me.ToolTip1.SetToolTip(Me.RadioButton3, resources.GetString("RadioButton3.ToolTip"))
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Tag = "d.M.yyyy"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, resources.GetString("RadioButton2.ToolTip"))
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Tag = "d.M.yyyy HH:mm:ss"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, resources.GetString("RadioButton1.ToolTip"))
        '
        'OpenFileDialog1
        '
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'GlassButton1
        '
        resources.ApplyResources(Me.GlassButton1, "GlassButton1")
        Me.GlassButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.GlassButton1.Name = "GlassButton1"
        Me.ToolTip1.SetToolTip(Me.GlassButton1, resources.GetString("GlassButton1.ToolTip"))
        '
        'GlassButton2
        '
        resources.ApplyResources(Me.GlassButton2, "GlassButton2")
        Me.GlassButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.GlassButton2.Name = "GlassButton2"
        Me.ToolTip1.SetToolTip(Me.GlassButton2, resources.GetString("GlassButton2.ToolTip"))
        '
        'EXIFmoznosti
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GlassButton2)
        Me.Controls.Add(Me.GlassButton1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "EXIFmoznosti"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExifdataBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dbfoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents ExifdataBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Dbfoto As PhotoMerge.dbfoto
    Friend WithEvents GlassButton1 As Glass.GlassButton
    Friend WithEvents GlassButton2 As Glass.GlassButton
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ExifCheckedDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ExifNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExifTagDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExifValueDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ExifCustomNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents GlassButton3 As Glass.GlassButton
End Class
