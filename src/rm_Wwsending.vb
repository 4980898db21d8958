Imports System.Data.OleDb
''' <summary>
''' Sends one message each iTimerInterval seconds from the logged-in account sLogUserName to the
''' next contact of the working list that has a CompanyTrustId and was not sent to within the last
''' iUserTime days, highest CompanyId first. When the account's WwInfos reaches WwInfo, rm_wwsend
''' goes on with the next account; when no contact is left, the run stops.
''' </summary>
Public Class rm_Wwsending
    Dim mls As New mlsAliPost
    ' The settings, read once per account: WwsetId 12 and 13 are the greeting and the signature,
    ' each with its on/off bit.
    Dim ws As DataTable

    Private Sub rm_Wwsending_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelUser.Text = sLogUserName
        ws = mls.LocalDataSet("SELECT tbWwset.WwsetId, tbWwset.WwsetInt, tbWwset.WwsetStr, tbWwset.WwsetBit FROM tbWwset ORDER BY tbWwset.WwsetId", "tbWwset").Tables("tbWwset")
        TimerSend.Interval = iTimerInterval * 1000
        TimerSend.Enabled = True
    End Sub

    Private Function Command(ByVal sql As String, ByVal ParamArray values() As Object) As OleDbCommand
        Dim cm As New OleDbCommand(sql, mls.LocalOleDbConnection())
        For Each v As Object In values
            cm.Parameters.AddWithValue("?", v)
        Next
        Return cm
    End Function

    Private Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter(Command(sql, values))
        da.Fill(ds, "tb")
        Return ds.Tables("tb")
    End Function

    Private Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Dim cm As OleDbCommand = Command(sql, values)
        cm.Connection.Open()
        Try
            cm.ExecuteNonQuery()
        Finally
            cm.Connection.Close()
        End Try
    End Sub

    Private Sub TimerSend_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSend.Tick
        Dim ww As DataRow = Query("SELECT tbWangwang.WwId, tbWangwang.WwInfo, tbWangwang.WwInfos, tbWangwang.WwhInfo, tbWangwang.WwhInfos, tbWangwang.WwhIs, tbWangwang.WwhIs_d " & _
                                  "FROM tbWangwang WHERE (((tbWangwang.WwText)=?))", sLogUserName).Rows(0)
        Dim contacts As DataTable = Query("SELECT TOP 1 tbCompany.CompanyId, tbCompany.CompanyTrustId, tbCompany.CompanyLinkman, tbCompany.CompanySex FROM tbCompany " & _
                                          "WHERE (((tbCompany.CompanyTrustId)<>'') AND ((tbCompany.UserDate) Is Null Or (tbCompany.UserDate)<?)) " & _
                                          "ORDER BY tbCompany.CompanyId DESC", Date.Now.AddDays(-iUserTime))
        If contacts.Rows.Count = 0 Then
            TimerSend.Enabled = False
            My.Forms.rm_wwsend.stopToolStripButton_Click(sender, e)
            MessageBox.Show("旺旺已经发送完毕", "提示", MessageBoxButtons.OK)
            Return
        End If
        Dim contact As DataRow = contacts.Rows(0)

        Dim msg As String = sMess_s
        If ws.Rows(1)(3) Then msg = ws.Rows(1)(2).ToString & contact("CompanyLinkman").ToString & contact("CompanySex").ToString & vbCrLf & msg
        If ws.Rows(2)(3) Then msg = msg & vbCrLf & ws.Rows(2)(2).ToString

        Dim uid As String = "?uid=" & Uri.EscapeDataString(sLogUserName) & "&touid=" & Uri.EscapeDataString(contact("CompanyTrustId").ToString)
        rm_Wwlogin.AliIm("aliim:sendmsg" & uid & "&msg=" & Uri.EscapeDataString(msg))
        Dim friendAdded As Integer = 0
        If ww("WwhIs") AndAlso ww("WwhInfos") < ww("WwhInfo") Then
            rm_Wwlogin.AliIm("aliim:addfriend" & uid & "&msg=" & Uri.EscapeDataString(sMess_v))
            friendAdded = 1
            If ww("WwhIs_d") Then rm_Wwlogin.AliIm("aliim:delfriend" & uid)
        End If

        Execute("UPDATE tbCompany SET UserIs = True, UserDate = ? WHERE (((tbCompany.CompanyId)=?))", Date.Now, contact("CompanyId"))
        Execute("UPDATE tbWangwang SET WwInfos = WwInfos + 1, WwhInfos = WwhInfos + ? WHERE (((tbWangwang.WwId)=?))", friendAdded, ww("WwId"))
        LabelState.Text = contact("CompanyTrustId").ToString & "  " & (ww("WwInfos") + 1) & "/" & ww("WwInfo")

        If ww("WwInfos") + 1 >= ww("WwInfo") Then
            ' This account's quota is used up: rm_wwsend logs the next one in and opens a new
            ' sending form.
            TimerSend.Enabled = False
            My.Forms.rm_Wwlogin.Dispose()
            Me.Dispose()
            My.Forms.rm_wwsend.startToolStripButton_Click(sender, e)
        End If
    End Sub
End Class
