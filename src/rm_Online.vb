Public Class rm_Online

    ''' <summary>
    ''' Nothing happens on load, so WebBrowser1 gets no address here.
    ''' </summary>
    Private Sub rm_Online_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
