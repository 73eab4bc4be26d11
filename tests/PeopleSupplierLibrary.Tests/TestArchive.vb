''' <summary>
''' A fresh archive for each test, made from the schema files as the host makes it, and a user who
''' answers the library's dialogs.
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

    ''' <summary>
    ''' While a modal window opens, clicks the named button of the first open form that has it, as a
    ''' user would. Returns the texts the user saw, one per click.
    ''' </summary>
    Public Function Answering(ByVal buttonName As String, ByVal action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   Dim b = f.Controls.Find(buttonName, True)
                                   If b.Length > 0 AndAlso f.Modal Then
                                       seen.Add(f.Text & " " & TextOf(f))
                                       CType(b(0), Button).PerformClick()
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
        Return seen
    End Function

    Private Function TextOf(ByVal parent As Control) As String
        Return String.Join(" ", parent.Controls.Cast(Of Control).Select(Function(c) c.Text & " " & TextOf(c)))
    End Function

End Module
