Public Class rm_Reg
    ''' <summary>
    ''' One mls instance per form, reused on every accept click.
    ''' </summary>
    Dim mls As New mlsAliPost


    Private Sub ButtonAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAccept.Click
        ' The machine code goes through RegNumber unchecked, and the result overwrites the
        ' registration box.
        TextBoxReg.Text = mls.RegNumber(TextBoxMac.Text)

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Close()
    End Sub

End Class
