<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rm_Main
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rm_Main))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WwSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WwInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WwBiscToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuyrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridViewCompany = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DataGridViewCompany, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindToolStripMenuItem, Me.SendToolStripMenuItem, Me.WwSetToolStripMenuItem, Me.WwInfoToolStripMenuItem, Me.WwBiscToolStripMenuItem, Me.BuyrToolStripMenuItem, Me.OnlineToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.FindToolStripMenuItem.Text = "查找企业(&F)"
        Me.SendToolStripMenuItem.Text = "旺旺营销(&S)"
        Me.WwSetToolStripMenuItem.Text = "旺旺设置(&W)"
        Me.WwInfoToolStripMenuItem.Text = "营销信息(&I)"
        Me.WwBiscToolStripMenuItem.Text = "基本设置(&B)"
        Me.BuyrToolStripMenuItem.Text = "购买注册(&R)"
        Me.OnlineToolStripMenuItem.Text = "在线客服(&O)"
        '
        'DataGridViewCompany
        '
        Me.DataGridViewCompany.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridViewCompany.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewCompany.Name = "DataGridViewCompany"
        Me.DataGridViewCompany.TabIndex = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.ToolStripStatusLabel1.Text = "0"
        '
        'rm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.DataGridViewCompany)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "rm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iAliPost 企业营销"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DataGridViewCompany, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WwSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WwInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WwBiscToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuyrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewCompany As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
