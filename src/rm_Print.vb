' 打印 收集企业资料
Public Class rm_Print

    Dim als As New clsAliPost

    Private Sub rm_Print_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rptInfo As New rp_Info()

        Dim strSQL As String

        ' sWhere is inserted verbatim between FROM and ORDER BY, so it must be empty or a full
        ' WHERE clause; rows come out sorted by CompanyId.
        strSQL = "SELECT tbCompany.CompanyId, tbCompany.CompanyName, tbCompany.CompanyCheck, tbCompany.CompanyTrust, tbCompany.CompanyManPattern, tbCompany.CompanyMainBiz, tbCompany.CompanyYear, tbCompany.CompanyMoney, tbCompany.CompanyTrustId, tbCompany.CompanyLinkman, tbCompany.CompanyTel, tbCompany.CompanyMob, tbCompany.CompanyFax, tbCompany.CompanySex, tbCompany.CompanyPost, tbCompany.CompanyProvince, tbCompany.CompanyCity, tbCompany.CompanyAdd FROM tbCompany " & sWhere & "   ORDER BY tbCompany.CompanyId"
        Dim ds As DataSet
        ds = als.LocalDataSet(strSQL, "tbCompany")

        ' Data is bound before the report reaches the viewer, so its first render already holds
        ' the records.
        rptInfo.SetDataSource(ds)
        CrystalReportViewer1.ReportSource = rptInfo


    End Sub
End Class
