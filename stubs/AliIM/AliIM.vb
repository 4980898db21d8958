' Stand-in for the chat client (AliIM.exe), a Windows program that can't be had here. It takes
' what the program hands it, aliim:login / sendmsg / addfriend / delfriend with URL-escaped
' values, appends each command decoded as one line to AliIM.log beside itself (a line break in a
' message is written as \n), and exits 0.
Module AliIM
    Function Main(ByVal args() As String) As Integer
        ' The program starts this as <folder>\AliIM.exe, and off Windows a backslash separates no folder.
        Dim log As String = Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, "/"c)), "AliIM.log")
        For Each command As String In args
            File.AppendAllText(log, Uri.UnescapeDataString(command).Replace(vbCrLf, "\n").Replace(vbLf, "\n") & Environment.NewLine)
        Next
        Return 0
    End Function
End Module
