Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's windows inside the test process: databases fresh from the build beside the
''' runner (Application.StartupPath), and the message boxes the program shows answered with
''' <see cref="Answer"/> and their texts kept in <see cref="Messages"/>.
''' </summary>
Module TestProgram
    Public Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents Watcher As Timer

    ''' <summary>
    ''' Fresh knowledge base, visits and trial records, as on a first run, new main windows and a
    ''' clear list of messages. The first call keeps the built files as the fresh copies.
    ''' </summary>
    Sub FreshDatabases()
        Directory.SetCurrentDirectory(Application.StartupPath)
        For Each name As String In {"norrino.dll", "userdata.dll"}
            If Not File.Exists(name & ".fresh") Then File.Copy(name, name & ".fresh")
        Next
        File.Copy("norrino.dll.fresh", "norrino.dll", True)
        Directory.CreateDirectory("C:\中医疾病辨治系统")
        File.Copy("userdata.dll.fresh", "C:\中医疾病辨治系统\userdata.dll", True)
        ' The licence records as on a new machine: the test command gives the run a HOME of its own.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(Axzyxt.zyjbStandIn.DefaultRegistryPath, False)
        Forms.MDIParent1 = Nothing
        Forms.Form1 = Nothing
        Messages.Clear()
        Answer = DialogResult.OK
        ' A window timer ticks on the thread that made it, which is the test's.
        If Watcher IsNot Nothing Then Watcher.Dispose()
        Watcher = New Timer With {.Interval = 30, .Enabled = True}
    End Sub

    ''' <summary>
    ''' Shows MDIParent1 (its Load runs the trial check) and logs in as LoginForm1 would.
    ''' </summary>
    Sub StartLoggedIn()
        FreshDatabases()
        Forms.MDIParent1.Show()
        LoginStatus = "yes"
        SecretTokenA = "cccccccccc"
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The program's default form instances (My.Forms), which its own code reaches by class name.
    ''' </summary>
    ReadOnly Property Forms As 中医疾病辨治_辅助_系统.My.MyProject.MyForms
        Get
            Return 中医疾病辨治_辅助_系统.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Stores a name as the knowledge base does.
    ''' </summary>
    Function Enc(ByVal name As String) As String
        Return wrapper.EncryptData(name)
    End Function

    ''' <summary>
    ''' Runs SQL on the knowledge base (strCon_sjk) with ? parameters, and gives the first column
    ''' of the first row, if any.
    ''' </summary>
    Function Sql(ByVal text As String, ParamArray values() As Object) As Object
        Return Query(strCon_sjk, text, values)
    End Function

    ''' <summary>
    ''' The same on the patients' database (strCon).
    ''' </summary>
    Function VisitSql(ByVal text As String, ParamArray values() As Object) As Object
        Return Query(strCon, text, values)
    End Function

    Private Function Query(ByVal connection As String, ByVal text As String, ByVal values() As Object) As Object
        Dim con As New OleDbConnection(connection)
        con.Open()
        Dim cmd As New OleDbCommand(text, con)
        For Each v In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        Dim r As OleDbDataReader = cmd.ExecuteReader()
        Query = If(r.Read(), r(0), Nothing)
        con.Close()
    End Function

    Private Sub Watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watcher.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
            End If
        Next
    End Sub
End Module

''' <summary>
''' Test classes that open the program's windows close them after each test: a Form1 left open until
''' the runner unloads is finalized there, and Mono's ToolStripTextBox finalizer then fails on an
''' already finalized Font.
''' </summary>
Public MustInherit Class ClosesWindows
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.Form1 = Nothing
        Forms.MDIParent1 = Nothing
    End Sub
End Class
