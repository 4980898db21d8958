' Stand-in for one member of Mono's Visual Basic run-time library that fails here:
' My.Computer.FileSystem.DeleteFile(file, showUI, recycle) looks for a folder of that name and
' throws, so rm_Wwreg could not delete the account page. Compiled into the program on non-Windows
' builds, this puts a proxy in front of My.Computer.FileSystem that hands the other members the
' program calls on to the run-time library and deletes the file itself.
Imports Microsoft.VisualBasic.FileIO

Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New FileSystemStandIn(MyBase.FileSystem)
    End Class

    Friend Class FileSystemStandIn
        Private ReadOnly library As Microsoft.VisualBasic.MyServices.FileSystemProxy

        Public Sub New(ByVal proxy As Microsoft.VisualBasic.MyServices.FileSystemProxy)
            library = proxy
        End Sub

        Public Function FileExists(ByVal file As String) As Boolean
            Return library.FileExists(file)
        End Function

        Public Function ReadAllText(ByVal file As String, ByVal encoding As System.Text.Encoding) As String
            Return library.ReadAllText(file, encoding)
        End Function

        Public Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean, ByVal encoding As System.Text.Encoding)
            library.WriteAllText(file, text, append, encoding)
        End Sub

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption)
            System.IO.File.Delete(file)
        End Sub
    End Class
End Namespace
