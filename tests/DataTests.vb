''' <summary>
''' The screens over alibaba.mdb and data.mdb, as the user drives them.
''' </summary>
Public Class DataTests
    ''' <summary>
    ''' Drives a search as a user would: fills the keyword and the four filter combos by index (0
    ''' for each unused one), clicks View and returns the default rm_Find, so chained checks can
    ''' read the same form through Forms.rm_Find.
    ''' </summary>
    Private Function Find(ByVal word As String, Optional ByVal check As Integer = 0, Optional ByVal trust As Integer = 0, Optional ByVal pattern As Integer = 0, Optional ByVal sex As Integer = 0) As rm_Find
        Dim form As rm_Find = Forms.rm_Find
        form.Show()
        form.ToolStripTextBoxWord.Text = word
        form.ToolStripComboBoxCheck.SelectedIndex = check
        form.ToolStripComboBoxTrust.SelectedIndex = trust
        form.ToolStripComboBoxManPattern.SelectedIndex = pattern
        form.ToolStripComboBoxSex.SelectedIndex = sex
        form.ToolStripButtonView.PerformClick()
        Pump(50)
        Return form
    End Function


    ''' <summary>
    ''' Clears any selection, then selects the first row whose cell in the given column reads value;
    ''' First throws when no row matches, which fails the test.
    ''' </summary>
    Private Sub SelectRow(ByVal grid As DataGridView, ByVal column As Integer, ByVal value As String)
        grid.ClearSelection()
        grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(column).Value.ToString = value).Selected = True
    End Sub

    Public Sub FindByKeywordAndEachFilter()
        SeedCompanies()
        ' The three rows from SeedCompanies all match this keyword, and the status label counts
        ' them as "3".
        Check(Find("关键字").DataGridViewCompany.Rows.Count = 3 AndAlso Forms.rm_Find.ToolStripStatusLabel1.Text = "3", "all three listed")
        Check(Forms.rm_Find.ToolStripTextBoxWord.TextBox.Width > 0 AndAlso Forms.rm_Find.ToolStripTextBoxWord.Width > 0, "the emptied keyword box can still be typed in")
        ' A keyword holding a quote must still find exactly one row, O'Neil Trading in column 1.
        Check(Find("O'Neil").DataGridViewCompany.Rows(0).Cells(1).Value = "O'Neil Trading" AndAlso Forms.rm_Find.DataGridViewCompany.Rows.Count = 1, "keyword with an apostrophe")
        Check(Find("浙江").DataGridViewCompany.Rows.Count = 2, "keyword in the province")
        ' Combo indexes pick the filters: check index 1 (已核实) keeps two rows; trust index 3 and
        ' pattern index 2 put ids 3 and 2 first.
        Check(Find("", check:=1).DataGridViewCompany.Rows.Count = 2, "已核实")
        Check(Find("", trust:=3).DataGridViewCompany.Rows(0).Cells(0).Value = 3, "普通会员")
        Check(Find("", pattern:=2).DataGridViewCompany.Rows(0).Cells(0).Value = 2, "经销批发")
        ' Filters combine with the keyword: 浙江 alone gives two rows, and sex index 2 (女士) narrows
        ' that to one.
        Check(Find("浙江", sex:=2).ToolStripStatusLabel1.Text = "1", "浙江 and 女士")
        SelectRow(Forms.rm_Find.DataGridViewCompany, 0, "3")
        ' Selecting one row sets the second label to "1" and enables export of the selection.
        Check(Forms.rm_Find.ToolStripStatusLabel2.Text = "1" AndAlso Forms.rm_Find.ExportSelectedToolStripMenuItem.Enabled, "selected count")
    End Sub

    ''' <summary>
    ''' Export gives new ids in the working list: the 浙江 set (source ids 3 and 1) is written highest
    ''' id first, so 宁波五金厂 gets 1000000 and 杭州丝绸有限公司 1000001; exporting all three next skips those
    ''' names and gives O'Neil Trading max+1, 1000002.
    ''' </summary>
    Public Sub ExportCurrentSkipsNamesAlreadyThere()
        SeedCompanies()
        Find("浙江").ExportCurrentToolStripMenuItem.PerformClick()
        Check(Names("SELECT CompanyName FROM tbCompany ORDER BY CompanyId") = "宁波五金厂,杭州丝绸有限公司", "highest id first, from 1000000")
        Check(Names("SELECT Min(CompanyId) FROM tbCompany") = "1000000", "ids from 1000000")
        Find("").ExportCurrentToolStripMenuItem.PerformClick()
        Check(Names("SELECT CompanyName FROM tbCompany ORDER BY CompanyId") = "宁波五金厂,杭州丝绸有限公司,O'Neil Trading", "no duplicate names, max+1")
        ' Export ends with rm_Main visible again, which rebinds it through its VisibleChanged
        ' handler.
        Check(Forms.rm_Main.Visible, "rm_Main shown again")
    End Sub

    Public Sub ExportSelectedCopiesTheSelectedRows()
        SeedCompanies()
        ' Exporting the same selected row twice leaves one copy; Names joins a row's columns with
        ' "/", so the row keeps its trust id and takes the first id, 1000000.
        For i As Integer = 1 To 2
            Dim form As rm_Find = Find("")
            SelectRow(form.DataGridViewCompany, 0, "2")
            form.ExportSelectedToolStripMenuItem.PerformClick()
        Next
        Check(Names("SELECT CompanyName, CompanyTrustId, CompanyId FROM tbCompany") = "O'Neil Trading/oneil/1000000", "one copy of the selected row")
    End Sub

    Public Sub ReplaceMainEmptiesTheWorkingList()
        SeedCompanies()
        ' A row already in the working list, which the replace must remove.
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName) VALUES (1000000, 'Old')")
        Dim form As rm_Find = Find("浙江")
        form.ReplaceMainToolStripMenuItem.Available = True
        form.ReplaceMainToolStripMenuItem.PerformClick()
        ' Only the two 浙江 rows remain, under their source ids 1 and 3 rather than ids from
        ' 1000000.
        Check(Names("SELECT CompanyId FROM tbCompany ORDER BY CompanyId") = "1,3", "only the current set")
    End Sub

    Public Sub DeleteCurrentAndSelected()
        SeedCompanies()
        ' Answer is the reply given to the confirmation box; Cancel must leave all three rows.
        Answer = DialogResult.Cancel
        Find("浙江").ClearCurrentToolStripMenuItem.PerformClick()
        Check(Names("SELECT Count(*) FROM tbCompany", True) = "3", "cancel deletes nothing")
        Answer = DialogResult.OK
        Forms.rm_Find.ClearCurrentToolStripMenuItem.PerformClick()
        Check(Names("SELECT CompanyId FROM tbCompany", True) = "2", "the current set deleted")
        ' The True argument points Exec and Names at the searched table: the id 4 row inserted
        ' here shows in Find(""), and deleting it leaves only id 2.
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName) VALUES (4, 'Four')", True)
        Dim form As rm_Find = Find("")
        SelectRow(form.DataGridViewCompany, 0, "4")
        form.ClearSelectedToolStripMenuItem.PerformClick()
        Check(Names("SELECT CompanyId FROM tbCompany", True) = "2", "the selected row deleted, left " & Names("SELECT CompanyId FROM tbCompany", True))
        Check(form.DataGridViewCompany.Rows.Count = 1, "the grid bound again")
    End Sub

    Public Sub BackupCopiesTheWholeTable()
        SeedCompanies()
        ' A unique temp name, so no earlier run's file is reused; the file is deleted at the end.
        Dim file As String = Path.Combine(Path.GetTempPath(), "iAliPost-backup-" & Guid.NewGuid().ToString("N") & ".mdb")
        Dim form As rm_Find = Find("O'Neil")
        form.SaveFileDialogBackup.FileName = file
        ' Registered before the click, since the dialog blocks; the handler waits with Pump(1000)
        ' and then accepts the dialog.
        OnForm("DialogForm", Sub(f)
                                 Pump(1000)
                                 CType(f.AcceptButton, Button).PerformClick()
                             End Sub)
        form.BackupToolStripMenuItem.PerformClick()
        ' The backup holds all three rows although the search showed only O'Neil, and the last
        ' message names the file.
        Check(Sqlite(file, "SELECT Count(*) FROM tbCompany") = "3", "every row in the backup")
        Check(Messages.Last().Contains(file), "says where")
        IO.File.Delete(file)
    End Sub

    Public Sub RestoreRefusedWhileUnregistered()
        SeedCompanies()
        ' isTryb is set the way rm_Main's Load sets it; with no matching code in tbMacr row 20,
        ' restore is refused with the trial message and the table keeps its rows.
        isTryb = New mlsAliPost().IsTry()
        Find("").RestoreToolStripMenuItem.PerformClick()
        Check(Messages.Last() = "试用版没有备份文件还原功能", "trial message")
        Check(Names("SELECT Count(*) FROM tbCompany", True) = "3", "nothing changed")
    End Sub

    Public Sub AccountsAddBatchEditDelete()
        Dim form As rm_WwSet = Forms.rm_WwSet
        form.Show()
        Check(Not form.ToolStripButtonEdit.Enabled, "nothing to edit in the empty table")
        ' Each handler is registered before the click that opens rm_WwSet_m, because that form is
        ' shown modally; a'1 puts a quote in the account name.
        OnForm("rm_WwSet_m", Sub(f As rm_WwSet_m)
                                 f.TextBoxWwText.Text = "a'1"
                                 f.NumericUpDownWwInfo.Value = 100
                                 f.ButtonAccept.PerformClick()
                             End Sub)
        form.ToolStripButtonAdd.PerformClick()
        OnForm("rm_WwSet_m", Sub(f As rm_WwSet_m)
                                 f.TextBoxWwText.Text = "shop*"
                                 f.ButtonAccept.PerformClick()
                                 ' shop* asks for a batch, and an empty start and end number is
                                 ' refused while the form stays open to be corrected.
                                 Check(Messages.Last() = "批量生成的起止编号必须是数字" AndAlso f.Visible, "an empty range is refused and the form stays")
                                 f.TextBoxNubs.Text = "001"
                                 f.TextBoxNube.Text = "012"
                                 f.NumericUpDownWwInfo.Value = 10
                                 f.ButtonAccept.PerformClick()
                             End Sub)
        form.ToolStripButtonAdd.PerformClick()
        ' Account ids start at 101: a'1 is 101 and the batch takes 102 to 113, shop001 to shop012,
        ' keeping the zero padding of "001".
        Check(Names("SELECT WwText FROM tbWangwang WHERE WwId IN (101, 102, 113)") = "a'1,shop001,shop012", "one, then shop001 to shop012")
        ' 100 for a'1 plus 12 × 10 for the batch gives 220 over 13 accounts.
        Check(form.ToolStripStatusLabel1.Text = "13" AndAlso form.ToolStripStatusLabel2.Text = "220" AndAlso form.ToolStripStatusLabel3.Text = "0", "count and sums")
        SelectRow(form.DataGridViewWangwang, 1, "shop005")
        OnForm("rm_WwSet_m", Sub(f As rm_WwSet_m)
                                 Check(f.TextBoxWwText.Text = "shop005", "edit loads the row")
                                 f.NumericUpDownWwInfo.Value = 50
                                 f.CheckBoxWwIs.Checked = False
                                 f.ButtonAccept.PerformClick()
                             End Sub)
        form.ToolStripButtonEdit.PerformClick()
        ' After the edit the total is 220 − 10 + 50 = 260.
        Check(Names("SELECT WwInfo, WwIs FROM tbWangwang WHERE WwText = 'shop005'") = "50/False", "edited")
        SelectRow(form.DataGridViewWangwang, 1, "a'1")
        form.ToolStripButtonDel.PerformClick()
        ' Deleting a'1 removes its 100: 260 − 100 = 160 over 12 accounts.
        Check(form.ToolStripStatusLabel1.Text = "12" AndAlso form.ToolStripStatusLabel2.Text = "160", "deleted")
    End Sub

    Public Sub AccountPageWrittenShownDeleted()
        Exec("INSERT INTO tbWangwang (WwId, WwText, WwInfo, WwhInfo, WwIs, WwhIs, WwhIs_d, WwInfoId) VALUES (101, 'shop001', 10, 0, True, False, False, 0)")
        Dim form As rm_WwSet = Forms.rm_WwSet
        form.Show()
        SelectRow(form.DataGridViewWangwang, 1, "shop001")
        Dim page As String = Nothing
        ' The handler reads shop001.htm while rm_Wwreg is open, then closes the form; closing is
        ' what deletes the file.
        OnForm("rm_Wwreg", Sub(f)
                               page = IO.File.ReadAllText(Path.Combine(Application.StartupPath, "shop001.htm"))
                               f.Close()
                           End Sub)
        form.WwregToolStripMenuItem.Available = True
        form.WwregToolStripMenuItem.PerformClick()
        ' The @WwUser placeholder must have been replaced by the account name.
        Check(page.Contains("shop001") AndAlso Not page.Contains("@WwUser"), "the page names the account")
        Check(Not IO.File.Exists(Path.Combine(Application.StartupPath, "shop001.htm")), "deleted on close")
    End Sub

    Public Sub MessagesAddEditDeleteAndPick()
        isSelect = False
        Dim form As rm_WwInfo = Forms.rm_WwInfo
        form.Show()
        Check(Not form.ToolStripButtonSelect.Enabled AndAlso Not form.ToolStripButtonEdit.Enabled, "no picking from the menu, nothing to edit in the empty table")
        For Each text As String In {"it's one", "two"}
            OnForm("rm_WwInfo_m", Sub(f As rm_WwInfo_m)
                                      f.TextBoxWwInfoIs.Text = text
                                      f.TextBoxWwInfoV.Text = "V"
                                      f.ButtonAccept.PerformClick()
                                  End Sub)
            form.ToolStripButtonAdd.PerformClick()
        Next
        ' Message ids start at 101, so the second message added is 102.
        SelectRow(form.DataGridViewInfo, 0, "102")
        OnForm("rm_WwInfo_m", Sub(f As rm_WwInfo_m)
                                  ' Appends "!" to the text the edit form loaded, so the stored
                                  ' text shows the edit started from the saved row.
                                  f.TextBoxWwInfoIs.Text = f.TextBoxWwInfoIs.Text & "!"
                                  f.ButtonAccept.PerformClick()
                              End Sub)
        form.ToolStripButtonEdit.PerformClick()
        Check(Names("SELECT WwInfoId, WwInfoIs FROM tbWwInfo ORDER BY WwInfoId") = "101/it's one,102/two!", "added and edited")
        SelectRow(form.DataGridViewInfo, 0, "101")
        form.ToolStripButtonDel.PerformClick()
        Check(Names("SELECT WwInfoId FROM tbWwInfo") = "102", "deleted")
        form.Close()
        Dim account As rm_WwSet_m = Forms.rm_WwSet_m
        account.Show()
        ' Clicking the message id box on an account form opens rm_WwInfo for picking; choosing 102
        ' and Select fills the box with it.
        OnForm("rm_WwInfo", Sub(f As rm_WwInfo)
                                SelectRow(f.DataGridViewInfo, 0, "102")
                                f.ToolStripButtonSelect.PerformClick()
                            End Sub)
        ' Raise calls the protected OnMouseClick, as a left click on the box would.
        Raise(account.TextBoxWwInfoId, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Check(account.TextBoxWwInfoId.Text = "102", "picked")
    End Sub

    Public Sub SettingsSavedAndLoadedAgain()
        Dim form As rm_WwBisc = Forms.rm_WwBisc
        form.Show()
        Check(form.tNumericUpDown.Value = 5 AndAlso form.dNumericUpDown.Value = 10 AndAlso form.WwPathTextBox.Text = "C:\Program Files\AliWangWang" AndAlso form.ComboBoxWenhou.Text = "尊敬的" AndAlso form.hComboBox.Text = "01" AndAlso form.mComboBox.Text = "30", "the defaults")
        form.tNumericUpDown.Value = 8
        form.WwPathTextBox.Text = "/opt/it's"
        form.ComboBoxWenhou.Text = "亲爱的"
        form.TextBoxQianming.Text = "签名"
        ' Hour and minute lists start at 00, so index 9 shows "09" and index 5 "05"; saving sets
        ' dtWwAuto to 9:05.
        form.hComboBox.SelectedIndex = 9
        form.mComboBox.SelectedIndex = 5
        form.CheckBoxGuanji.Checked = False
        form.ButtonAccept.PerformClick()
        Check(dtWwAuto.Hour = 9 AndAlso dtWwAuto.Minute = 5, "dtWwAuto")
        ' Showing rm_WwBisc again must load the saved values, the quote in the path and the
        ' cleared 关机 box included.
        form = Forms.rm_WwBisc
        form.Show()
        Check(form.tNumericUpDown.Value = 8 AndAlso form.WwPathTextBox.Text = "/opt/it's" AndAlso form.ComboBoxWenhou.Text = "亲爱的" AndAlso form.TextBoxQianming.Text = "签名" AndAlso form.hComboBox.Text = "09" AndAlso form.mComboBox.Text = "05" AndAlso Not form.CheckBoxGuanji.Checked AndAlso form.AutoTimeCheckBox.Checked, "loaded again")
    End Sub

    Public Sub RegistrationRefusesAWrongCode()
        Dim form As rm_Buyr = Forms.rm_Buyr
        form.Show()
        Check(form.TextBoxMac.Text = New mlsAliPost().MacNumber() AndAlso form.TextBoxMac.Text <> "", "the machine code")
        ' The machine code itself isn't its registration code, as RegNumber hashes "iAliPost|"
        ' plus the code; it is refused and row 20 stays empty.
        form.TextBoxReg.Text = form.TextBoxMac.Text
        form.ButtonAccept.PerformClick()
        Check(Messages.Last() = "您输入的注册码有误", "refused")
        Check(Names("SELECT [Text] FROM tbMacr WHERE Id = 20") = "" AndAlso Not New mlsAliPost().IsTry(), "still unregistered")
    End Sub

    Public Sub CodeToolShowsRegNumber()
        Dim form As rm_Reg = Forms.rm_Reg
        form.Show()
        ' A code other than this machine's, so the result can't be this machine's own
        ' registration; RegNumber gives 16 hex digits from the first 8 hash bytes, which can't
        ' equal a 12-digit code.
        Dim code As String = If(New mlsAliPost().MacNumber() = "0A0B0C0D0E0F", "0A0B0C0D0E10", "0A0B0C0D0E0F")
        form.TextBoxMac.Text = code
        form.ButtonAccept.PerformClick()
        Check(form.TextBoxReg.Text = New mlsAliPost().RegNumber(code) AndAlso form.TextBoxReg.Text <> code AndAlso form.TextBoxReg.Text <> "", "RegNumber of the typed code")
    End Sub
End Class
