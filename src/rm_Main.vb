''' <summary>
''' The main window: lists the working list (data.mdb tbCompany) and opens every other screen.
''' rm_Find and rm_wwsend show it again when they close, and each showing binds the list again.
''' </summary>
Public Class rm_Main
    ''' <summary>
    ''' One mlsAliPost serves both the registration check at load and each later bind of the list.
    ''' </summary>
    Dim mls As New mlsAliPost

    Private Sub rm_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' isTryb takes IsTry's result once, when the form first loads; showing the form again
        ' rebinds the list but doesn't check registration again.
        isTryb = mls.IsTry()
    End Sub

    Private Sub rm_Main_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged fires on Hide as well as Show, so the list is bound only when the form
        ' becomes visible, e.g. when rm_Find or rm_wwsend shows it again after changing tbCompany.
        If Me.Visible Then Call DataGridViewCompanyBind()
    End Sub

    Private Sub DataGridViewCompanyBind()
        ' Columns are cleared first so each bind starts from no columns, whatever the previous
        ' bind left in the grid.
        DataGridViewCompany.Columns.Clear()
        ' Highest CompanyId first, the same order in which rm_Wwsending picks the next contact;
        ' the aliases become the column headers.
        mls.DataGridViewBind("SELECT tbCompany.CompanyId AS [序号], tbCompany.CompanyName AS [企业名称], tbCompany.CompanyTrustId AS [阿里登录名], " & _
                             "tbCompany.CompanyLinkman AS [联系人], tbCompany.CompanySex AS [性别], tbCompany.CompanyTel AS [电话], " & _
                             "tbCompany.CompanyProvince AS [省], tbCompany.CompanyCity AS [市], tbCompany.UserIs AS [已发送] " & _
                             "FROM tbCompany ORDER BY tbCompany.CompanyId DESC", DataGridViewCompany)
        ' With three rows bound the label reads "3"; while the grid is hidden it reads "0".
        ToolStripStatusLabel1.Text = IIf(DataGridViewCompany.Visible, DataGridViewCompany.Rows.Count, 0)
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem.Click
        ' Modeless: this form hides rather than closes, so its next showing runs the rebind in
        ' VisibleChanged.
        rm_Find.Show()
        Me.Hide()
    End Sub

    Private Sub SendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendToolStripMenuItem.Click
        rm_wwsend.Show()
        Me.Hide()
    End Sub

    Private Sub WwSetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WwSetToolStripMenuItem.Click
        ' Disposing the default instance after the modal dialog closes makes the next menu click
        ' build a fresh form, which loads its data again.
        rm_WwSet.ShowDialog()
        rm_WwSet.Dispose()
    End Sub

    Private Sub WwInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WwInfoToolStripMenuItem.Click
        ' With isSelect False the message list opens for editing, and its Select button stays
        ' disabled.
        isSelect = False
        rm_WwInfo.ShowDialog()
        rm_WwInfo.Dispose()
    End Sub

    Private Sub WwBiscToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WwBiscToolStripMenuItem.Click
        rm_WwBisc.ShowDialog()
        rm_WwBisc.Dispose()
    End Sub

    Private Sub BuyrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuyrToolStripMenuItem.Click
        rm_Buyr.ShowDialog()
        rm_Buyr.Dispose()
    End Sub

    Private Sub OnlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineToolStripMenuItem.Click
        rm_Online.ShowDialog()
        rm_Online.Dispose()
    End Sub
End Class
