Imports iAliPost.MolAliPost
Imports System.Data.OleDb

''' <summary>
''' Lets the user search, review and manage the company records in tbCompany.
''' DataGridViewCompanyBind turns the toolbar keyword and the four drop-down filters into a WHERE
''' clause, stores that clause in the shared sWhere, and rebinds the grid. The clear-current and
''' replace-main commands reuse sWhere, so they act on whatever set was last bound, not on
''' unapplied toolbar edits. Export hands off to rm_Exall through the isSelect flag. Backup and
''' restore move whole tables between .mdb files with Jet "INSERT INTO … IN 'file'" statements.
''' Every way of closing the form re-shows rm_Main.
''' </summary>
Public Class rm_Find
    Dim als As New clsAliPost
    Dim mls As New mlsAliPost

    ''' <summary>
    ''' Runs on every close, including the Me.Close() calls after export and replace, so the user
    ''' always returns to rm_Main.
    ''' </summary>
    Private Sub rm_Find_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        rm_Main.Show()
    End Sub

    ''' <summary>
    ''' Index 0 of each drop-down is its placeholder title, which the bind treats as "no filter".
    ''' Setting all four to 0 before the first bind makes the form open showing every keyword match.
    ''' </summary>
    Private Sub rm_Find_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripComboBoxCheck.SelectedIndex = 0
        ToolStripComboBoxTrust.SelectedIndex = 0
        ToolStripComboBoxManPattern.SelectedIndex = 0
        ToolStripComboBoxSex.SelectedIndex = 0
        ' Mono sizes a ToolStripTextBox to its text, so the box keeps its designed size as a
        ' minimum once the bind clears the placeholder.
        ToolStripTextBoxWord.TextBox.MinimumSize = ToolStripTextBoxWord.Size
        Call DataGridViewCompanyBind()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch. Clearing the columns first lets the bind regenerate them
    ''' from the query, so the index-based formatting below always applies to fresh columns.
    ''' </summary>
    Public Sub DataGridViewCompanyBind()
        DataGridViewCompany.Columns.Clear()
        ' The placeholder text is cleared rather than searched for. An empty keyword becomes Like
        ' '%%', which matches any non-null value, so only rows whose name, province and city are
        ' all Null drop out.
        If ToolStripTextBoxWord.Text = "关键字" Then ToolStripTextBoxWord.Text = ""
        ' Single quotes are doubled so a keyword such as O'Neil stays inside the string literal.
        Dim word As String = ToolStripTextBoxWord.Text.Replace("'", "''")
        ' The keyword may appear in the company name, province or city; the three tests are ORed
        ' and wrapped in one outer group so the filter clauses appended next AND against the whole
        ' group.
        Dim sw As String = " WHERE ((((tbCompany.CompanyName) Like '%" + word + "%')) OR " _
                            + "(((tbCompany.CompanyProvince) Like '%" + word + "%')) OR " _
                            + "(((tbCompany.CompanyCity) Like '%" + word + "%'))) "
        ' A filter is added only when an item past the placeholder is chosen, and the item's
        ' display text is compared literally. For example, picking index 1 of the check box
        ' appends CompanyCheck='已核实'.
        If ToolStripComboBoxCheck.SelectedIndex > 0 Then
            sw += "AND ((tbCompany.CompanyCheck)='" + ToolStripComboBoxCheck.SelectedItem.ToString + "')"
        End If
        If ToolStripComboBoxTrust.SelectedIndex > 0 Then
            sw += "AND ((tbCompany.CompanyTrust)='" + ToolStripComboBoxTrust.SelectedItem.ToString + "')"
        End If
        If ToolStripComboBoxManPattern.SelectedIndex > 0 Then
            sw += "AND ((tbCompany.CompanyManPattern)='" + ToolStripComboBoxManPattern.SelectedItem.ToString + "')"
        End If
        If ToolStripComboBoxSex.SelectedIndex > 0 Then
            sw += "AND ((tbCompany.CompanySex)='" + ToolStripComboBoxSex.SelectedItem.ToString + "')"
        End If
        ' Stored for clear-current and replace-main, which rebuild their DELETE/INSERT from this
        ' exact clause.
        sWhere = sw
        ' The column order here fixes the grid indices used below: 0 is CompanyId and 17 is
        ' CompanyAdd. Reordering or adding fields means renumbering every Columns(n) line.
        Dim sql As String = "SELECT tbCompany.CompanyId, " _
                            + "tbCompany.CompanyName, " _
                            + "tbCompany.CompanyCheck, " _
                            + "tbCompany.CompanyTrust, " _
                            + "tbCompany.CompanyManPattern, " _
                            + "tbCompany.CompanyMainBiz, " _
                            + "tbCompany.CompanyYear, " _
                            + "tbCompany.CompanyMoney, " _
                            + "tbCompany.CompanyTrustId, " _
                            + "tbCompany.CompanyLinkman, " _
                            + "tbCompany.CompanyTel, " _
                            + "tbCompany.CompanyMob, " _
                            + "tbCompany.CompanyFax, " _
                            + "tbCompany.CompanySex, " _
                            + "tbCompany.CompanyPost, " _
                            + "tbCompany.CompanyProvince, " _
                            + "tbCompany.CompanyCity, " _
                            + "tbCompany.CompanyAdd " _
                            + "FROM tbCompany " + sw + "  ORDER BY tbCompany.CompanyId DESC"
        als.DataGridViewBind(sql, DataGridViewCompany)
        ' Formatting runs only while the grid is visible. Inside it, the code assumes the 18
        ' columns produced by the SELECT above.
        If DataGridViewCompany.Visible = True Then
            ToolStripStatusLabel1.Text = DataGridViewCompany.Rows.Count
            DataGridViewCompany.Columns(0).HeaderText = "序号"
            DataGridViewCompany.Columns(0).Width = 60
            DataGridViewCompany.Columns(1).HeaderText = "企业名称"
            DataGridViewCompany.Columns(1).Width = 160
            DataGridViewCompany.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridViewCompany.Columns(2).HeaderText = "核实"
            DataGridViewCompany.Columns(2).Width = 60
            DataGridViewCompany.Columns(3).HeaderText = "会员类型"
            DataGridViewCompany.Columns(3).Width = 80
            DataGridViewCompany.Columns(4).HeaderText = "经营模式"
            DataGridViewCompany.Columns(4).Width = 80
            DataGridViewCompany.Columns(5).HeaderText = "产品或服务"
            DataGridViewCompany.Columns(5).Width = 200
            DataGridViewCompany.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridViewCompany.Columns(6).HeaderText = "成立"
            DataGridViewCompany.Columns(6).Width = 60
            ' Shows only the year part of CompanyYear when the value is a date.
            DataGridViewCompany.Columns(6).DefaultCellStyle.Format = "yyyy"
            DataGridViewCompany.Columns(7).HeaderText = "注册资金"
            DataGridViewCompany.Columns(7).Width = 100
            DataGridViewCompany.Columns(8).HeaderText = "阿里登录名"
            DataGridViewCompany.Columns(8).Width = 100
            DataGridViewCompany.Columns(9).HeaderText = "联系人"
            DataGridViewCompany.Columns(9).Width = 70
            DataGridViewCompany.Columns(10).HeaderText = "电话"
            DataGridViewCompany.Columns(10).Width = 90
            DataGridViewCompany.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridViewCompany.Columns(11).HeaderText = "手机"
            DataGridViewCompany.Columns(11).Width = 90
            DataGridViewCompany.Columns(12).HeaderText = "传真"
            DataGridViewCompany.Columns(12).Width = 90
            DataGridViewCompany.Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            DataGridViewCompany.Columns(13).HeaderText = "性别"
            DataGridViewCompany.Columns(13).Width = 60
            DataGridViewCompany.Columns(14).HeaderText = "职务"
            DataGridViewCompany.Columns(14).Width = 110
            DataGridViewCompany.Columns(15).HeaderText = "省"
            DataGridViewCompany.Columns(15).Width = 60
            DataGridViewCompany.Columns(16).HeaderText = "市"
            DataGridViewCompany.Columns(16).Width = 80
            DataGridViewCompany.Columns(17).HeaderText = "联系地址"
            DataGridViewCompany.Columns(17).Width = 180
            DataGridViewCompany.Columns(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End If
    End Sub

    ''' <summary>
    ''' Marking the event handled replaces default painting with just background, selection
    ''' background and content, so cell borders, error icons and focus rectangles are not drawn.
    ''' </summary>
    Private Sub DataGridViewCompany_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridViewCompany.CellPainting
        e.Handled = True
        e.Paint(e.CellBounds, DataGridViewPaintParts.Background Or DataGridViewPaintParts.SelectionBackground Or DataGridViewPaintParts.ContentForeground)
    End Sub


    ''' <summary>
    ''' Applies the current toolbar settings; until this runs, sWhere still holds the previous
    ''' filter.
    ''' </summary>
    Private Sub ToolStripButtonView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonView.Click
        Call DataGridViewCompanyBind()
    End Sub

    ''' <summary>
    ''' Clears the placeholder on the first click so the user types into an empty box.
    ''' </summary>
    Private Sub ToolStripTextBoxWord_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStripTextBoxWord.MouseUp
        If ToolStripTextBoxWord.Text = "关键字" Then ToolStripTextBoxWord.Text = ""
    End Sub

    ''' <summary>
    ''' Deletes every row matching sWhere, i.e. the set shown by the last bind. With an empty
    ''' keyword and no filters, that is every row with a non-null name, province or city.
    ''' </summary>
    Private Sub ClearCurrentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearCurrentToolStripMenuItem.Click
        Dim ts As DialogResult
        ts = MessageBox.Show("数据清除后要重新收集才能恢复,确认要清除吗?", "清除提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If ts = DialogResult.OK Then
            als.LocalUpdate("DELETE * FROM tbCompany  " + sWhere)
            MessageBox.Show("清除所有记录成功", "操作提示", MessageBoxButtons.OK)
            Call DataGridViewCompanyBind()
        End If
    End Sub

    ''' <summary>
    ''' Issues one DELETE per selected grid row, keyed on the CompanyId in cell 0, then rebinds so
    ''' the removed rows disappear.
    ''' </summary>
    Private Sub ClearSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectedToolStripMenuItem.Click
        Dim ts As DialogResult
        ts = MessageBox.Show("数据清除后要重新收集才能恢复,确认要清除吗?", "清除提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If ts = DialogResult.OK Then
            Dim dgr As DataGridViewRow
            For Each dgr In DataGridViewCompany.SelectedRows
                als.LocalUpdate("DELETE * FROM tbCompany WHERE (((tbCompany.CompanyId)=" & dgr.Cells(0).Value & "))")
            Next
            MessageBox.Show("清除选择记录成功", "操作提示", MessageBoxButtons.OK)
            Call DataGridViewCompanyBind()
        End If
    End Sub

    ''' <summary>
    ''' Opens rm_Print modally; this form waits until it closes.
    ''' </summary>
    Private Sub ToolStripButtonPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonPrint.Click
        rm_Print.ShowDialog()
    End Sub
 
    ''' <summary>
    ''' isSelect is set to False before rm_Exall is shown, since rm_Exall runs modally right after.
    ''' Export-selected is identical except it sets True. This form then closes, which re-shows
    ''' rm_Main.
    ''' </summary>
    Private Sub ExportCurrentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportCurrentToolStripMenuItem.Click
        Dim ts As DialogResult
        ts = MessageBox.Show("确认要将当前显示的企业资料导出到主界面吗?", "导出提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If ts = DialogResult.OK Then
            isSelect = False
            rm_Exall.ShowDialog()
            rm_Exall.Dispose()
            Me.Close()
        End If
    End Sub

    Private Sub ExportSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportSelectedToolStripMenuItem.Click
        Dim ts As DialogResult
        ts = MessageBox.Show("确认要将当前选择的企业资料导出到主界面吗?", "导出提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If ts = DialogResult.OK Then
            isSelect = True
            rm_Exall.ShowDialog()
            rm_Exall.Dispose()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Hidden by the designer, so users can reach it only if Visible is turned on.
    ''' </summary>
    Private Sub ReplaceMainToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReplaceMainToolStripMenuItem.Click
        Dim ts As DialogResult
        ts = MessageBox.Show("确认要将当前的记录覆盖到主界面吗?", "导出提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If ts = DialogResult.OK Then
            ' Rebinding first refreshes sWhere from the current toolbar, so the copied set matches
            ' what the user now sees.
            DataGridViewCompanyBind()
            ' tbCompany is emptied through mls, then the filtered rows are inserted via als into
            ' tbCompany of data.mdb in the startup folder, in ascending CompanyId order. The order
            ' of these two calls matters: reversing them would wipe the rows just inserted if both
            ' reach the same table.
            mls.LocalUpdate("DELETE * FROM tbCompany")
            als.LocalUpdate("INSERT INTO tbCompany ( CompanyId, " + _
            "CompanyName, " + _
            "CompanyCheck, " + _
            "CompanyTrust, " + _
            "CompanyManPattern, " + _
            "CompanyMainBiz, " + _
            "CompanyYear, " + _
            "CompanyMoney, " + _
            "CompanyTrustId, " + _
            "CompanyLinkman, " + _
            "CompanyTel, " + _
            "CompanyMob, " + _
            "CompanyFax, " + _
            "CompanySex, " + _
            "CompanyPost, " + _
            "CompanyProvince, " + _
            "CompanyCity, " + _
            "CompanyAdd" + _
            " ) IN '" + Application.StartupPath + "\data.mdb' " + _
            "SELECT tbCompany.CompanyId, " + _
            "tbCompany.CompanyName, " + _
            "tbCompany.CompanyCheck, " + _
            "tbCompany.CompanyTrust, " + _
            "tbCompany.CompanyManPattern, " + _
            "tbCompany.CompanyMainBiz, " + _
            "tbCompany.CompanyYear, " + _
            "tbCompany.CompanyMoney, " + _
            "tbCompany.CompanyTrustId, " + _
            "tbCompany.CompanyLinkman, " + _
            "tbCompany.CompanyTel, " + _
            "tbCompany.CompanyMob, " + _
            "tbCompany.CompanyFax, " + _
            "tbCompany.CompanySex, " + _
            "tbCompany.CompanyPost, " + _
            "tbCompany.CompanyProvince, " + _
            "tbCompany.CompanyCity, " + _
            "tbCompany.CompanyAdd " + _
            "FROM tbCompany  " + sWhere + _
            "   ORDER BY tbCompany.CompanyId")
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Always backs up the whole table, not the filtered view.
    ''' </summary>
    Private Sub BackupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupToolStripMenuItem.Click
        SaveFileDialogBackup.Filter = "mdb files (*.mdb)|*.mdb"
        If SaveFileDialogBackup.ShowDialog = DialogResult.OK Then
            ' File.Copy without overwrite throws when the target exists, so any earlier file of
            ' that name is deleted first.
            If My.Computer.FileSystem.FileExists(SaveFileDialogBackup.FileName) Then
                System.IO.File.Delete(SaveFileDialogBackup.FileName)
            End If
            ' Null.mdb is copied as an empty template that supplies the tbCompany structure for
            ' the INSERT … IN below.
            System.IO.File.Copy(Application.StartupPath & "\Null.mdb", SaveFileDialogBackup.FileName)
            als.LocalUpdate("INSERT INTO tbCompany IN '" + SaveFileDialogBackup.FileName + "' SELECT tbCompany.*  FROM tbCompany")
            MessageBox.Show("文件(" + SaveFileDialogBackup.FileName + ")备份成功", "提示", MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Only runs when isTryb is True; otherwise it shows the trial-version message and nothing is
    ''' deleted.
    ''' </summary>
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        Dim ts As DialogResult
        ts = MessageBox.Show("还原将覆盖现有的记录，建议还原前先备份现有的记录，确认还原吗?", "还原提示", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If ts = DialogResult.OK Then
            If isTryb = True Then
                OpenFileDialogBackup.Filter = "mdb files (*.mdb)|*.mdb"
                If OpenFileDialogBackup.ShowDialog = DialogResult.OK Then
                    Dim OleConn As OleDbConnection
                    ' The connection opens the chosen backup file itself, so its tbCompany is the
                    ' source. The IN clause writes into tbCompany of alibaba.mdb in the startup
                    ' folder.
                    OleConn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + OpenFileDialogBackup.FileName + ";Persist Security Info=False")
                    Dim mSqlAdd As String = "INSERT INTO tbCompany IN '" + Application.StartupPath + "\alibaba.mdb' " + "SELECT tbCompany.*  FROM tbCompany"
                    Dim OleCmd As New OleDbCommand(mSqlAdd, OleConn)
                    OleConn.Open()
                    ' Existing rows are cleared before copying, so a restored row cannot collide
                    ' with an old one of the same CompanyId. The clearing and the copy run in one
                    ' transaction, so a backup file that lacks the table or fails to copy leaves
                    ' the existing rows in place; closing without the commit rolls both back.
                    Try
                        OleCmd.Transaction = OleConn.BeginTransaction()
                        Call New OleDbCommand("DELETE * FROM tbCompany IN '" + Application.StartupPath + "\alibaba.mdb'", OleConn, OleCmd.Transaction).ExecuteNonQuery()
                        OleCmd.ExecuteNonQuery()
                        OleCmd.Transaction.Commit()
                    Finally
                        OleConn.Close()
                    End Try
                    MessageBox.Show("备份文件(" + OpenFileDialogBackup.FileName + ")还原成功", "提示", MessageBoxButtons.OK)
                    ' Rebinds with the current filter so the restored rows appear.
                    Call DataGridViewCompanyBind()
                End If
            Else
                MessageBox.Show("试用版没有备份文件还原功能", "提示", MessageBoxButtons.OK)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires as rows are selected or deselected. It keeps the selected-count label current and
    ''' enables the selection-based export and delete commands only when at least one row is
    ''' selected. Mono raises no RowStateChanged when the selection changes, so SelectionChanged
    ''' runs it too.
    ''' </summary>
    Private Sub DataGridViewCompany_RowStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewCompany.RowStateChanged, DataGridViewCompany.SelectionChanged
        ToolStripStatusLabel2.Text = DataGridViewCompany.SelectedRows.Count
        If DataGridViewCompany.SelectedRows.Count = 0 Then
            ExportSelectedToolStripMenuItem.Enabled = False
            ClearSelectedToolStripMenuItem.Enabled = False
        Else
            ExportSelectedToolStripMenuItem.Enabled = True
            ClearSelectedToolStripMenuItem.Enabled = True
        End If
    End Sub


End Class
