<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets its own copy of the database and a fresh set of the program's default windows;
''' every window left open is disposed after the test.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Friend ReadOnly Property Forms As Global.Runtime_Network_Monitor.My.MyProject.MyForms
        Get
            Return Global.Runtime_Network_Monitor.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Points the program at a new database made from data.sql, then runs the given SQL on it.
    ''' </summary>
    Protected Sub NewDatabase(Optional ByVal sql As String = "")
        databasepath = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".dat")
        ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Ole DB Services=-4; Data Source=" & databasepath
        EnableScanning = True
        Dim script As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.sql"))
        Using cn As New SqliteConnection("Data Source=" & databasepath & ";Journal Mode=Wal")
            cn.Open()
            Call New SqliteCommand(script & sql, cn).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Starts the main window, presses one of its toolbar buttons and returns the window it opened.
    ''' </summary>
    Protected Function OpenFromToolbar(Of T As Form)(ByVal button As Func(Of frmMain, ToolStripButton), ByVal window As Func(Of T)) As T
        Dim main = Forms.frmMain
        Assert.Empty(Messages(AddressOf main.Show))
        Assert.Empty(Messages(AddressOf button(main).PerformClick))
        Assert.True(window().Visible)
        Return window()
    End Function

    ''' <summary>
    ''' Each row of the query as its values joined by "|".
    ''' </summary>
    Protected Function Rows(ByVal sql As String) As List(Of String)
        Dim result As New List(Of String)
        Using cn As New SqliteConnection("Data Source=" & databasepath & ";Journal Mode=Wal")
            cn.Open()
            Dim reader = New SqliteCommand(sql, cn).ExecuteReader()
            While reader.Read()
                Dim values As New List(Of String)
                For Each name As String In sql.Substring(7, sql.IndexOf(" from ") - 7).Split(","c)
                    values.Add(reader(name.Trim()).ToString())
                Next
                result.Add(String.Join("|", values))
            End While
            reader.Close()
        End Using
        Return result
    End Function

    ''' <summary>
    ''' Runs the action and returns the text of every message box it opened; each box is closed as
    ''' soon as it shows.
    ''' </summary>
    Protected Function Messages(ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim closer As New Timer() With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    seen.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                    box.Close()
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>
    ''' Keeps the windows' messages flowing until the condition holds or the time is up.
    ''' </summary>
    Protected Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
            window.Dispose()
        Next
        If databasepath.StartsWith(Path.GetTempPath()) Then
            For Each file As String In Directory.GetFiles(Path.GetTempPath(), Path.GetFileName(databasepath) & "*")
                IO.File.Delete(file)
            Next
        End If
    End Sub
End Class
