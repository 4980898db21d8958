<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rm_wwsend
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rm_wwsend))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.startToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.stopToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonClose = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelAllCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mToolStripStatusLabelAllCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mToolStripStatusCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DataGridViewWw = New System.Windows.Forms.DataGridView()
        Me.sTimer = New System.Windows.Forms.Timer(Me.components)
        Me.iTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TimerWwAuto = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DataGridViewWw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.startToolStripButton, Me.stopToolStripButton, Me.ToolStripButtonClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(252, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'startToolStripButton
        '
        Me.startToolStripButton.Image = My.Resources.Resources.FormRunHS
        Me.startToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.startToolStripButton.Name = "startToolStripButton"
        Me.startToolStripButton.Size = New System.Drawing.Size(67, 22)
        Me.startToolStripButton.Text = "发送(&S)"
        '
        'stopToolStripButton
        '
        Me.stopToolStripButton.Enabled = False
        Me.stopToolStripButton.Image = My.Resources.Resources.StopHS
        Me.stopToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stopToolStripButton.Name = "stopToolStripButton"
        Me.stopToolStripButton.Size = New System.Drawing.Size(67, 22)
        Me.stopToolStripButton.Text = "停止(&B)"
        '
        'ToolStripButtonClose
        '
        Me.ToolStripButtonClose.Image = My.Resources.Resources.FillRightHS
        Me.ToolStripButtonClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonClose.Name = "ToolStripButtonClose"
        Me.ToolStripButtonClose.Size = New System.Drawing.Size(67, 22)
        Me.ToolStripButtonClose.Text = "退出(&X)"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelAllCount, Me.ToolStripStatusCount, Me.mToolStripStatusLabelAllCount, Me.mToolStripStatusCount, Me.ToolStripStatusLabelUserName})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 401)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(252, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelAllCount
        '
        Me.ToolStripStatusLabelAllCount.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabelAllCount.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabelAllCount.Name = "ToolStripStatusLabelAllCount"
        Me.ToolStripStatusLabelAllCount.Size = New System.Drawing.Size(15, 17)
        Me.ToolStripStatusLabelAllCount.Text = "0"
        '
        'ToolStripStatusCount
        '
        Me.ToolStripStatusCount.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusCount.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusCount.Name = "ToolStripStatusCount"
        Me.ToolStripStatusCount.Size = New System.Drawing.Size(15, 17)
        Me.ToolStripStatusCount.Text = "0"
        '
        'mToolStripStatusLabelAllCount
        '
        Me.mToolStripStatusLabelAllCount.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.mToolStripStatusLabelAllCount.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.mToolStripStatusLabelAllCount.Name = "mToolStripStatusLabelAllCount"
        Me.mToolStripStatusLabelAllCount.Size = New System.Drawing.Size(15, 17)
        Me.mToolStripStatusLabelAllCount.Text = "0"
        '
        'mToolStripStatusCount
        '
        Me.mToolStripStatusCount.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.mToolStripStatusCount.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.mToolStripStatusCount.Name = "mToolStripStatusCount"
        Me.mToolStripStatusCount.Size = New System.Drawing.Size(15, 17)
        Me.mToolStripStatusCount.Text = "0"
        '
        'ToolStripStatusLabelUserName
        '
        Me.ToolStripStatusLabelUserName.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabelUserName.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.ToolStripStatusLabelUserName.Name = "ToolStripStatusLabelUserName"
        Me.ToolStripStatusLabelUserName.Size = New System.Drawing.Size(177, 17)
        Me.ToolStripStatusLabelUserName.Spring = True
        '
        'DataGridViewWw
        '
        Me.DataGridViewWw.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewWw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewWw.Location = New System.Drawing.Point(0, 25)
        Me.DataGridViewWw.Name = "DataGridViewWw"
        Me.DataGridViewWw.RowTemplate.Height = 23
        Me.DataGridViewWw.Size = New System.Drawing.Size(252, 376)
        Me.DataGridViewWw.TabIndex = 2
        '
        'TimerWwAuto
        '
        Me.TimerWwAuto.Enabled = True
        Me.TimerWwAuto.Interval = 60000
        '
        'rm_wwsend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(252, 423)
        Me.Controls.Add(Me.DataGridViewWw)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "rm_wwsend"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "旺旺营销"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DataGridViewWw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents DataGridViewWw As System.Windows.Forms.DataGridView
    Friend WithEvents startToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents stopToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents sTimer As System.Windows.Forms.Timer
    Friend WithEvents iTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabelAllCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelUserName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mToolStripStatusLabelAllCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mToolStripStatusCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButtonClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents TimerWwAuto As System.Windows.Forms.Timer
End Class
