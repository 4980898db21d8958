Imports System.Windows.Forms

Public Class rm_Buyr

    ''' <summary>
    ''' One instance serves both the Load handler and the accept button.
    ''' </summary>
    Private mls As New mlsAliPost
    Private Sub rm_Buyr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' TextBoxMac is read-only, so the later check always compares against this value.
        TextBoxMac.Text = mls.MacNumber()

        ' When IsTry is true the code box is locked, and Accept returns before any check.
        If mls.IsTry() Then
            TextBoxReg.Text = "正式版"
            TextBoxReg.ReadOnly = True
        End If
        
    End Sub

    Private Sub ButtonAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAccept.Click

        If mls.IsTry() Then

            MessageBox.Show("恭喜您，已是正式版", "注册", MessageBoxButtons.OK, MessageBoxIcon.None)
            Return

        End If


        ' Only an exact match with what RegNumber gives for the shown machine code is saved, into
        ' row Id 20 of tbMacr; quotes are doubled to keep the text one SQL literal.
        If TextBoxReg.Text = mls.RegNumber(TextBoxMac.Text) Then

            Call mls.LocalUpdate("UPDATE tbMacr SET tbMacr.[Text] = '" & TextBoxReg.Text.Replace("'", "''") & "' WHERE (((tbMacr.Id)=20))")
            MessageBox.Show("恭喜您，注册成功", "注册", MessageBoxButtons.OK, MessageBoxIcon.None)

        Else

            MessageBox.Show("您输入的注册码有误", "提示", MessageBoxButtons.OK, MessageBoxIcon.None)

        End If

    End Sub

 
End Class
