''' <summary>
''' The print of rm_Find's current set and the cached report.
''' </summary>
Public Class PrintTests
    Public Sub PrintShowsTheCurrentSet()
        SeedCompanies()
        Dim find As rm_Find = Forms.rm_Find
        find.Show()
        find.ToolStripTextBoxWord.Text = "浙江"
        find.ToolStripButtonView.PerformClick()
        Dim ids As String = Nothing
        ' Queued before the click because Runner's timer runs it once, when an rm_Print shows. It
        ' reads the first cell of each row in the grid inside the report viewer, then closes the
        ' dialog.
        OnForm("rm_Print", Sub(f As rm_Print)
                               Dim grid As DataGridView = f.CrystalReportViewer1.Controls.OfType(Of DataGridView).First()
                               ids = String.Join(",", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
                               f.Close()
                           End Sub)
        find.ToolStripButtonPrint.PerformClick()
        ' Of the three seeded companies, only ids 1 and 3 are in 浙江, so the search must leave
        ' exactly those two, in that order.
        Check(ids = "1,3", "the filtered rows by CompanyId, got " & ids)
    End Sub

    Public Sub CachedReportIsFreshEachTime()
        Dim cache As New Cachedrp_Info()
        Dim first As rp_Info = CType(cache.CreateReport(), rp_Info)
        Check(first IsNot cache.CreateReport() AndAlso first.Section5 IsNot Nothing, "a new rp_Info with its sections")
    End Sub
End Class
