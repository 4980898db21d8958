<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rm_Find
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rm_Find))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripTextBoxWord = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBoxCheck = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBoxTrust = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBoxManPattern = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBoxSex = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonView = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ExportCurrentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceMainToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearCurrentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton()
        Me.DataGridViewCompany = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFileDialogBackup = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialogBackup = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridViewCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripTextBoxWord, Me.ToolStripSeparator1, Me.ToolStripComboBoxCheck, Me.ToolStripComboBoxTrust, Me.ToolStripComboBoxManPattern, Me.ToolStripComboBoxSex, Me.ToolStripSeparator2, Me.ToolStripButtonView, Me.ToolStripButton1, Me.ToolStripButtonPrint})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripTextBoxWord
        '
        Me.ToolStripTextBoxWord.Name = "ToolStripTextBoxWord"
        Me.ToolStripTextBoxWord.Size = New System.Drawing.Size(100, 25)
        Me.ToolStripTextBoxWord.Text = "关键字"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripComboBoxCheck
        '
        Me.ToolStripComboBoxCheck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBoxCheck.Items.AddRange(New Object() {"是否核实", "已核实", "未核实"})
        Me.ToolStripComboBoxCheck.Name = "ToolStripComboBoxCheck"
        Me.ToolStripComboBoxCheck.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripComboBoxTrust
        '
        Me.ToolStripComboBoxTrust.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBoxTrust.Items.AddRange(New Object() {"会员类型", "企业会员", "个人会员", "普通会员"})
        Me.ToolStripComboBoxTrust.Name = "ToolStripComboBoxTrust"
        Me.ToolStripComboBoxTrust.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripComboBoxManPattern
        '
        Me.ToolStripComboBoxManPattern.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBoxManPattern.Items.AddRange(New Object() {"经营模式", "生产加工", "经销批发", "招商代理", "商业服务"})
        Me.ToolStripComboBoxManPattern.Name = "ToolStripComboBoxManPattern"
        Me.ToolStripComboBoxManPattern.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripComboBoxSex
        '
        Me.ToolStripComboBoxSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBoxSex.Items.AddRange(New Object() {"称谓", "先生", "女士"})
        Me.ToolStripComboBoxSex.Name = "ToolStripComboBoxSex"
        Me.ToolStripComboBoxSex.Size = New System.Drawing.Size(75, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonView
        '
        Me.ToolStripButtonView.Image = My.Resources.Resources.TextboxHS
        Me.ToolStripButtonView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonView.Name = "ToolStripButtonView"
        Me.ToolStripButtonView.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButtonView.Text = "查看(&V)"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportCurrentToolStripMenuItem, Me.ExportSelectedToolStripMenuItem, Me.ReplaceMainToolStripMenuItem, Me.ToolStripMenuItem2, Me.ClearCurrentToolStripMenuItem, Me.ClearSelectedToolStripMenuItem, Me.ToolStripMenuItem1, Me.BackupToolStripMenuItem, Me.RestoreToolStripMenuItem})
        Me.ToolStripButton1.Image = My.Resources.Resources.ImportXMLHS
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(79, 22)
        Me.ToolStripButton1.Text = "数据(&D)"
        '
        'ExportCurrentToolStripMenuItem
        '
        Me.ExportCurrentToolStripMenuItem.Name = "ExportCurrentToolStripMenuItem"
        Me.ExportCurrentToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportCurrentToolStripMenuItem.Text = "导出当前记录"
        '
        'ExportSelectedToolStripMenuItem
        '
        Me.ExportSelectedToolStripMenuItem.Name = "ExportSelectedToolStripMenuItem"
        Me.ExportSelectedToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportSelectedToolStripMenuItem.Text = "导出选择记录"
        '
        'ReplaceMainToolStripMenuItem
        '
        Me.ReplaceMainToolStripMenuItem.Name = "ReplaceMainToolStripMenuItem"
        Me.ReplaceMainToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ReplaceMainToolStripMenuItem.Text = "替换到主界面"
        Me.ReplaceMainToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'ClearCurrentToolStripMenuItem
        '
        Me.ClearCurrentToolStripMenuItem.Name = "ClearCurrentToolStripMenuItem"
        Me.ClearCurrentToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ClearCurrentToolStripMenuItem.Text = "清除当前记录"
        '
        'ClearSelectedToolStripMenuItem
        '
        Me.ClearSelectedToolStripMenuItem.Name = "ClearSelectedToolStripMenuItem"
        Me.ClearSelectedToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ClearSelectedToolStripMenuItem.Text = "清除选择记录"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.BackupToolStripMenuItem.Text = "备份当前记录"
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.RestoreToolStripMenuItem.Text = "还原备份文件"
        '
        'ToolStripButtonPrint
        '
        Me.ToolStripButtonPrint.Image = My.Resources.Resources.PrintHS
        Me.ToolStripButtonPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        Me.ToolStripButtonPrint.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButtonPrint.Text = "打印(&P)"
        '
        'DataGridViewCompany
        '
        Me.DataGridViewCompany.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewCompany.Location = New System.Drawing.Point(0, 25)
        Me.DataGridViewCompany.Name = "DataGridViewCompany"
        Me.DataGridViewCompany.RowTemplate.Height = 23
        Me.DataGridViewCompany.Size = New System.Drawing.Size(1016, 694)
        Me.DataGridViewCompany.TabIndex = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 719)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(4, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(4, 17)
        '
        'rm_Find
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 741)
        Me.Controls.Add(Me.DataGridViewCompany)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "rm_Find"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "查找"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridViewCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DataGridViewCompany As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripTextBoxWord As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripButtonView As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripComboBoxCheck As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripComboBoxTrust As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBoxManPattern As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBoxSex As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ExportCurrentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearCurrentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReplaceMainToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveFileDialogBackup As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialogBackup As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
End Class
