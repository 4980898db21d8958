Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Object
''' <summary>
''' Each method builds its own connection and runs one SQL string from the caller, either executing
''' it, testing it for rows, or binding its result to a control.
''' </summary>
Public Class clsAliPost
   Public Overridable Function LocalOleDbConnection() As System.Data.OleDb.OleDbConnection
      ' The database file is looked up next to the executable, and the connection is returned
      ' unopened.
      Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath + "\alibaba.mdb;Persist Security Info=False")
      Return cn
   End Function

   Public Sub LocalUpdate(ByVal MySql As String)
      Dim cn As OleDbConnection = LocalOleDbConnection()
      Dim cm As New OleDbCommand(MySql, cn)
      cn.Open()
      Try
         cm.ExecuteNonQuery()
      Finally
         cn.Close()
      End Try
   End Sub

   Public Function LocalDataSet(ByVal MySql As String, ByVal Tb As String) As DataSet
      ' When the connection is closed, Fill opens and closes it itself, and the result table is
      ' named by Tb.
      Dim da As New OleDbDataAdapter(MySql, LocalOleDbConnection())
      Dim ds As New DataSet
      da.Fill(ds, Tb)
      LocalDataSet = ds
   End Function

   Public Sub DataGridViewBind(ByVal MySql As String, ByVal GridViewName As DataGridView)
      Dim ds As DataSet
      ds = LocalDataSet(MySql, "tb")
      ' With no rows, the grid is hidden rather than cleared, so its earlier data source stays in
      ' place.
      If ds.Tables("tb").Rows.Count > 0 Then
         GridViewName.DataSource = ds.Tables("tb").DefaultView
         GridViewName.Visible = True
         GridViewName.SelectionMode = DataGridViewSelectionMode.FullRowSelect
         GridViewName.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
         GridViewName.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
         GridViewName.AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
         GridViewName.RowHeadersVisible = False
         GridViewName.AllowUserToAddRows = False
         GridViewName.MultiSelect = True
         GridViewName.ReadOnly = True
      Else
         GridViewName.Visible = False
      End If
   End Sub

   Public Function IsHave(ByVal vstr As String) As Boolean
      Dim dr As OleDbDataReader
      Dim cm As OleDbCommand
      cm = New OleDbCommand(vstr, LocalOleDbConnection())
      cm.Connection.Open()
      Try
         dr = cm.ExecuteReader()
         ' This returns True when the query yields at least one row; no column values are read.
         IsHave = dr.Read()
      Finally
         cm.Connection.Close()
      End Try
   End Function

   Public Sub ComboBoxBind(ByVal MySql As String, ByVal DropDownListName As ComboBox)
      Dim ds As DataSet
      ds = LocalDataSet(MySql, "tb")
      If ds.Tables("tb").Rows.Count > 0 Then
         DropDownListName.DataSource = ds.Tables("tb").DefaultView
         ' The query must return at least two columns: the first becomes the value and the second
         ' the displayed text.
         DropDownListName.ValueMember = ds.Tables("tb").Columns(0).ColumnName
         DropDownListName.DisplayMember = ds.Tables("tb").Columns(1).ColumnName
         DropDownListName.Enabled = True
         DropDownListName.SelectedValue = ds.Tables("tb").Rows(0)(0)
      Else
         ' An empty result only disables the box, and its earlier items remain.
         DropDownListName.Enabled = False
      End If
   End Sub

End Class
