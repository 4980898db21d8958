''' <summary>
''' The sending run, from rm_wwsend's start button through rm_Wwlogin and rm_Wwsending to
''' the chat client stand-in, which records each command in AliIM.log.
''' </summary>
Public Class SendTests
    ''' <summary>
    ''' Each command the chat client records lands here, one per line, and Run returns these lines.
    ''' </summary>
    Private ReadOnly log As String = Path.Combine(Application.StartupPath, "AliIM.log")

    ''' <summary>
    ''' Two messages, the client folder here, one second between two messages, no shutdown at the end.
    ''' </summary>
    Private Sub Seed(ByVal ParamArray contacts() As String)
        ' Deleted first so a run's log holds only its own commands.
        File.Delete(log)
        ' Message ids 101 and 102 equal the ids that Account writes into WwInfoId, so acc1 sends
        ' M1 and V1, and acc2 sends M2 and V2.
        Exec("INSERT INTO tbWwInfo (WwInfoId, WwInfoIs, WwInfoIb, WwInfoV) VALUES (101, 'M1', '', 'V1')")
        Exec("INSERT INTO tbWwInfo (WwInfoId, WwInfoIs, WwInfoIb, WwInfoV) VALUES (102, 'M2', '', 'V2')")
        Exec("UPDATE tbWwset SET WwsetStr = '" & Application.StartupPath & "', WwsetInt = 1 WHERE WwsetId = 11")
        Exec("UPDATE tbWwset SET WwsetStr = '签名' WHERE WwsetId = 13")
        Exec("UPDATE tbWwset SET WwsetBit = False WHERE WwsetId = 14")
        For i As Integer = 0 To contacts.Length - 1
            ' Contact i gets CompanyId 1000000 + i and trust id contacts(i). The linkman 王 with 先生
            ' yields the greeting 尊敬的王先生, and an empty contact gives a company with no id to send
            ' to.
            Exec("INSERT INTO tbCompany (CompanyId, CompanyName, CompanyTrustId, CompanyLinkman, CompanySex) VALUES (" & (1000000 + i) & ", 'C" & i & "', '" & contacts(i) & "', '王', '先生')")
        Next
    End Sub

    Private Sub Account(ByVal id As Integer, ByVal name As String, ByVal quota As Integer, Optional ByVal friends As Integer = 0, Optional ByVal addFriend As Boolean = False, Optional ByVal deleteFriend As Boolean = False)
        ' The Boolean arguments concatenate as True or False and serve directly as SQL literals;
        ' quota goes to WwInfo, friends to WwhInfo.
        Exec("INSERT INTO tbWangwang (WwId, WwText, WwInfo, WwhInfo, WwIs, WwhIs, WwhIs_d, WwInfoId) VALUES (" & id & ", '" & name & "', " & quota & ", " & friends & ", True, " & addFriend & ", " & deleteFriend & ", " & id & ")")
    End Sub

    Private Function Run() As String()
        Dim form As rm_wwsend = Forms.rm_wwsend
        form.Show()
        form.startToolStripButton.PerformClick()
        ' The end is known only from the message box text that Runner's timer collects into
        ' Messages, waiting up to 60 seconds.
        Check(WaitFor(Function() Messages.Contains("旺旺已经发送完毕"), 60), "the run ends with its message")
        Return If(File.Exists(log), File.ReadAllLines(log), New String() {})
    End Function

    Public Sub RunSendsThroughEachAccountInTurn()
        Seed("c1", "c2", "c3", "c4")
        Account(101, "acc1", 2)
        Account(102, "acc2", 2)
        Dim lines() As String = Run()
        ' Contacts are taken by descending CompanyId: acc1 logs in and spends its quota of 2 on c4
        ' and c3, then acc2 takes c2 and c1. Each message is greeting, message and signature
        ' joined by \n.
        Check(String.Join("|", lines) = "aliim:login?uid=acc1|aliim:sendmsg?uid=acc1&touid=c4&msg=尊敬的王先生\nM1\n签名|aliim:sendmsg?uid=acc1&touid=c3&msg=尊敬的王先生\nM1\n签名|" & _
              "aliim:login?uid=acc2|aliim:sendmsg?uid=acc2&touid=c2&msg=尊敬的王先生\nM2\n签名|aliim:sendmsg?uid=acc2&touid=c1&msg=尊敬的王先生\nM2\n签名", "the log, got " & String.Join("|", lines))
        Check(Names("SELECT WwInfos FROM tbWangwang ORDER BY WwId") = "2,2", "each account counted up")
        Check(Names("SELECT Count(*) FROM tbCompany WHERE UserIs = True AND UserDate Is Not Null") = "4", "every contact marked sent")
        Check(WaitFor(Function() Forms.rm_wwsend.ToolStripStatusCount.Text = "4", 5), "the sent count in rm_wwsend")
    End Sub

    Public Sub NoContactLeftStopsTheRun()
        Seed("c1", "")
        Account(101, "acc1", 10)
        Exec("UPDATE tbCompany SET UserDate = '" & Date.Now.AddDays(-2).ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE CompanyId = 1000000")
        Dim lines() As String = Run()
        ' Neither c1, sent two days ago, nor the contact with no id is sent, so the log holds only
        ' the login.
        Check(lines.Length = 1, "a contact without an id, and one sent within iUserTime days, are skipped")
        Check(Forms.rm_wwsend.startToolStripButton.Enabled AndAlso Not Forms.rm_wwsend.stopToolStripButton.Enabled, "stopped")
        Exec("UPDATE tbCompany SET UserDate = '" & Date.Now.AddDays(-20).ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE CompanyId = 1000000")
        ' Cleared so the next Run waits for a new end message instead of matching the first run's.
        Messages.Clear()
        lines = Run()
        ' The log is not deleted between runs, so only its last line is checked.
        Check(lines.Last() = "aliim:sendmsg?uid=acc1&touid=c1&msg=尊敬的王先生\nM1\n签名", "sent again after iUserTime days")
    End Sub

    Public Sub GreetingAndSignatureOff()
        Seed("c1")
        Account(101, "acc1", 1)
        Exec("UPDATE tbWwset SET WwsetBit = False WHERE WwsetId IN (12, 13)")
        Check(Run().Last() = "aliim:sendmsg?uid=acc1&touid=c1&msg=M1", "the message alone")
    End Sub

    Public Sub FriendsAddedAndDeletedByTheAccountsFlags()
        Seed("c1", "c2", "c3")
        Account(101, "acc1", 2, friends:=1, addFriend:=True, deleteFriend:=True)
        Account(102, "acc2", 1, friends:=5, addFriend:=True)
        Dim lines() As String = Run().Where(Function(l) Not l.StartsWith("aliim:sendmsg")).ToArray()
        ' Contacts go c3 and c2 to acc1, and c1 to acc2. acc1, allowed one friend, adds and then
        ' deletes c3 with its V1 text; acc2 adds c1 but deletes nothing, as its delete flag is
        ' off.
        Check(String.Join("|", lines) = "aliim:login?uid=acc1|aliim:addfriend?uid=acc1&touid=c3&msg=V1|aliim:delfriend?uid=acc1&touid=c3|aliim:login?uid=acc2|aliim:addfriend?uid=acc2&touid=c1&msg=V2", "got " & String.Join("|", lines))
        Check(Names("SELECT WwhInfos FROM tbWangwang ORDER BY WwId") = "1,1", "friends counted up to the quota")
    End Sub

    Public Sub LoginFailsWithoutTheClient()
        Seed("c1")
        Account(101, "acc1", 1)
        Exec("UPDATE tbWwset SET WwsetStr = '/nonexistent' WHERE WwsetId = 11")
        Forms.rm_wwsend.Show()
        Forms.rm_wwsend.startToolStripButton.PerformClick()
        Check(WaitFor(Function() Forms.rm_Wwlogin.LabelState.Text.StartsWith("无法启动"), 10), "says the client can't be started")
        Pump(1500)
        Check(Not isLoginAliIm AndAlso Not Application.OpenForms.OfType(Of rm_Wwsending).Any(), "no sending")
    End Sub
End Class
