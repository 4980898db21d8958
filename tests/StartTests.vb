Public Class StartTests
    Public Sub StartListsWorkingList()
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName) VALUES (1000000, 'A')")
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName) VALUES (1000001, 'B')")
        Dim app As New Global.iAliPost.My.MyApplication()
        app.GetType().GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As rm_Main = Forms.rm_Main
        Check(app.GetType().GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(app) Is main, "rm_Main is the main form")
        main.Show()
        Pump(200)
        Check(main.DataGridViewCompany.Rows.Count = 2, "two rows listed")
        OnForm("rm_Online", Sub(f) f.Close())
        main.OnlineToolStripMenuItem.PerformClick()
        Check(Messages.Count = 0, "no message")
    End Sub
End Class
