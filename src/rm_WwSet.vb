Imports System.Data.OleDb
Imports System.Text
''' <summary>
''' Loads every tbWangwang row through the shared mls helper into the grid and shows the row count
''' and two column sums in the status bar. Add and Edit open the same modal dialog, rm_WwSet_m, and
''' pass the mode and selected WwId through MolAliPost's shared fields. The grid is rebound only
''' when that dialog leaves isAccept True. Delete issues one DELETE per selected row and then
''' rebinds once. Selection changes enable or disable the buttons, and a hidden context item writes
''' a per-account copy of an HTML template before opening rm_Wwreg.
''' </summary>
Public Class rm_WwSet
    Dim mls As New mlsAliPost
    '窗体载入加载数据集
    Private Sub rm_WwSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call DataGridViewWangwangBind()
        ' An empty table raises no SelectionChanged, so the buttons are set from the selection once.
        Call DataGridViewWangwang_SelectionChanged(sender, e)
    End Sub

    '填充DataGridViewWangwang 
    Private Sub DataGridViewWangwangBind()
        ' Columns are cleared so each rebind starts fresh. The code below addresses columns 0 to 8
        ' by position in SELECT order, so reordering the query means updating every index.
        Me.DataGridViewWangwang.Columns.Clear()
        Dim sSQL As String = "SELECT tbWangwang.WwId, tbWangwang.WwText, tbWangwang.WwInfo, tbWangwang.WwInfos, " & _
                        "tbWangwang.WwhInfo, tbWangwang.WwhInfos, tbWangwang.WwhIs, tbWangwang.WwhIs_d, tbWangwang.WwIs FROM tbWangwang " & _
                        "ORDER BY tbWangwang.WwId"
        mls.DataGridViewBind(sSQL, DataGridViewWangwang)
        ' Header text, widths and status totals are set only when the grid is visible after
        ' binding.
        If DataGridViewWangwang.Visible Then
            Me.DataGridViewWangwang.Columns(0).HeaderText = "序号"
            Me.DataGridViewWangwang.Columns(1).HeaderText = "登录旺旺"
            Me.DataGridViewWangwang.Columns(2).HeaderText = "发布数"
            Me.DataGridViewWangwang.Columns(3).HeaderText = "已发数"
            Me.DataGridViewWangwang.Columns(4).HeaderText = "加好友"
            Me.DataGridViewWangwang.Columns(5).HeaderText = "已加数"
            Me.DataGridViewWangwang.Columns(6).HeaderText = "加好友"
            Me.DataGridViewWangwang.Columns(7).HeaderText = "删好友"
            Me.DataGridViewWangwang.Columns(8).HeaderText = "状态"
            Me.DataGridViewWangwang.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewWangwang.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewWangwang.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewWangwang.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewWangwang.Columns(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewWangwang.Columns(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewWangwang.Columns(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewWangwang.Columns(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewWangwang.Columns(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' Fill weights are relative: they total 165, so column 1 gets 30/165, about 18% of the
            ' width, and column 0 gets about 6%.
            Me.DataGridViewWangwang.Columns(0).FillWeight = 10
            Me.DataGridViewWangwang.Columns(1).FillWeight = 30
            Me.DataGridViewWangwang.Columns(2).FillWeight = 20
            Me.DataGridViewWangwang.Columns(3).FillWeight = 20
            Me.DataGridViewWangwang.Columns(4).FillWeight = 20
            Me.DataGridViewWangwang.Columns(5).FillWeight = 20
            Me.DataGridViewWangwang.Columns(6).FillWeight = 15
            Me.DataGridViewWangwang.Columns(7).FillWeight = 15
            Me.DataGridViewWangwang.Columns(8).FillWeight = 15
            Dim TempDs As DataSet
            ' The aggregate query returns a single row: row count, then the sum of WwInfo, then
            ' the sum of WwInfos, which map to labels 1 to 3.
            TempDs = mls.LocalDataSet("SELECT Count(*) AS Count1, Sum([WwInfo]) AS WwInfo2, Sum([WwInfos]) AS WwInfos3 FROM tbWangwang", "tbWangwang")
            ToolStripStatusLabel1.Text = CStr(TempDs.Tables("tbWangwang").Rows(0)(0))
            ToolStripStatusLabel2.Text = CStr(TempDs.Tables("tbWangwang").Rows(0)(1))
            ToolStripStatusLabel3.Text = CStr(TempDs.Tables("tbWangwang").Rows(0)(2))
        End If
    End Sub

    ''' <summary>
    ''' Marking the event handled and painting only background, selection background and content
    ''' means cell borders and grid lines are never drawn.
    ''' </summary>
    Private Sub DataGridViewWangwang_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridViewWangwang.CellPainting
        e.Handled = True
        e.Paint(e.CellBounds, DataGridViewPaintParts.Background Or DataGridViewPaintParts.SelectionBackground Or DataGridViewPaintParts.ContentForeground)
    End Sub

    '配置信息新添
    Private Sub ToolStripButtonAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonAdd.Click
        ' isAccept is reset first so a True left by an earlier dialog cannot trigger a rebind.
        ' isEdit False puts the shared dialog in add mode.
        MolAliPost.isAccept = False
        MolAliPost.isEdit = False
        rm_WwSet_m.ShowDialog()
        If MolAliPost.isAccept = True Then '更新界面
            Call DataGridViewWangwangBind()
        End If
        ' Disposing the default form instance makes the next use of rm_WwSet_m build a new one, so
        ' no field values carry over.
        rm_WwSet_m.Dispose()
    End Sub
    '配置信息修改
    Private Sub ToolStripButtonEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonEdit.Click
        MolAliPost.isAccept = False
        MolAliPost.isEdit = True
        ' Assumes exactly one selected row, which holds because the Edit button and the
        ' double-click handler both require it. Cell 0 holds WwId.
        MolAliPost.iWwId = CInt(DataGridViewWangwang.SelectedRows(0).Cells(0).Value)
        rm_WwSet_m.ShowDialog()
        If MolAliPost.isAccept = True Then
            Call DataGridViewWangwangBind()
        End If
        rm_WwSet_m.Dispose()
    End Sub

    Private Sub DataGridViewWangwang_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewWangwang.MouseDoubleClick
        ' A double-click anywhere on the grid opens the editor, but only while a single row is
        ' selected.
        If DataGridViewWangwang.SelectedRows.Count = 1 Then
            Call ToolStripButtonEdit_Click(sender, e)
        End If
    End Sub

    '配置信息删除
    Private Sub ToolStripButtonDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonDel.Click
        Dim MsgBtn As DialogResult = MessageBox.Show("删除后不能恢复,确认要删除选中的旺旺帐户信息吗?", "提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If MsgBtn = DialogResult.OK Then
            Dim iNum As Integer = Me.DataGridViewWangwang.SelectedRows.Count
            Dim i As Integer
            Dim sSQL As String
            ' Each selected row is deleted by its own statement. Rows whose first cell is not
            ' numeric, such as the empty new-row, are skipped.
            For i = 0 To iNum - 1
                If IsNumeric(DataGridViewWangwang.SelectedRows(i).Cells(0).Value) Then
                    sSQL = "DELETE FROM tbWangwang WHERE (WwId = " & CLng(DataGridViewWangwang.SelectedRows(i).Cells(0).Value) & ")"
                    mls.LocalUpdate(sSQL)
                End If
            Next
            Call DataGridViewWangwangBind()
        End If
    End Sub

    '选中的行判断
    Private Sub DataGridViewWangwang_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewWangwang.SelectionChanged
        ' Delete accepts any number of selected rows. Edit and the registration item need exactly
        ' one.
        If DataGridViewWangwang.SelectedRows.Count > 0 Then
            ToolStripButtonDel.Enabled = True
        Else
            ToolStripButtonDel.Enabled = False
        End If
        If DataGridViewWangwang.SelectedRows.Count = 1 Then
            ToolStripButtonEdit.Enabled = True
            WwregToolStripMenuItem.Enabled = True
        Else
            WwregToolStripMenuItem.Enabled = False
            ToolStripButtonEdit.Enabled = False
        End If
    End Sub


    Private Sub WwregToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WwregToolStripMenuItem.Click
        Dim HtmStr As String
        ' The template is read from the working directory in the system default code page, and
        ' every case-sensitive "@WwUser" is replaced with the account name. For account "abc", the
        ' result is written to abc.htm, overwriting any existing file.
        HtmStr = My.Computer.FileSystem.ReadAllText("wUser.htm", Encoding.Default)
        MolAliPost.sWwUser = CStr(DataGridViewWangwang.SelectedRows(0).Cells(1).Value)
        HtmStr = Replace(HtmStr, "@WwUser", MolAliPost.sWwUser, 1, -1, CompareMethod.Binary)
        My.Computer.FileSystem.WriteAllText(MolAliPost.sWwUser + ".htm", HtmStr, False, Encoding.Default)
        ' The registration dialog opens only after the page file is written. Disposing it
        ' afterwards gives the next call a fresh instance.
        rm_Wwreg.ShowDialog()
        rm_Wwreg.Dispose()
    End Sub
End Class
