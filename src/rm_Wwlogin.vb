''' <summary>
''' Logs the account sLogUserName in through the chat client in sAliWangWangPath. isLoginAliIm turns
''' True once the client has taken the login, which rm_wwsend waits for before it opens
''' rm_Wwsending.
''' </summary>
Public Class rm_Wwlogin

    ''' <summary>
    ''' Hands one command to the client and waits for it; the result is the client's exit code.
    ''' </summary>
    Public Shared Function AliIm(ByVal command As String) As Integer
        Dim psi As New ProcessStartInfo(sAliWangWangPath & "\AliIM.exe", command)
        psi.UseShellExecute = False
        Dim p As Process = Process.Start(psi)
        p.WaitForExit()
        Return p.ExitCode
    End Function

    Private Sub rm_Wwlogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelUser.Text = sLogUserName
        LabelState.Text = "正在登录..."
    End Sub

    Private Sub rm_Wwlogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            isLoginAliIm = (AliIm("aliim:login?uid=" & Uri.EscapeDataString(sLogUserName)) = 0)
            LabelState.Text = IIf(isLoginAliIm, "已登录", "登录失败")
        Catch ex As Exception
            isLoginAliIm = False
            LabelState.Text = "无法启动阿里旺旺：" & ex.Message
        End Try
    End Sub
End Class
