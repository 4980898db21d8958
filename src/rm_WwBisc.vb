''' <summary>
''' Loads four settings records into the dialog and writes them back when the user accepts; each
''' record holds one numeric, one text and one yes/no value.
''' </summary>
Public Class rm_WwBisc
    ''' <summary>
    ''' The same instance runs the load query in ControlInit and all twelve updates in
    ''' ButtonAccept_Click.
    ''' </summary>
    Private mls As New mlsAliPost()

    Private Sub rm_WwBisc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combo boxes must be filled before ControlInit sets their SelectedIndex from stored
        ' values, or those assignments would be out of range.
        Call ComboBoxBind()
        Call ControlInit()
    End Sub

    ''' <summary>
    ''' Fills the hour list with "00" to "23" and the minute list with "00" to "59", so an item's
    ''' index equals its number; for example, index 7 shows "07".
    ''' </summary>
    Private Sub ComboBoxBind()
        Dim i As Integer
        Dim a As String

        i = 0
        Do
            a = i.ToString
            If i < 10 Then
                a = "0" & i.ToString
            End If
            hComboBox.Items.Add(a)
            i += 1
        Loop Until i > 23
        hComboBox.EndUpdate()
        ' The defaults of 01:30 are replaced by the stored time once ControlInit runs.
        hComboBox.SelectedIndex = 1


        i = 0
        Do
            a = i.ToString
            If i < 10 Then
                a = "0" & i.ToString
            End If
            mComboBox.Items.Add(a)
            i += 1
        Loop Until i > 59
        mComboBox.EndUpdate()
        mComboBox.SelectedIndex = 30
    End Sub

    Private Sub AutoTimeCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoTimeCheckBox.CheckedChanged
        AutoTimePanel.Enabled = AutoTimeCheckBox.Checked
    End Sub

    ''' <summary>
    ''' Rows are read by position after sorting by WwsetId, so rows 0 to 3 must be ids 11 to 14, the
    ''' records ButtonAccept_Click writes. Item 1 is the numeric value, item 2 the text and item 3
    ''' the yes/no value.
    ''' </summary>
    Private Sub ControlInit()
        Dim rdsAliPost As DataSet

        rdsAliPost = mls.LocalDataSet("SELECT tbWwset.WwsetId, tbWwset.WwsetInt, tbWwset.WwsetStr, tbWwset.WwsetBit FROM tbWwset ORDER BY tbWwset.WwsetId", "tbWwset")
        ' The stored values must fall within the spinners' ranges (3–15 and 3–99) and the hour and
        ' minute index ranges, or the assignment throws.
        tNumericUpDown.Value = rdsAliPost.Tables("tbWwset").Rows(0).Item(1)
        dNumericUpDown.Value = rdsAliPost.Tables("tbWwset").Rows(1).Item(1)
        hComboBox.SelectedIndex = rdsAliPost.Tables("tbWwset").Rows(2).Item(1)
        mComboBox.SelectedIndex = rdsAliPost.Tables("tbWwset").Rows(3).Item(1)
        WwPathTextBox.Text = rdsAliPost.Tables("tbWwset").Rows(0).Item(2).ToString
        ComboBoxWenhou.Text = rdsAliPost.Tables("tbWwset").Rows(1).Item(2).ToString
        TextBoxQianming.Text = rdsAliPost.Tables("tbWwset").Rows(2).Item(2).ToString
        TextBoxWebInformation.Text = rdsAliPost.Tables("tbWwset").Rows(3).Item(2).ToString

        ' Setting these Checked values raises the CheckedChanged handlers when the value changes,
        ' so the stored flags also enable or disable the dependent controls.
        AutoTimeCheckBox.Checked = rdsAliPost.Tables("tbWwset").Rows(0).Item(3)
        CheckBoxWenhou.Checked = rdsAliPost.Tables("tbWwset").Rows(1).Item(3)
        CheckBoxQianming.Checked = rdsAliPost.Tables("tbWwset").Rows(2).Item(3)
        CheckBoxGuanji.Checked = rdsAliPost.Tables("tbWwset").Rows(3).Item(3)
    End Sub

    Private Sub WwPathTextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WwPathTextBox.MouseClick
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.MyComputer
        ' The dialog's result is not checked. Because the path is preset to the current text,
        ' cancelling leaves the text as it was.
        FolderBrowserDialog1.SelectedPath = WwPathTextBox.Text
        FolderBrowserDialog1.ShowDialog()

        If FolderBrowserDialog1.SelectedPath <> "" Then
            WwPathTextBox.Text = FolderBrowserDialog1.SelectedPath
        End If
        FolderBrowserDialog1.Dispose()
    End Sub

    Private Sub WwLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles WwLinkLabel.LinkClicked
        System.Diagnostics.Process.Start("http://alitalk.alibaba.com.cn/index.html")
    End Sub

    ''' <summary>
    ''' Saves the three values of each of records 11 to 14, then passes the chosen send time to
    ''' dtWwAuto.
    ''' </summary>
    Private Sub ButtonAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAccept.Click
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetInt = " & tNumericUpDown.Value & " WHERE (((tbWwset.WwsetId)=11))")
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetInt = " & dNumericUpDown.Value & " WHERE (((tbWwset.WwsetId)=12))")
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetInt = " & hComboBox.SelectedIndex & " WHERE (((tbWwset.WwsetId)=13))")
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetInt = " & mComboBox.SelectedIndex & " WHERE (((tbWwset.WwsetId)=14))")

        ' Single quotes are doubled to keep the text a valid SQL literal; for example, "it's" is
        ' stored as 'it''s'.
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetStr = '" & Replace(WwPathTextBox.Text, "'", "''") & "' WHERE (((tbWwset.WwsetId)=11))")
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetStr = '" & Replace(ComboBoxWenhou.Text, "'", "''") & "' WHERE (((tbWwset.WwsetId)=12))")
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetStr = '" & Replace(TextBoxQianming.Text, "'", "''") & "' WHERE (((tbWwset.WwsetId)=13))")
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetStr = '" & Replace(TextBoxWebInformation.Text, "'", "''") & "' WHERE (((tbWwset.WwsetId)=14))")

        ' Checked adds "True" or "False" into the statement text.
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetBit = " & AutoTimeCheckBox.Checked & " WHERE (((tbWwset.WwsetId)=11))")
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetBit = " & CheckBoxWenhou.Checked & " WHERE (((tbWwset.WwsetId)=12))")
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetBit = " & CheckBoxQianming.Checked & " WHERE (((tbWwset.WwsetId)=13))")
        Call mls.LocalUpdate("UPDATE tbWwset SET tbWwset.WwsetBit = " & CheckBoxGuanji.Checked & " WHERE (((tbWwset.WwsetId)=14))")

        ' Builds today's date with the selected hour and minute. Indexes 8 and 5 give "<today>
        ' 8:5:00", which CDate parses as 08:05 today.
        dtWwAuto = CDate(System.DateTime.Now.Date & " " & hComboBox.SelectedIndex & ":" & mComboBox.SelectedIndex & ":00")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The greeting list can be edited only while greetings are switched on.
    ''' </summary>
    Private Sub CheckBoxWenhou_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWenhou.CheckedChanged
        ComboBoxWenhou.Enabled = CheckBoxWenhou.Checked
    End Sub

    ''' <summary>
    ''' The signature text can be edited only while signatures are switched on.
    ''' </summary>
    Private Sub CheckBoxQianming_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxQianming.CheckedChanged
        TextBoxQianming.Enabled = CheckBoxQianming.Checked
    End Sub
End Class
