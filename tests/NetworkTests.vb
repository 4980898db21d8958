Imports System.Threading
''' <summary>
''' com.www.Network against the service stand-in, started here on the URL of the setting.
''' </summary>
Public Class NetworkTests
    ''' <summary>
    ''' Deleted first so the check below reads only the order written by this test's NetBuy call.
    ''' </summary>
    Public Sub NetHaveNetBuyAndNetHaveAsync()
        Dim orders As String = Path.Combine(Application.StartupPath, "orders.txt")
        File.Delete(orders)
        Dim service As Process = Process.Start(New ProcessStartInfo("mono", "NetworkService.exe") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' Blocks until the service prints its first line, so no client call is made before the
            ' service has begun writing output.
            service.StandardOutput.ReadLine()
            Dim client As New Global.iAliPost.com.www.Network()
            Check(client.NetHave("0A0B0C0D0E0F", "iAliPost") = False, "NetHave answers False")
            client.NetBuy("0A0B0C0D0E0F", "张三", "李四", "0571-1", "139", "a@b.c", "iAliPost")
            ' The order file must hold exactly the seven NetBuy arguments, in call order, joined
            ' by tabs.
            Check(File.ReadAllText(orders).Trim() = String.Join(vbTab, {"0A0B0C0D0E0F", "张三", "李四", "0571-1", "139", "a@b.c", "iAliPost"}), "the order's fields arrive")
            Dim result As Object = Nothing
            AddHandler client.NetHaveCompleted, Sub(sender, e) result = e.Result
            client.NetHaveAsync("0A0B0C0D0E0F", "iAliPost")
            ' WaitFor pumps messages with DoEvents, so the completed event can run on this thread;
            ' result stays Nothing until it does, for at most 10 seconds.
            Check(WaitFor(Function() result IsNot Nothing, 10) AndAlso result = False, "NetHaveCompleted with False")
        Finally
            ' Killed in Finally so a failing check never leaves the service running into the next
            ' test.
            service.Kill()
        End Try
    End Sub
End Class
