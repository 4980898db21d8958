Imports System.Data
Public Class rm_WwSet_m

    ''' <summary>
    ''' All reads and writes in this form go through this one instance's LocalDataSet and
    ''' LocalUpdate methods.
    ''' </summary>
    Private mls As New mlsAliPost

#Region "rm_WwSet_m_Load"
    Private Sub rm_WwSet_m_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When isEdit is set, the fields are filled from the tbWangwang row whose WwId equals
        ' iWwId. Otherwise the designer defaults stay: limits of 1024 and 150, with all three
        ' boxes checked.
        If isEdit Then
            Dim strSQL As String = "SELECT tbWangwang.WwId, tbWangwang.WwText, tbWangwang.WwInfo, tbWangwang.WwhInfo, tbWangwang.WwhInfos, tbWangwang.WwhIs, tbWangwang.WwhIs_d, tbWangwang.WwIs, tbWangwang.WwInfoId FROM tbWangwang WHERE (tbWangwang.WwId)=" & iWwId
            Dim ds As DataSet
            ds = mls.LocalDataSet(strSQL, "tb")
            ' If no row matches iWwId, the form keeps its defaults, and Accept still runs an
            ' UPDATE against that id.
            If ds.Tables("tb").Rows.Count > 0 Then
                Me.TextBoxWwText.Text = ds.Tables("tb").Rows(0).Item("WwText").ToString
                ' A stored limit must lie within the control's Minimum and Maximum (1 to 5000
                ' here, 0 to 5000 for WwhInfo), or setting Value throws
                ' ArgumentOutOfRangeException.
                Me.NumericUpDownWwInfo.Value = CDec(ds.Tables("tb").Rows(0).Item("WwInfo"))
                Me.NumericUpDownWwhInfo.Value = CDec(ds.Tables("tb").Rows(0).Item("WwhInfo"))
                Me.TextBoxWwInfoId.Text = ds.Tables("tb").Rows(0).Item("WwInfoId").ToString
                Me.CheckBoxWwIs.Checked = CBool(ds.Tables("tb").Rows(0).Item("WwIs"))
                Me.CheckBoxWwhIs.Checked = CBool(ds.Tables("tb").Rows(0).Item("WwhIs"))
                Me.CheckBoxWwhIs_d.Checked = CBool(ds.Tables("tb").Rows(0).Item("WwhIs_d"))

            End If
        End If
    End Sub
#End Region

#Region "ButtonAccept_Click"
    '确定
    Private Sub ButtonAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAccept.Click
        If isEdit Then
            ' Apostrophes in the name are doubled so it stays one SQL string literal. The Booleans
            ' are concatenated as True/False, and Val turns non-numeric WwInfoId text into 0 (for
            ' example, "12ab" becomes 12).
            mls.LocalUpdate("UPDATE tbWangwang SET tbWangwang.WwText = '" & Replace(Me.TextBoxWwText.Text, "'", "''") & "', tbWangwang.WwInfo = " & Me.NumericUpDownWwInfo.Value & ", tbWangwang.WwhInfo = " & Me.NumericUpDownWwhInfo.Value & ", tbWangwang.WwIs = " & Me.CheckBoxWwIs.Checked & " , tbWangwang.WwhIs = " & Me.CheckBoxWwhIs.Checked & " , tbWangwang.WwhIs_d = " & Me.CheckBoxWwhIs_d.Checked & " , tbWangwang.WwInfoId = " & Val(Me.TextBoxWwInfoId.Text) & " WHERE (((tbWangwang.WwId)=" & iWwId & "))")
        Else
            If Me.TextBoxWwText.Text.Contains("*") Then
                Dim fmt As String = ""
                Dim n1 As Integer
                Dim n2 As Integer
                Dim n3 As Integer
                Dim n4 As Integer
                ' fmt gets one zero per character of the start text, so the start sets the pad
                ' width. For example, name "shop*" with start "001" and end "012" gives fmt "000"
                ' and the names shop001 through shop012.
                For n1 = 1 To Me.TextBoxNubs.Text.Length
                    fmt = fmt & "0"
                Next
                ' The range is inclusive; if the end is below the start, nothing is inserted.
                ' Empty or non-numeric range text saves nothing and leaves the form open.
                If Not Integer.TryParse(Me.TextBoxNubs.Text, n2) Or Not Integer.TryParse(Me.TextBoxNube.Text, n3) Then
                    MessageBox.Show("批量生成的起止编号必须是数字", "提示", MessageBoxButtons.OK)
                    Exit Sub
                End If
                For n4 = n2 To n3
                    ' Every "*" is replaced before quotes are doubled. GetWwId runs once per row,
                    ' so each insert sees the previous one's id.
                    mls.LocalUpdate("INSERT INTO tbWangwang (WwId, WwText, WwInfo, WwhInfo, WwIs, WwhIs, WwhIs_d, WwInfoId) VALUES ( " & GetWwId() & ",'" & Replace(Replace(Me.TextBoxWwText.Text, "*", Format(n4, fmt)), "'", "''") & "'," & Me.NumericUpDownWwInfo.Value & "," & Me.NumericUpDownWwhInfo.Value & "," & Me.CheckBoxWwIs.Checked & "," & Me.CheckBoxWwhIs.Checked & "," & Me.CheckBoxWwhIs_d.Checked & "," & Val(Me.TextBoxWwInfoId.Text) & ")")
                Next
            Else
                mls.LocalUpdate("INSERT INTO tbWangwang (WwId, WwText, WwInfo, WwhInfo, WwIs, WwhIs, WwhIs_d, WwInfoId) VALUES ( " & GetWwId() & ",'" & Replace(Me.TextBoxWwText.Text, "'", "''") & "'," & Me.NumericUpDownWwInfo.Value & "," & Me.NumericUpDownWwhInfo.Value & "," & Me.CheckBoxWwIs.Checked & "," & Me.CheckBoxWwhIs.Checked & "," & Me.CheckBoxWwhIs_d.Checked & "," & Val(Me.TextBoxWwInfoId.Text) & ")")
            End If

        End If
        ' Set only on this path; Cancel closes through its DialogResult without touching it.
        isAccept = True
        Me.Close()
    End Sub
#End Region

#Region "GetWwId"
    '获得ID
    Private Function GetWwId() As Integer
        ' 101 is the id used for an empty table; otherwise the result is the highest WwId plus one
        ' (230 gives 231).
        Dim nId As Integer = 101
        Dim ds As DataSet
        ds = mls.LocalDataSet("SELECT TOP 1 tbWangwang.WwId FROM tbWangwang  ORDER BY tbWangwang.WwId DESC", "tb")
        If ds.Tables("tb").Rows.Count > 0 Then
            nId = CInt(ds.Tables("tb").Rows(0).Item(0) + 1)
        End If
        Return nId
    End Function
#End Region

#Region "TextBoxWwInfoId_MouseClick"
    '选择信息
    Private Sub TextBoxWwInfoId_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBoxWwInfoId.MouseClick
        ' The box takes whatever iWwInfoId holds after the dialog closes, even if nothing new was
        ' picked.
        isSelect = True
        rm_WwInfo.ShowDialog()
        Me.TextBoxWwInfoId.Text = CStr(iWwInfoId)
        rm_WwInfo.Dispose()
    End Sub
#End Region

    '判断是否需要批量生成
    Private Sub TextBoxWwText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxWwText.TextChanged
        ' The range boxes show only while the name holds "*", the same test Accept uses before
        ' reading them.
        If Me.TextBoxWwText.Text.Contains("*") Then
            Me.TextBoxNubs.Visible = True
            Me.TextBoxNube.Visible = True
        Else
            Me.TextBoxNubs.Visible = False
            Me.TextBoxNube.Visible = False
        End If
    End Sub

End Class
