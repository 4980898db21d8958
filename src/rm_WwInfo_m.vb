Option Explicit On

Imports System.Windows.Forms
Imports System.Data.SqlClient
Public Class rm_WwInfo_m

    Dim mls As New mlsAliPost

    ''' <summary>
    ''' When isEdit is True, fills the three boxes from the tbWwInfo row whose WwInfoId equals
    ''' iWwInfoId; otherwise they start empty for a new record.
    ''' </summary>
    Private Sub rm_WwInfo_m_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If isEdit = True Then
            Dim sSql As String
            Dim ds As DataSet
            sSql = "SELECT tbWwInfo.WwInfoIs, tbWwInfo.WwInfoIb, tbWwInfo.WwInfoV" _
                & " FROM tbWwInfo" _
                & " WHERE (((tbWwInfo.WwInfoId)=" & iWwInfoId & "))"

            ds = mls.LocalDataSet(sSql, "tb")
            ' If no row matches the id, the boxes stay empty, and a later save still targets that
            ' id.
            If ds.Tables("tb").Rows.Count > 0 Then
                TextBoxWwInfoIs.Text = ds.Tables("tb").Rows(0).Item("WwInfoIs").ToString
                TextBoxWwInfoIb.Text = ds.Tables("tb").Rows(0).Item("WwInfoIb").ToString
                TextBoxWwInfoV.Text = ds.Tables("tb").Rows(0).Item("WwInfoV").ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates the row for iWwInfoId when isEdit is True, or inserts a row under the id from
    ''' GetWwInfoId otherwise.
    ''' </summary>
    Private Sub ButtonAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAccept.Click
        If isEdit = True Then
            ' Each single quote is doubled so text such as it's stays inside its SQL string
            ' literal.
            mls.LocalUpdate("UPDATE tbWwInfo SET tbWwInfo.WwInfoIs = '" & Replace(TextBoxWwInfoIs.Text, "'", "''") _
                & "', tbWwInfo.WwInfoIb = '" & Replace(TextBoxWwInfoIb.Text, "'", "''") _
                & "', tbWwInfo.WwInfoV = '" & Replace(TextBoxWwInfoV.Text, "'", "''") _
                & "' WHERE (((tbWwInfo.WwInfoId)=" & iWwInfoId & "))")
        Else
            mls.LocalUpdate("INSERT INTO tbWwInfo (WwInfoId, WwInfoIs, WwInfoIb, WwInfoV)" _
                & " VALUES ( " & GetWwInfoId() _
                & ",'" & Replace(TextBoxWwInfoIs.Text, "'", "''") _
                & "','" & Replace(TextBoxWwInfoIb.Text, "'", "''") _
                & "','" & Replace(TextBoxWwInfoV.Text, "'", "''") & "')")
        End If

        ' Set before Close so the flag already holds when the dialog returns; the Cancel button
        ' closes without setting it.
        isAccept = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks the id for a new row: one past the highest stored WwInfoId, or 101 when the table is
    ''' empty.
    ''' </summary>
    Private Function GetWwInfoId() As Integer
        Dim sSql As String
        Dim ds As DataSet
        Dim WwInfoId As Integer = 101
        sSql = "SELECT TOP 1 tbWwInfo.WwInfoId FROM tbWwInfo " _
            & " ORDER BY tbWwInfo.WwInfoId DESC"
        ds = mls.LocalDataSet(sSql, "tb")
        If ds.Tables("tb").Rows.Count > 0 Then
            ' For example, a highest stored id of 140 gives 141.
            WwInfoId = ds.Tables("tb").Rows(0).Item(0) + 1
        End If
        Return WwInfoId
    End Function
End Class
