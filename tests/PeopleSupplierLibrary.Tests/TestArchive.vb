' One archive path and one UI thread at a time: the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh archive for each test, made from the schema files as the host makes it, and a user who
''' answers the library's windows.
''' </summary>
Public Module TestArchive

    Public Function Fresh() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim archive As String = Path.Combine(Path.GetTempPath(), "people_" & Guid.NewGuid.ToString("N") & ".db")
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & archive)
            cn.Open()
            For Each schema As String In {"People.sql", "schema.sql"}
                Using cmd = cn.CreateCommand()
                    cmd.CommandText = File.ReadAllText(Path.Combine(dir, schema))
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        DataPLAN_SDK.Rules.DataAccess.ArchivePath = archive
        Return archive
    End Function

    ''' <summary>Runs plain SQL against the archive, to seed the host's own tables.</summary>
    Public Sub Exec(ByVal sql As String)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & DataPLAN_SDK.Rules.DataAccess.ArchivePath)
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' A modal window that no test answers is closed after 20 s, so a test fails instead of hanging.
    Private ReadOnly FirstSeen As New Dictionary(Of Form, Date)
    Private ReadOnly Watchdog As New Threading.Timer(AddressOf CloseForgotten, Nothing, 5000, 5000)

    Private Sub CloseForgotten(ByVal state As Object)
        SyncLock FirstSeen
            Try
                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
                    If Not FirstSeen.ContainsKey(f) Then FirstSeen(f) = Now
                    If (Now - FirstSeen(f)).TotalSeconds > 20 Then f.BeginInvoke(New Action(AddressOf f.Close))
                Next
            Catch ex As InvalidOperationException
            End Try
        End SyncLock
    End Sub

    ''' <summary>
    ''' Runs action; meanwhile, as a user would, user is shown each modal window that opens until it
    ''' says it has dealt with one.
    ''' </summary>
    Public Sub WhileModal(ByVal user As Func(Of Form, Boolean), ByVal action As Action)
        Dim done As Boolean = False
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList
                                   If Not done AndAlso user(f) Then
                                       done = True
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Clicks the named button of the first modal window that has it. Returns the texts the user saw.
    ''' </summary>
    Public Function Answering(ByVal buttonName As String, ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        WhileModal(Function(f)
                       Dim b = f.Controls.Find(buttonName, True)
                       If b.Length = 0 Then Return False
                       seen.Add(f.Text & " " & TextOf(f))
                       CType(b(0), Button).PerformClick()
                       Return True
                   End Function, action)
        Return seen
    End Function

    Private Function TextOf(ByVal parent As Control) As String
        Return String.Join(" ", parent.Controls.Cast(Of Control).Select(Function(c) c.Text & " " & TextOf(c)))
    End Function

End Module
