Public Class rm_WwInfo
    Dim mls As New mlsAliPost

    ''' <summary>
    ''' The Select button starts enabled only when isSelect is set, so the dialog works both as a
    ''' plain manager and as a picker. An empty table raises no SelectionChanged, so the buttons
    ''' are set from the selection once after the bind.
    ''' </summary>
    Private Sub rm_WwInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.ToolStripButtonSelect.Enabled = isSelect
        Me.DataGridViewInfoBind()
        DataGridViewInfo_SelectionChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Columns are cleared first so the bind rebuilds them from the query; indexes 0 to 3 follow
    ''' the SELECT order (id, paid-member text, regular-member text, verification text). This runs
    ''' on load and after every add, edit or delete.
    ''' </summary>
    Private Sub DataGridViewInfoBind()
        Dim mStr As String

        Me.DataGridViewInfo.Columns.Clear()
        mStr = "SELECT tbWwInfo.WwInfoId, tbWwInfo.WwInfoIs, tbWwInfo.WwInfoIb, tbWwInfo.WwInfoV FROM tbWwInfo ORDER BY tbWwInfo.WwInfoId"
        mls.DataGridViewBind(mStr, Me.DataGridViewInfo)
        If DataGridViewInfo.Visible Then
            Me.DataGridViewInfo.Columns(0).HeaderText = "序号"
            ' Column 2 is hidden, and hidden columns take no fill space, so the weights 10, 32 and
            ' 26 split the width: the id gets about 10 of 68 parts, roughly 15%.
            Me.DataGridViewInfo.Columns(2).Visible = False
            Me.DataGridViewInfo.Columns(1).HeaderText = "诚信通会员信息"
            Me.DataGridViewInfo.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Me.DataGridViewInfo.Columns(2).HeaderText = "普通会员信息"
            Me.DataGridViewInfo.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Me.DataGridViewInfo.Columns(3).HeaderText = "新添好友验证信息"
            Me.DataGridViewInfo.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Me.DataGridViewInfo.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewInfo.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewInfo.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewInfo.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Me.DataGridViewInfo.Columns(0).FillWeight = 10
            Me.DataGridViewInfo.Columns(1).FillWeight = 32
            Me.DataGridViewInfo.Columns(2).FillWeight = 32
            Me.DataGridViewInfo.Columns(3).FillWeight = 26

        End If
    End Sub

    ''' <summary>
    ''' Only the background, the selection background and the content are drawn, and Handled stops
    ''' the default painting, so cell borders and grid lines are not drawn.
    ''' </summary>
    Private Sub DataGridViewInfo_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridViewInfo.CellPainting
        e.Handled = True
        e.Paint(e.CellBounds, DataGridViewPaintParts.Background Or DataGridViewPaintParts.SelectionBackground Or DataGridViewPaintParts.ContentForeground)
    End Sub

    Private Sub ToolStripButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAdd.Click
        ' isAccept is cleared first so only a save in rm_WwInfo_m, which is expected to set it,
        ' causes a rebind; isEdit tells that dialog to insert rather than update.
        isAccept = False
        isEdit = False
        rm_WwInfo_m.ShowDialog()
        If isAccept Then
            DataGridViewInfoBind()
        End If
        ' Disposing the default instance makes the next open create a fresh form instead of
        ' reusing old field values.
        rm_WwInfo_m.Dispose()
    End Sub

    Private Sub ToolStripButtonEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonEdit.Click
        isAccept = False
        isEdit = True
        ' The edit dialog receives the record to load through iWwInfoId, taken from the first
        ' selected row's id cell.
        iWwInfoId = DataGridViewInfo.SelectedRows(0).Cells(0).Value
        rm_WwInfo_m.ShowDialog()
        If isAccept Then
            DataGridViewInfoBind()
        End If
        rm_WwInfo_m.Dispose()
    End Sub

    Private Sub DataGridViewInfo_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridViewInfo.MouseDoubleClick
        ' A double-click opens the editor only when a row is selected, since the edit handler
        ' reads SelectedRows(0).
        If DataGridViewInfo.SelectedRows.Count > 0 Then
            ToolStripButtonEdit_Click(sender, e)
        End If
    End Sub

    Private Sub ToolStripButtonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDel.Click
        Dim mStr As String
        Dim iRow As Integer
        Dim i As Integer

        Dim mTr As DialogResult = MessageBox.Show("删除后不能恢复,确认要删除选中的营销信息吗?", "提示", System.Windows.Forms.MessageBoxButtons.OKCancel, System.Windows.Forms.MessageBoxIcon.Asterisk)
        If mTr = System.Windows.Forms.DialogResult.OK Then
            iRow = DataGridViewInfo.SelectedRows.Count
            ' Each selected row is deleted by its id, one statement per row, and the grid is
            ' rebound once after the loop.
            For i = 0 To iRow - 1
                mStr = "DELETE FROM tbWwInfo WHERE (WwInfoId = " & CInt(DataGridViewInfo.SelectedRows(i).Cells(0).Value) & ")"
                mls.LocalUpdate(mStr)
            Next
            DataGridViewInfoBind()
        End If

    End Sub

    Private Sub ToolStripButtonSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSelect.Click
        If DataGridViewInfo.SelectedRows.Count > 0 Then
            ' The chosen id is left in iWwInfoId for the caller to read after the dialog closes.
            iWwInfoId = DataGridViewInfo.SelectedRows(0).Cells(0).Value
            Me.Close()
        End If
    End Sub

    Private Sub DataGridViewInfo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewInfo.SelectionChanged
        ' Select needs both a selected row and picker mode; Edit and Delete need only a selected
        ' row.
        If DataGridViewInfo.SelectedRows.Count > 0 And isSelect Then
            ToolStripButtonSelect.Enabled = True
        Else
            ToolStripButtonSelect.Enabled = False
        End If

        If DataGridViewInfo.SelectedRows.Count > 0 Then
            ToolStripButtonEdit.Enabled = True
            ToolStripButtonDel.Enabled = True
        Else
            ToolStripButtonEdit.Enabled = False
            ToolStripButtonDel.Enabled = False
        End If
    End Sub
End Class
