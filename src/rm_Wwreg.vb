''' <summary>
''' Shows a page named after MolAliPost.sWwUser from the startup folder in WebBrowser1, then
''' permanently deletes that file once the form closes.
''' </summary>
Public Class rm_Wwreg
    Private Sub rm_Wwreg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The path is rebuilt from sWwUser at close, so sWwUser must still hold the value Load
        ' used, or a different file is deleted.
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\" & MolAliPost.sWwUser & ".htm", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
    End Sub

    Private Sub rm_Wwreg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        WebBrowser1.Navigate(New System.Uri(Application.StartupPath & "\" & MolAliPost.sWwUser & ".htm"))
    End Sub
End Class
