Imports System.Data.OleDb
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' The data.mdb counterpart of clsAliPost: the same members over the working list, accounts,
''' messages and settings, and the registration check kept in tbMacr row 20.
''' </summary>
Public Class mlsAliPost
   Inherits clsAliPost

   Public Overrides Function LocalOleDbConnection() As System.Data.OleDb.OleDbConnection
      Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath + "\data.mdb;Persist Security Info=False")
      Return cn
   End Function

   ''' <summary>
   ''' This machine's code: the address of its first network adapter that has one.
   ''' </summary>
   Public Function MacNumber() As String
      For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
         Dim mac As String = nic.GetPhysicalAddress().ToString()
         If mac <> "" AndAlso mac.Trim("0"c) <> "" Then Return mac
      Next
      Return "000000000000"
   End Function

   ''' <summary>
   ''' The registration code for a machine code, a one-way function of it.
   ''' </summary>
   Public Function RegNumber(ByVal mac As String) As String
      Dim hash() As Byte = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes("iAliPost|" & mac.Trim().ToUpper()))
      Return BitConverter.ToString(hash, 0, 8).Replace("-", "")
   End Function

   ''' <summary>
   ''' True only when tbMacr row 20 holds the registration code of this machine.
   ''' </summary>
   Public Function IsTry() As Boolean
      Dim ds As DataSet = LocalDataSet("SELECT tbMacr.[Text] FROM tbMacr WHERE (((tbMacr.Id)=20))", "tb")
      Return ds.Tables("tb").Rows.Count > 0 AndAlso ds.Tables("tb").Rows(0)(0).ToString() = RegNumber(MacNumber())
   End Function

End Class
