''' <summary>
''' Sending runs from start to finish through timers. The start button reads the first sender
''' account that still has quota and opens the login form. sTimer waits for the login flag and then
''' opens the sending form. iTimer refreshes the grid and the counts while sending runs. When no
''' account has quota left, the run ends with either a message or a shutdown.
''' </summary>
Public Class rm_wwsend
    Dim mls As New mlsAliPost
    Private isAutoshutdown As Boolean
    ''' <summary>
    ''' Disposing the two helper forms means that the next My.Forms access creates fresh instances,
    ''' so a later run starts clean; the main form is shown again.
    ''' </summary>
    Private Sub rm_wwsend_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.rm_Wwlogin.Dispose()
        My.Forms.rm_Wwsending.Dispose()
        My.Forms.rm_Main.Show()
    End Sub

    Private Sub rm_wwsend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0

        ' stWwAuto, DataGridViewWwbind and FormInit each read their own settings rows and set up
        ' their own state, so they do not depend on each other's results.
        Call stWwAuto()
        Call DataGridViewWwbind()
        Call FormInit()
        ToolStripStatusCount.Text = ToolStripStatusLabelCount()
        ToolStripStatusLabelAllCount.BackColor = Color.Red
    End Sub
    Private Sub stWwAuto()
        Dim ds As DataSet
        ds = mls.LocalDataSet("SELECT tbWwset.WwsetId, tbWwset.WwsetInt, tbWwset.WwsetStr, tbWwset.WwsetBit " & _
                       "FROM tbWwset " & _
                       "ORDER BY tbWwset.WwsetId", "tbWwset")
        ' The hour comes from WwsetInt of the third settings row and the minute from the fourth,
        ' so the values 9 and 30 give today's date plus "9:30:00"; only the hour and minute are
        ' used later.
        dtWwAuto = Date.Now.Date & " " & ds.Tables("tbWwset").Rows(2)(1) & ":" & ds.Tables("tbWwset").Rows(3)(1) & ":00"
        ' WwsetBit of the first settings row switches the daily auto-start on or off; the fourth
        ' row's bit chooses shutdown at the end. At least four settings rows must exist, or the
        ' row indexing throws.
        TimerWwAuto.Enabled = ds.Tables("tbWwset").Rows(0)(3)
        isAutoshutdown = ds.Tables("tbWwset").Rows(3)(3)
    End Sub
    Private Sub DataGridViewWwbind()
        Dim sSQL As String = "SELECT tbCompany.CompanyId, tbCompany.CompanyLinkman, tbCompany.CompanySex, tbCompany.CompanyTrustId, tbCompany.UserIs " & _
                                     "FROM tbCompany ORDER BY  tbCompany.UserIs DESC , tbCompany.CompanyId DESC"
        ' Columns are read by position, so they must stay in the same order as the SELECT list;
        ' ordering by UserIs DESC lists flagged contacts first.
        mls.DataGridViewBind(sSQL, DataGridViewWw)
        If DataGridViewWw.Visible Then
            DataGridViewWw.Columns(0).Visible = False
            DataGridViewWw.Columns(1).HeaderText = "姓名"
            DataGridViewWw.Columns(2).HeaderText = "称谓"
            DataGridViewWw.Columns(3).HeaderText = "旺旺ID"
            DataGridViewWw.Columns(4).HeaderText = ""

            DataGridViewWw.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridViewWw.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridViewWw.Columns(3).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            DataGridViewWw.Columns(1).FillWeight = 35
            DataGridViewWw.Columns(2).FillWeight = 32
            DataGridViewWw.Columns(3).FillWeight = 45

            DataGridViewWw.Columns(4).Width = 24
            ToolStripStatusLabelAllCount.Text = DataGridViewWw.Rows.Count

        End If


    End Sub
    ''' <summary>
    ''' Row 0's WwsetStr holds the chat client path and its WwsetInt holds the refresh period in
    ''' seconds; row 1's WwsetInt is read into iUserTime.
    ''' </summary>
    Private Sub FormInit()
        Dim ds As DataSet
        ds = mls.LocalDataSet("SELECT tbWwset.WwsetId, tbWwset.WwsetInt, tbWwset.WwsetStr, tbWwset.WwsetBit " & _
                       "FROM tbWwset " & _
                       "ORDER BY tbWwset.WwsetId", "tbWwset")
        sAliWangWangPath = ds.Tables("tbWwset").Rows(0)(2).ToString
        iTimerInterval = ds.Tables("tbWwset").Rows(0)(1)
        iUserTime = ds.Tables("tbWwset").Rows(1)(1)
        ' The period is in seconds and the Timer takes milliseconds, so a stored 5 gives 5000 ms
        ' between refreshes.
        iTimer.Interval = iTimerInterval * 1000
    End Sub

    Private Sub DataGridViewWw_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridViewWw.CellPainting
        ' Marking the event handled skips the default painting; only the background, selection
        ' background and content are drawn, so cell borders are not painted.
        e.Handled = True
        e.Paint(e.CellBounds, DataGridViewPaintParts.Background Or DataGridViewPaintParts.SelectionBackground Or DataGridViewPaintParts.ContentForeground)
    End Sub

    Public Sub startToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles startToolStripButton.Click
        Me.Left = 0
        Me.Top = 0
        ' The login flag is cleared before the timers start, so that sTimer cannot open the
        ' sending form for a login that happened earlier.
        isLoginAliIm = False
        sTimer.Enabled = True
        iTimer.Enabled = True

        Call sWwdoing()
    End Sub
    Private Sub sWwdoing()
        ' A true result means an account with remaining quota was loaded and sending goes on; a
        ' false result means every account is used up and the run ends.
        If FormValuesInit() Then
            My.Forms.rm_Wwlogin.Show()
            startToolStripButton.Enabled = False
            stopToolStripButton.Enabled = True
            ToolStripStatusLabelAllCount.BackColor = Color.Green
        Else
            ToolStripStatusLabelAllCount.BackColor = Color.Red
            startToolStripButton.Enabled = True
            stopToolStripButton.Enabled = False
            If isAutoshutdown Then
                ' The -s switch shuts down, -f forces applications closed, and -t 00 gives no
                ' delay. The batch file is written to the current working directory and then run.
                Dim mshutdown As String = Environment.GetFolderPath(Environment.SpecialFolder.System) & "\shutdown.exe -s -f -t 00"
                My.Computer.FileSystem.WriteAllText("shutdown.bat", mshutdown, False, System.Text.Encoding.Default)
                Process.Start("shutdown.bat")
            Else
                MessageBox.Show("旺旺已经发送完毕", "提示", MessageBoxButtons.OK)
            End If
        End If
    End Sub
    Private Function FormValuesInit() As Boolean
        '全局变量
        Dim ds As DataSet
        ' Only enabled accounts whose sent count WwInfos is still below their quota WwInfo
        ' qualify. TOP 1 with ORDER BY WwId takes the lowest id first.
        ds = mls.LocalDataSet("SELECT TOP 1 tbWangwang.WwId, tbWangwang.WwText, tbWangwang.WwInfo, tbWangwang.WwInfos, tbWwInfo.WwInfoIs, tbWwInfo.WwInfoV " & _
                       "FROM tbWangwang INNER JOIN tbWwInfo ON tbWangwang.WwInfoId = tbWwInfo.WwInfoId " & _
                       "WHERE (((tbWangwang.WwInfos)<(tbWangwang.WwInfo)) AND ((tbWangwang.WwIs)=True)) " & _
                       "ORDER BY tbWangwang.WwId", "tbWangwang")

        If ds.Tables("tbWangwang").Rows.Count > 0 Then
            sLogUserName = ds.Tables("tbWangwang").Rows(0)(1).ToString
            sMess_s = ds.Tables("tbWangwang").Rows(0)(4).ToString
            sMess_v = ds.Tables("tbWangwang").Rows(0)(5).ToString
            ToolStripStatusLabelUserName.Text = sLogUserName
            FormValuesInit = True
        Else
            FormValuesInit = False
        End If

    End Function
    Public Sub stopToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopToolStripButton.Click
        My.Forms.rm_Wwlogin.Dispose()
        My.Forms.rm_Wwsending.Dispose()
        ToolStripStatusLabelAllCount.BackColor = Color.Red
        startToolStripButton.Enabled = True
        stopToolStripButton.Enabled = False

    End Sub


    Private Sub sTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sTimer.Tick
        ' Polls until the login form sets isLoginAliIm; then it shows the sending form once and
        ' stops itself.
        If isLoginAliIm Then
            My.Forms.rm_Wwsending.Show()
            sTimer.Enabled = False
        End If
    End Sub

    Private Sub iTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iTimer.Tick
        Call DataGridViewWwbind()
        ToolStripStatusCount.Text = ToolStripStatusLabelCount()
        Call mToolStripStatusLabelCount()
    End Sub
    Private Function ToolStripStatusLabelCount() As Integer
        Dim iCount As Integer = 0
        Dim ds As DataSet
        ' Grouping by UserIs and keeping only the True group yields one row or none; when no
        ' contact is flagged, the count stays 0.
        ds = mls.LocalDataSet("SELECT Count(tbCompany.CompanyId) AS CompanyIdCount " & _
                       "FROM tbCompany GROUP BY tbCompany.UserIs " & _
                       "HAVING (((tbCompany.UserIs)=True))", "tbCompany")
        If ds.Tables("tbCompany").Rows.Count > 0 Then
            iCount = ds.Tables("tbCompany").Rows(0)("CompanyIdCount")
        End If
        Return iCount
    End Function
    Private Sub mToolStripStatusLabelCount()
        Dim ds As DataSet
        ds = mls.LocalDataSet("SELECT tbWangwang.WwInfo, tbWangwang.WwInfos " & _
                       "FROM tbWangwang " & _
                       "WHERE (((tbWangwang.WwText)='" & Replace(sLogUserName, "'", "''") & "'))", "tbWangwang")
        If ds.Tables("tbWangwang").Rows.Count > 0 Then
            mToolStripStatusLabelAllCount.Text = ds.Tables("tbWangwang").Rows(0)("WwInfo")
            mToolStripStatusCount.Text = ds.Tables("tbWangwang").Rows(0)("WwInfos")
        End If
    End Sub


    Private Sub ToolStripButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonClose.Click
        Me.Close()
    End Sub

    Private Sub TimerWwAuto_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerWwAuto.Tick
        ' Only the hour and minute are compared. With the 60-second interval, the check falls
        ' inside the scheduled minute about once a day; a run already sending (start disabled)
        ' goes on.
        If Format(dtWwAuto, "HH:mm") = Format(Date.Now, "HH:mm") And startToolStripButton.Enabled Then
            startToolStripButton_Click(sender, e)
        End If
    End Sub
End Class
