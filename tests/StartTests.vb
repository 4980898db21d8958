''' <summary>
''' Builds the main form as the application framework would, then checks that rm_Main lists the
''' tbCompany rows and that each menu item opens its screen. It also checks that closing rm_Find or
''' rm_wwsend brings rm_Main back. The tests rely on Runner's fresh databases and on OnForm actions
''' that close each dialog as it shows.
''' </summary>
Public Class StartTests
    Public Sub StartListsWorkingList()
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName) VALUES (1000000, 'A')")
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName) VALUES (1000001, 'B')")
        Dim app As New Global.iAliPost.My.MyApplication()
        ' OnCreateMainForm is protected, so it is called by reflection; the check below expects it
        ' to set MainForm to the default rm_Main instance.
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

    Public Sub MenuItemsOpenTheirScreens()
        Dim main As rm_Main = Forms.rm_Main
        main.Show()
        ' The tags double as the form type names that OnForm matches against.
        main.WwSetToolStripMenuItem.Tag = "rm_WwSet"
        main.WwInfoToolStripMenuItem.Tag = "rm_WwInfo"
        main.WwBiscToolStripMenuItem.Tag = "rm_WwBisc"
        main.BuyrToolStripMenuItem.Tag = "rm_Buyr"
        main.OnlineToolStripMenuItem.Tag = "rm_Online"
        Dim shown As New List(Of String)
        ' Set beforehand, so rm_WwInfo is recorded as a picker unless its menu item clears the
        ' flag before the form shows.
        isSelect = True
        For Each item As ToolStripMenuItem In {main.WwSetToolStripMenuItem, main.WwInfoToolStripMenuItem, main.WwBiscToolStripMenuItem, main.BuyrToolStripMenuItem, main.OnlineToolStripMenuItem}
            OnForm(item.Tag, Sub(f)
                                 shown.Add(f.Name & If(TypeOf f Is rm_WwInfo AndAlso isSelect, "+picker", ""))
                                 f.Close()
                             End Sub)
            item.PerformClick()
        Next
        Check(String.Join(",", shown) = "rm_WwSet,rm_WwInfo,rm_WwBisc,rm_Buyr,rm_Online", "each dialog, rm_WwInfo not as a picker, got " & String.Join(",", shown))
        main.FindToolStripMenuItem.PerformClick()
        Check(Forms.rm_Find.Visible AndAlso Not main.Visible, "rm_Find instead of rm_Main")
        ' Inserted while rm_Find is open, so finding one row on return shows that rm_Main binds
        ' its list again.
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName) VALUES (1000000, 'A')")
        Forms.rm_Find.Close()
        Check(main.Visible AndAlso main.DataGridViewCompany.Rows.Count = 1, "rm_Main again, bound again")
        main.SendToolStripMenuItem.PerformClick()
        Check(Forms.rm_wwsend.Visible AndAlso Not main.Visible, "rm_wwsend instead of rm_Main")
        Forms.rm_wwsend.Close()
        Check(main.Visible, "rm_Main again")
    End Sub
End Class
