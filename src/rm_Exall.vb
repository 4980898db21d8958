Option Explicit On
Imports System.Windows.Forms


Public Class rm_Exall


    ''' <summary>
    ''' Used for the name check and for picking new ids; inserts and the filtered query go through a
    ''' separate clsAliPost connection.
    ''' </summary>
    Private mls As New mlsAliPost

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' The designer starts the timer enabled at 1000 ms; turning it off first makes the export
        ' run once, from the message loop after the form is shown.
        Timer1.Enabled = False
        Call ExallDatabase()

    End Sub

    Private Sub ExallDatabase()

        Dim als As New clsAliPost

        ' With isSelect set, the rows selected in rm_Find's company grid are copied; otherwise
        ' every record matching sWhere is read and copied, highest CompanyId first.
        If isSelect Then

            If rm_Find.DataGridViewCompany.SelectedRows.Count > 0 Then

                ' Maximum equals the selected count and Step is 1, so the bar is full exactly
                ' after the last row.
                ProgressBar1.Maximum = rm_Find.DataGridViewCompany.SelectedRows.Count
                ProgressBar1.Minimum = 0

                Dim xDataGridViewRow As DataGridViewRow

                For Each xDataGridViewRow In rm_Find.DataGridViewCompany.SelectedRows


                    ' A row is skipped when IsHave finds its name, cell 1; quotes are doubled for
                    ' the literal, and the progress step still runs.
                    If Not mls.IsHave("SELECT tbCompany.CompanyName FROM tbCompany WHERE (((tbCompany.CompanyName)='" & Convert.ToString(xDataGridViewRow.Cells(1).Value).Replace("'", "''") & "'))") Then

                        ' The Jet IN clause writes into data.mdb in the startup folder, copying
                        ' the row whose CompanyId is cell 0 under a fresh id from GetCompanyId.
                        als.LocalUpdate("INSERT INTO tbCompany ( CompanyId, CompanyName, CompanyCheck, CompanyTrust, CompanyManPattern, CompanyMainBiz, CompanyYear, CompanyMoney, CompanyTrustId, CompanyLinkman, CompanyTel, CompanyMob, CompanyFax, CompanySex, CompanyPost, CompanyProvince, CompanyCity, CompanyAdd ) IN '" & Application.StartupPath & "\data.mdb' SELECT  " & GetCompanyId() & " AS mCompanyId, tbCompany.CompanyName, tbCompany.CompanyCheck, tbCompany.CompanyTrust, tbCompany.CompanyManPattern, tbCompany.CompanyMainBiz, tbCompany.CompanyYear, tbCompany.CompanyMoney, tbCompany.CompanyTrustId, tbCompany.CompanyLinkman, tbCompany.CompanyTel, tbCompany.CompanyMob, tbCompany.CompanyFax, tbCompany.CompanySex, tbCompany.CompanyPost, tbCompany.CompanyProvince, tbCompany.CompanyCity, tbCompany.CompanyAdd FROM tbCompany WHERE (((tbCompany.CompanyId)=" & xDataGridViewRow.Cells(0).Value & "))")

                    End If ' Not mls.IsHave

                    ProgressBar1.PerformStep()

                Next xDataGridViewRow

            End If  ' rm_Find.DataGridViewCompany.SelectedRows.Count > 0

        Else


            Dim xDataSet As DataSet
            Dim xSQL As String

            xSQL = "SELECT tbCompany.CompanyId, tbCompany.CompanyName FROM tbCompany " & sWhere & "  ORDER BY tbCompany.CompanyId DESC"

            xDataSet = als.LocalDataSet(xSQL, "tb")

            If xDataSet.Tables("tb").Rows.Count > 0 Then


                ' Here Maximum is count minus one, so with 5 rows the bar fills after the fourth
                ' step and the fifth stays at the top; one row leaves it full from the start.
                ProgressBar1.Maximum = xDataSet.Tables("tb").Rows.Count - 1
                ProgressBar1.Minimum = 0

                Dim ix As Integer

                For ix = 0 To xDataSet.Tables("tb").Rows.Count - 1

                    If Not mls.IsHave("SELECT tbCompany.CompanyName FROM tbCompany WHERE (((tbCompany.CompanyName)='" & xDataSet.Tables("tb").Rows(ix).Item(1).ToString.Replace("'", "''") & "'))") Then

                        als.LocalUpdate("INSERT INTO tbCompany ( CompanyId, CompanyName, CompanyCheck, CompanyTrust, CompanyManPattern, CompanyMainBiz, CompanyYear, CompanyMoney, CompanyTrustId, CompanyLinkman, CompanyTel, CompanyMob, CompanyFax, CompanySex, CompanyPost, CompanyProvince, CompanyCity, CompanyAdd ) IN '" & Application.StartupPath & "\data.mdb' SELECT  " & GetCompanyId() & " AS mCompanyId, tbCompany.CompanyName, tbCompany.CompanyCheck, tbCompany.CompanyTrust, tbCompany.CompanyManPattern, tbCompany.CompanyMainBiz, tbCompany.CompanyYear, tbCompany.CompanyMoney, tbCompany.CompanyTrustId, tbCompany.CompanyLinkman, tbCompany.CompanyTel, tbCompany.CompanyMob, tbCompany.CompanyFax, tbCompany.CompanySex, tbCompany.CompanyPost, tbCompany.CompanyProvince, tbCompany.CompanyCity, tbCompany.CompanyAdd FROM tbCompany WHERE (((tbCompany.CompanyId)=" & xDataSet.Tables("tb").Rows(ix).Item(0) & "))")

                    End If '   Not mls.IsHave

                    ProgressBar1.PerformStep()

                Next ix

            End If

        End If '  isSelect

        ' Reached after either branch, even when nothing was copied.
        Me.Close()

    End Sub

    Private Function GetCompanyId() As Integer

        ' Starting value used when the queried table has no rows.
        Dim xReValue As Integer = 1000000
        Dim xSQL As String
        Dim xDataSet As DataSet

        xSQL = "SELECT TOP 1 tbCompany.CompanyId FROM tbCompany  ORDER BY tbCompany.CompanyId DESC"
        xDataSet = mls.LocalDataSet(xSQL, "tb")

        If xDataSet.Tables("tb").Rows.Count > 0 Then
            ' The highest CompanyId plus one, e.g. 1000041 gives 1000042; this is queried again
            ' before every insert.
            xReValue = CInt(xDataSet.Tables("tb").Rows(0).Item(0) + 1)
        End If

        Return xReValue

    End Function


End Class
