Imports System.IO
Imports PeopleSupplierLibrary.Controls

' The host's part: it makes the archive from the schema files when it is missing, tells the data
' access where it is, then opens a window holding the library's controls.
Public Module Program
    <STAThread()>
    Public Sub Main()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim archive As String = Path.Combine(dir, Configuration.ConfigurationManager.AppSettings("ArchivePath"))
        If Not File.Exists(archive) Then
            Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & archive)
                cn.Open()
                For Each schema As String In {"People.sql", "schema.sql"}
                    Using cmd = cn.CreateCommand()
                        cmd.CommandText = File.ReadAllText(Path.Combine(dir, schema))
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
        End If
        ' The library's controls load their lists in their constructors, so this comes first.
        DataPLAN_SDK.Rules.DataAccess.ArchivePath = archive

        Application.EnableVisualStyles()
        Dim frm As New Form With {.Text = "Anagrafica", .Width = 1000, .Height = 650}
        ' Mono draws no right-aligned link, so the combo's "Nome:" link is set to the left.
        Dim combo As New ComboPeople With {.Dock = DockStyle.Top, .InsertRowEmpty = True, .BtnTextAlign = System.Drawing.ContentAlignment.MiddleLeft}
        frm.Controls.Add(New Riepilog())
        frm.Controls.Add(combo)
        Application.Run(frm)
    End Sub
End Module
