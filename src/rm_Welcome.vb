''' <summary>
''' The splash screen My.MyApplication shows while rm_Main loads.
''' </summary>
Public Class rm_Welcome
    Private Sub rm_Welcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelTitle.Text = My.Application.Info.Title
    End Sub
End Class
