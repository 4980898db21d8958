Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs every public Sub of the classes named *Tests in this assembly, from the folder that holds
''' the program and its data files (Application.StartupPath), with fresh databases for each test.
''' It answers message boxes and runs the actions queued for dialogs while a test waits on them.
''' </summary>
Public Module Runner
    ''' <summary>The program's default form instances, as its own code reaches them.</summary>
    Friend ReadOnly Property Forms As Global.iAliPost.My.MyProject.MyForms
        Get
            Return Global.iAliPost.My.MyProject.Forms
        End Get
    End Property
    Public Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly pending As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private WithEvents Watcher As New System.Windows.Forms.Timer With {.Interval = 50}

    <STAThread>
    Function Main(ByVal args() As String) As Integer
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim passed As Integer = 0, failed As Integer = 0
        Watcher.Start()
        For Each t As Type In GetType(Runner).Assembly.GetTypes().Where(Function(x) x.Name.EndsWith("Tests")).OrderBy(Function(x) x.Name)
            For Each m As MethodInfo In t.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
                If args.Length > 0 AndAlso Not args.Contains(m.Name) Then Continue For
                ResetData()
                Try
                    m.Invoke(Activator.CreateInstance(t), Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & t.Name & "." & m.Name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & ex.InnerException.ToString())
                End Try
                CloseAll()
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

    ''' <summary>
    ''' Makes alibaba.mdb, Null.mdb and data.mdb anew from the shipped schema, and clears the
    ''' program's globals and answers.
    ''' </summary>
    Sub ResetData()
        For Each pair As String() In {New String() {"alibaba", "alibaba"}, New String() {"Null", "alibaba"}, New String() {"data", "data"}}
            File.Delete(pair(0) & ".mdb")
            Sqlite(pair(0) & ".mdb", ".read db/" & pair(1) & ".sql")
        Next
        Messages.Clear()
        pending.Clear()
        Answer = DialogResult.OK
        sWhere = ""
        isTryb = False
    End Sub

    ''' <summary>
    ''' Runs one command of the sqlite3 shell on a database file and returns what it prints.
    ''' </summary>
    Function Sqlite(ByVal file As String, ByVal command As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("sqlite3", """" & file & """ """ & command & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    ''' <summary>
    ''' Raises a control's event as the user's action would, through its protected On method.
    ''' </summary>
    Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    Sub CloseAll()
        pending.Clear()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Pump(50)
    End Sub

    ''' <summary>
    ''' Runs the action once on the next form of that name that shows, a dialog mostly.
    ''' </summary>
    Sub OnForm(ByVal name As String, ByVal action As Action(Of Form))
        pending.Add(New KeyValuePair(Of String, Action(Of Form))(name, action))
    End Sub

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
                Continue For
            End If
            Dim index As Integer = pending.FindIndex(Function(p) p.Key = f.GetType().Name)
            If index >= 0 Then
                Dim action As Action(Of Form) = pending(index).Value
                pending.RemoveAt(index)
                ' Run after this tick returns, so that a dialog the action opens is answered too.
                f.BeginInvoke(action, f)
            End If
        Next
    End Sub

    Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    Sub Check(ByVal condition As Boolean, ByVal what As String)
        If Not condition Then Throw New Exception("expected: " & what)
    End Sub

    Function Rows(ByVal sql As String, Optional ByVal alibaba As Boolean = False) As DataTable
        Return If(alibaba, New clsAliPost, New mlsAliPost).LocalDataSet(sql, "tb").Tables("tb")
    End Function

    Function Names(ByVal sql As String, Optional ByVal alibaba As Boolean = False) As String
        Return String.Join(",", Rows(sql, alibaba).Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", r.ItemArray)))
    End Function

    Sub Exec(ByVal sql As String, Optional ByVal alibaba As Boolean = False)
        Dim data As clsAliPost = If(alibaba, New clsAliPost, New mlsAliPost)
        data.LocalUpdate(sql)
    End Sub

    ''' <summary>
    ''' Three made-up companies in alibaba.mdb, one of them with an apostrophe in its name.
    ''' </summary>
    Sub SeedCompanies()
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName, CompanyCheck, CompanyTrust, CompanyManPattern, CompanyTrustId, CompanyLinkman, CompanySex, CompanyProvince, CompanyCity) VALUES (1, '杭州丝绸有限公司', '已核实', '企业会员', '生产加工', 'silk01', '王', '先生', '浙江', '杭州')", True)
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName, CompanyCheck, CompanyTrust, CompanyManPattern, CompanyTrustId, CompanyLinkman, CompanySex, CompanyProvince, CompanyCity) VALUES (2, 'O''Neil Trading', '未核实', '个人会员', '经销批发', 'oneil', '李', '女士', '广东', '广州')", True)
        Exec("INSERT INTO tbCompany (CompanyId, CompanyName, CompanyCheck, CompanyTrust, CompanyManPattern, CompanyTrustId, CompanyLinkman, CompanySex, CompanyProvince, CompanyCity) VALUES (3, '宁波五金厂', '已核实', '普通会员', '招商代理', 'nbwj', '张', '女士', '浙江', '宁波')", True)
    End Sub
End Module
