<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rm_WwSet_m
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rm_WwSet_m))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBoxNube = New System.Windows.Forms.TextBox
        Me.TextBoxNubs = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CheckBoxWwIs = New System.Windows.Forms.CheckBox
        Me.TextBoxWwInfoId = New System.Windows.Forms.TextBox
        Me.NumericUpDownWwInfo = New System.Windows.Forms.NumericUpDown
        Me.TextBoxWwText = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonAccept = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.NumericUpDownWwhInfo = New System.Windows.Forms.NumericUpDown
        Me.CheckBoxWwhIs = New System.Windows.Forms.CheckBox
        Me.CheckBoxWwhIs_d = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownWwInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWwhInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxWwhIs_d)
        Me.GroupBox1.Controls.Add(Me.CheckBoxWwhIs)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownWwhInfo)
        Me.GroupBox1.Controls.Add(Me.TextBoxNube)
        Me.GroupBox1.Controls.Add(Me.TextBoxNubs)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CheckBoxWwIs)
        Me.GroupBox1.Controls.Add(Me.TextBoxWwInfoId)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownWwInfo)
        Me.GroupBox1.Controls.Add(Me.TextBoxWwText)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(570, 349)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TextBoxNube
        '
        Me.TextBoxNube.Location = New System.Drawing.Point(461, 55)
        Me.TextBoxNube.Name = "TextBoxNube"
        Me.TextBoxNube.Size = New System.Drawing.Size(64, 21)
        Me.TextBoxNube.TabIndex = 13
        Me.TextBoxNube.Visible = False
        '
        'TextBoxNubs
        '
        Me.TextBoxNubs.Location = New System.Drawing.Point(392, 55)
        Me.TextBoxNubs.Name = "TextBoxNubs"
        Me.TextBoxNubs.Size = New System.Drawing.Size(64, 21)
        Me.TextBoxNubs.TabIndex = 12
        Me.TextBoxNubs.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(85, 235)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "设置发送与验证信息:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(73, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "每天发送信息的最大值:"
        '
        'CheckBoxWwIs
        '
        Me.CheckBoxWwIs.AutoSize = True
        Me.CheckBoxWwIs.Checked = True
        Me.CheckBoxWwIs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWwIs.Location = New System.Drawing.Point(210, 280)
        Me.CheckBoxWwIs.Name = "CheckBoxWwIs"
        Me.CheckBoxWwIs.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxWwIs.TabIndex = 4
        Me.CheckBoxWwIs.Text = "正常使用"
        Me.CheckBoxWwIs.UseVisualStyleBackColor = True
        '
        'TextBoxWwInfoId
        '
        Me.TextBoxWwInfoId.Location = New System.Drawing.Point(210, 231)
        Me.TextBoxWwInfoId.Name = "TextBoxWwInfoId"
        Me.TextBoxWwInfoId.Size = New System.Drawing.Size(173, 21)
        Me.TextBoxWwInfoId.TabIndex = 3
        '
        'NumericUpDownWwInfo
        '
        Me.NumericUpDownWwInfo.Location = New System.Drawing.Point(210, 104)
        Me.NumericUpDownWwInfo.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericUpDownWwInfo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownWwInfo.Name = "NumericUpDownWwInfo"
        Me.NumericUpDownWwInfo.Size = New System.Drawing.Size(173, 21)
        Me.NumericUpDownWwInfo.TabIndex = 2
        Me.NumericUpDownWwInfo.Value = New Decimal(New Integer() {1024, 0, 0, 0})
        '
        'TextBoxWwText
        '
        Me.TextBoxWwText.Location = New System.Drawing.Point(210, 55)
        Me.TextBoxWwText.Name = "TextBoxWwText"
        Me.TextBoxWwText.Size = New System.Drawing.Size(173, 21)
        Me.TextBoxWwText.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(133, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "旺旺登录名:"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(303, 372)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 11
        Me.ButtonCancel.Text = "取消(&C)"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonAccept
        '
        Me.ButtonAccept.Location = New System.Drawing.Point(222, 372)
        Me.ButtonAccept.Name = "ButtonAccept"
        Me.ButtonAccept.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAccept.TabIndex = 10
        Me.ButtonAccept.Text = "确定(&O)"
        Me.ButtonAccept.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 12)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "每天加为好友的最大值:"
        '
        'NumericUpDownWwhInfo
        '
        Me.NumericUpDownWwhInfo.Location = New System.Drawing.Point(210, 157)
        Me.NumericUpDownWwhInfo.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NumericUpDownWwhInfo.Name = "NumericUpDownWwhInfo"
        Me.NumericUpDownWwhInfo.Size = New System.Drawing.Size(173, 21)
        Me.NumericUpDownWwhInfo.TabIndex = 14
        Me.NumericUpDownWwhInfo.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'CheckBoxWwhIs
        '
        Me.CheckBoxWwhIs.AutoSize = True
        Me.CheckBoxWwhIs.Checked = True
        Me.CheckBoxWwhIs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWwhIs.Location = New System.Drawing.Point(210, 184)
        Me.CheckBoxWwhIs.Name = "CheckBoxWwhIs"
        Me.CheckBoxWwhIs.Size = New System.Drawing.Size(72, 16)
        Me.CheckBoxWwhIs.TabIndex = 16
        Me.CheckBoxWwhIs.Text = "加为好友"
        Me.CheckBoxWwhIs.UseVisualStyleBackColor = True
        '
        'CheckBoxWwhIs_d
        '
        Me.CheckBoxWwhIs_d.AutoSize = True
        Me.CheckBoxWwhIs_d.Checked = True
        Me.CheckBoxWwhIs_d.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxWwhIs_d.Location = New System.Drawing.Point(291, 184)
        Me.CheckBoxWwhIs_d.Name = "CheckBoxWwhIs_d"
        Me.CheckBoxWwhIs_d.Size = New System.Drawing.Size(132, 16)
        Me.CheckBoxWwhIs_d.TabIndex = 17
        Me.CheckBoxWwhIs_d.Text = "添加时立即删除好友"
        Me.CheckBoxWwhIs_d.UseVisualStyleBackColor = True
        '
        'rm_WwSet_m
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 425)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonAccept)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "rm_WwSet_m"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "旺旺帐户信息管理"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDownWwInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWwhInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxWwText As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownWwInfo As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxWwIs As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxWwInfoId As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonAccept As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNube As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNubs As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownWwhInfo As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxWwhIs_d As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWwhIs As System.Windows.Forms.CheckBox
End Class
