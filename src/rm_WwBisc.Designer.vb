<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rm_WwBisc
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rm_WwBisc))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.WwLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.WwPathTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxQianming = New System.Windows.Forms.TextBox()
        Me.CheckBoxQianming = New System.Windows.Forms.CheckBox()
        Me.ComboBoxWenhou = New System.Windows.Forms.ComboBox()
        Me.CheckBoxGuanji = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWenhou = New System.Windows.Forms.CheckBox()
        Me.AutoTimePanel = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.mComboBox = New System.Windows.Forms.ComboBox()
        Me.hComboBox = New System.Windows.Forms.ComboBox()
        Me.AutoTimeCheckBox = New System.Windows.Forms.CheckBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ButtonAccept = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxWebInformation = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AutoTimePanel.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.WwLinkLabel)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dNumericUpDown)
        Me.GroupBox1.Controls.Add(Me.WwPathTextBox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.tNumericUpDown)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(505, 117)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "基本设置"
        '
        'WwLinkLabel
        '
        Me.WwLinkLabel.AutoSize = True
        Me.WwLinkLabel.Location = New System.Drawing.Point(374, 82)
        Me.WwLinkLabel.Name = "WwLinkLabel"
        Me.WwLinkLabel.Size = New System.Drawing.Size(77, 12)
        Me.WwLinkLabel.TabIndex = 8
        Me.WwLinkLabel.TabStop = True
        Me.WwLinkLabel.Text = "阿里旺旺网站"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(212, 55)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "天"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(212, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "秒/发送两条信息的间隔"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "禁止二次发送时间："
        '
        'dNumericUpDown
        '
        Me.dNumericUpDown.Location = New System.Drawing.Point(153, 51)
        Me.dNumericUpDown.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.dNumericUpDown.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.dNumericUpDown.Name = "dNumericUpDown"
        Me.dNumericUpDown.Size = New System.Drawing.Size(58, 21)
        Me.dNumericUpDown.TabIndex = 3
        Me.dNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'WwPathTextBox
        '
        Me.WwPathTextBox.Location = New System.Drawing.Point(153, 78)
        Me.WwPathTextBox.Name = "WwPathTextBox"
        Me.WwPathTextBox.Size = New System.Drawing.Size(219, 21)
        Me.WwPathTextBox.TabIndex = 2
        Me.WwPathTextBox.Text = "C:\Program Files\AliWangWang"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "阿里旺旺安装目录："
        '
        'tNumericUpDown
        '
        Me.tNumericUpDown.Location = New System.Drawing.Point(153, 24)
        Me.tNumericUpDown.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.tNumericUpDown.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.tNumericUpDown.Name = "tNumericUpDown"
        Me.tNumericUpDown.Size = New System.Drawing.Size(58, 21)
        Me.tNumericUpDown.TabIndex = 1
        Me.tNumericUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "设置信息发送速度："
        '
        'TextBoxQianming
        '
        Me.TextBoxQianming.AcceptsReturn = True
        Me.TextBoxQianming.Location = New System.Drawing.Point(73, 106)
        Me.TextBoxQianming.Multiline = True
        Me.TextBoxQianming.Name = "TextBoxQianming"
        Me.TextBoxQianming.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxQianming.Size = New System.Drawing.Size(341, 77)
        Me.TextBoxQianming.TabIndex = 16
        '
        'CheckBoxQianming
        '
        Me.CheckBoxQianming.AutoSize = True
        Me.CheckBoxQianming.Checked = True
        Me.CheckBoxQianming.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxQianming.Location = New System.Drawing.Point(73, 84)
        Me.CheckBoxQianming.Name = "CheckBoxQianming"
        Me.CheckBoxQianming.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxQianming.TabIndex = 15
        Me.CheckBoxQianming.Text = "是否发送签名信息"
        Me.CheckBoxQianming.UseVisualStyleBackColor = True
        '
        'ComboBoxWenhou
        '
        Me.ComboBoxWenhou.FormattingEnabled = True
        Me.ComboBoxWenhou.Items.AddRange(New Object() {"尊敬的", "亲爱的"})
        Me.ComboBoxWenhou.Location = New System.Drawing.Point(264, 42)
        Me.ComboBoxWenhou.Name = "ComboBoxWenhou"
        Me.ComboBoxWenhou.Size = New System.Drawing.Size(150, 20)
        Me.ComboBoxWenhou.TabIndex = 13
        '
        'CheckBoxGuanji
        '
        Me.CheckBoxGuanji.AutoSize = True
        Me.CheckBoxGuanji.Checked = True
        Me.CheckBoxGuanji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxGuanji.Location = New System.Drawing.Point(264, 84)
        Me.CheckBoxGuanji.Name = "CheckBoxGuanji"
        Me.CheckBoxGuanji.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxGuanji.TabIndex = 12
        Me.CheckBoxGuanji.Text = "发送完成是否关机"
        Me.CheckBoxGuanji.UseVisualStyleBackColor = True
        '
        'CheckBoxWenhou
        '
        Me.CheckBoxWenhou.AutoSize = True
        Me.CheckBoxWenhou.Checked = True
        Me.CheckBoxWenhou.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWenhou.Location = New System.Drawing.Point(264, 20)
        Me.CheckBoxWenhou.Name = "CheckBoxWenhou"
        Me.CheckBoxWenhou.Size = New System.Drawing.Size(120, 16)
        Me.CheckBoxWenhou.TabIndex = 11
        Me.CheckBoxWenhou.Text = "是否发送问候短语"
        Me.CheckBoxWenhou.UseVisualStyleBackColor = True
        '
        'AutoTimePanel
        '
        Me.AutoTimePanel.Controls.Add(Me.Label8)
        Me.AutoTimePanel.Controls.Add(Me.Label7)
        Me.AutoTimePanel.Controls.Add(Me.mComboBox)
        Me.AutoTimePanel.Controls.Add(Me.hComboBox)
        Me.AutoTimePanel.Location = New System.Drawing.Point(73, 42)
        Me.AutoTimePanel.Name = "AutoTimePanel"
        Me.AutoTimePanel.Size = New System.Drawing.Size(150, 22)
        Me.AutoTimePanel.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(123, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "分"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(46, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "时"
        '
        'mComboBox
        '
        Me.mComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mComboBox.FormattingEnabled = True
        Me.mComboBox.Location = New System.Drawing.Point(76, 0)
        Me.mComboBox.Name = "mComboBox"
        Me.mComboBox.Size = New System.Drawing.Size(45, 20)
        Me.mComboBox.TabIndex = 1
        '
        'hComboBox
        '
        Me.hComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hComboBox.FormattingEnabled = True
        Me.hComboBox.Location = New System.Drawing.Point(0, 0)
        Me.hComboBox.Name = "hComboBox"
        Me.hComboBox.Size = New System.Drawing.Size(45, 20)
        Me.hComboBox.TabIndex = 0
        '
        'AutoTimeCheckBox
        '
        Me.AutoTimeCheckBox.AutoSize = True
        Me.AutoTimeCheckBox.Checked = True
        Me.AutoTimeCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoTimeCheckBox.Location = New System.Drawing.Point(73, 20)
        Me.AutoTimeCheckBox.Name = "AutoTimeCheckBox"
        Me.AutoTimeCheckBox.Size = New System.Drawing.Size(120, 16)
        Me.AutoTimeCheckBox.TabIndex = 4
        Me.AutoTimeCheckBox.Text = "是否定时自动发送"
        Me.AutoTimeCheckBox.UseVisualStyleBackColor = True
        '
        'ButtonAccept
        '
        Me.ButtonAccept.Location = New System.Drawing.Point(165, 446)
        Me.ButtonAccept.Name = "ButtonAccept"
        Me.ButtonAccept.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAccept.TabIndex = 6
        Me.ButtonAccept.Text = "确定(&O)"
        Me.ButtonAccept.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(246, 446)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 7
        Me.ButtonCancel.Text = "取消(&C)"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBoxWenhou)
        Me.GroupBox2.Controls.Add(Me.TextBoxQianming)
        Me.GroupBox2.Controls.Add(Me.CheckBoxQianming)
        Me.GroupBox2.Controls.Add(Me.AutoTimeCheckBox)
        Me.GroupBox2.Controls.Add(Me.CheckBoxGuanji)
        Me.GroupBox2.Controls.Add(Me.AutoTimePanel)
        Me.GroupBox2.Controls.Add(Me.ComboBoxWenhou)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 135)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(505, 199)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "自动处理"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.TextBoxWebInformation)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 340)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(505, 100)
        Me.GroupBox3.TabIndex = 18
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "网页营销"
        '
        'TextBoxWebInformation
        '
        Me.TextBoxWebInformation.AcceptsReturn = True
        Me.TextBoxWebInformation.Location = New System.Drawing.Point(73, 20)
        Me.TextBoxWebInformation.Multiline = True
        Me.TextBoxWebInformation.Name = "TextBoxWebInformation"
        Me.TextBoxWebInformation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxWebInformation.Size = New System.Drawing.Size(341, 63)
        Me.TextBoxWebInformation.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "内容："
        '
        'rm_WwBisc
        '
        Me.AcceptButton = Me.ButtonAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(529, 488)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonAccept)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "rm_WwBisc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "旺旺营销基本设置"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AutoTimePanel.ResumeLayout(False)
        Me.AutoTimePanel.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WwPathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents dNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AutoTimeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents hComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonAccept As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents WwLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBoxGuanji As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWenhou As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxQianming As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxQianming As System.Windows.Forms.CheckBox
    Friend WithEvents AutoTimePanel As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxWenhou As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxWebInformation As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
