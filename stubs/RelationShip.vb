' Stand-in for the host's outside library DataPLAN_SDK (relationships between records), written from the library's calls.
' The RelationShip table (stubs/schema.sql) lists, for a record, the other entities' records that refer to it.
Imports DataPLAN_SDK.Data.Common
Imports DataPLAN_SDK.Rules.DataAccess

Namespace DataPLAN_SDK.Rules.Common

    Public NotInheritable Class RelationShip

        ''' <summary>The records of other entities that refer to record id of entityName/subType.</summary>
        Public Shared Function Check(entityName As String, subType As Integer, id As Long) As RelationShipDataTable
            Dim DT As New RelationShipDataTable
            Return CType(cmdSelectOwn(DT, "SELECT RefEntityDescription, RefInfo FROM RelationShip WHERE EntityName = @p0 AND SubEntityType = @p1 AND IdEntity = @p2 ORDER BY RefEntityDescription, RefInfo", entityName, subType, id), RelationShipDataTable)
        End Function

        ''' <summary>Lists the rows of dt in a modal form; OK goes ahead, Annulla returns Cancel.</summary>
        Public Shared Function Show(entityName As String, entityDescription As String, subType As String, subDescription As String, id As Long, name As String, image As Image, dt As RelationShipDataTable) As DialogResult
            Using frm As New Form With {.Text = entityDescription, .StartPosition = FormStartPosition.CenterScreen, .Size = New Size(520, 360), .MinimizeBox = False, .ShowInTaskbar = False}
                Dim lbl As New Label With {.Dock = DockStyle.Top, .Height = 40, .Text = "'" & name & "' è collegato a:", .Image = image, .ImageAlign = ContentAlignment.MiddleLeft, .TextAlign = ContentAlignment.MiddleCenter}
                Dim grid As New DataGridView With {.Name = "grid", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .DataSource = dt}
                Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .AutoSize = True}
                Dim btnCancel As New Button With {.Name = "btnCancel", .Text = "Annulla", .DialogResult = DialogResult.Cancel}
                Dim btnOK As New Button With {.Name = "btnOK", .Text = "OK", .DialogResult = DialogResult.OK}
                pnl.Controls.Add(btnCancel)
                pnl.Controls.Add(btnOK)
                frm.Controls.Add(grid)
                frm.Controls.Add(lbl)
                frm.Controls.Add(pnl)
                frm.AcceptButton = btnOK
                frm.CancelButton = btnCancel
                Return frm.ShowDialog()
            End Using
        End Function

    End Class

End Namespace
