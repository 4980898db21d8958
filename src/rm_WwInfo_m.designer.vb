<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rm_WwInfo_m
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rm_WwInfo_m))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxWwInfoV = New System.Windows.Forms.TextBox
        Me.TextBoxWwInfoIs = New System.Windows.Forms.TextBox
        Me.TextBoxWwInfoIb = New System.Windows.Forms.TextBox
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonAccept = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxWwInfoV)
        Me.GroupBox1.Controls.Add(Me.TextBoxWwInfoIs)
        Me.GroupBox1.Controls.Add(Me.TextBoxWwInfoIb)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(568, 349)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 276)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "新添好友验证信息"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(57, 170)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "普通会员信息"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(57, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "发送信息内容"
        '
        'TextBoxWwInfoV
        '
        Me.TextBoxWwInfoV.AcceptsReturn = True
        Me.TextBoxWwInfoV.Location = New System.Drawing.Point(153, 232)
        Me.TextBoxWwInfoV.Multiline = True
        Me.TextBoxWwInfoV.Name = "TextBoxWwInfoV"
        Me.TextBoxWwInfoV.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxWwInfoV.Size = New System.Drawing.Size(395, 100)
        Me.TextBoxWwInfoV.TabIndex = 2
        '
        'TextBoxWwInfoIs
        '
        Me.TextBoxWwInfoIs.AcceptsReturn = True
        Me.TextBoxWwInfoIs.Location = New System.Drawing.Point(153, 20)
        Me.TextBoxWwInfoIs.Multiline = True
        Me.TextBoxWwInfoIs.Name = "TextBoxWwInfoIs"
        Me.TextBoxWwInfoIs.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxWwInfoIs.Size = New System.Drawing.Size(395, 206)
        Me.TextBoxWwInfoIs.TabIndex = 0
        '
        'TextBoxWwInfoIb
        '
        Me.TextBoxWwInfoIb.AcceptsReturn = True
        Me.TextBoxWwInfoIb.Location = New System.Drawing.Point(153, 126)
        Me.TextBoxWwInfoIb.Multiline = True
        Me.TextBoxWwInfoIb.Name = "TextBoxWwInfoIb"
        Me.TextBoxWwInfoIb.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxWwInfoIb.Size = New System.Drawing.Size(395, 100)
        Me.TextBoxWwInfoIb.TabIndex = 1
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(246, 376)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 9
        Me.ButtonCancel.Text = "取消(&C)"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonAccept
        '
        Me.ButtonAccept.Location = New System.Drawing.Point(165, 376)
        Me.ButtonAccept.Name = "ButtonAccept"
        Me.ButtonAccept.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAccept.TabIndex = 8
        Me.ButtonAccept.Text = "确定(&O)"
        Me.ButtonAccept.UseVisualStyleBackColor = True
        '
        'rm_WwInfo_m
        '
        Me.AcceptButton = Me.ButtonAccept
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(594, 425)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonAccept)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "rm_WwInfo_m"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "营销信息管理"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxWwInfoIs As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxWwInfoV As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxWwInfoIb As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonAccept As System.Windows.Forms.Button
End Class
