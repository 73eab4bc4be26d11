Imports DataPLAN_SDK.Rules.DataAccess
Imports PeopleSupplierLibrary.Data
Imports Security = DataPLAN_SDK.Rules.Security.Common

Namespace Rules
''' <summary>
''' The contacts of a person or supplier record. Ownership of the connection works as in
''' Entity.AddNew: commit, rollback and close only when the call opened it.
''' </summary>
Public Module Entity_Contact

    ''' <summary>
    ''' Inserts one contact, keyed by the record (IdEntity) and its number (IdContact). The
    ''' permission check runs before any connection is opened.
    ''' </summary>
    Friend Sub AddNew(ByVal IdEntity As Long, ByVal IdContact As Long, ByVal Name As String, ByVal Phone As String, ByVal Email As String, ByVal Fax As String, ByVal NoteExtra As String, Optional ByVal CommandConnection As CommandConnection = Nothing)
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Add)
        Dim AddTransaction As Boolean = False
        Try
            ' When no connection is passed, the call opens its own and sets AddTransaction, so
            ' only the call that opened the connection commits, rolls back and closes it. A
            ' caller's connection is left open and uncommitted for the caller to finish.
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            Dim DT As New People.Entity_ContactDataTable
            Dim row As People.Entity_ContactRow = DT.NewEntity_ContactRow
            row.Id = IdEntity
            row.IdContact = IdContact
            row.Name = Name
            row.Phone = Phone
            row.Email = Email
            row.Fax = Fax
            row.NoteExtra = NoteExtra
            DT.Rows.Add(row)
            ' False: no generated ID is asked for, because the key is IdEntity together with
            ' IdContact.
            cmdInsert(DT, CommandConnection, False)
            If AddTransaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes every contact row of the record in one statement. A record with no contacts deletes
    ''' nothing and does not fail.
    ''' </summary>
    Friend Sub Delete(ByVal IdEntity As Long, Optional ByVal CommandConnection As CommandConnection = Nothing)
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Add)
        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            Dim DT As New People.Entity_ContactDataTable
            ' IdEntity is bound as @p0 rather than written into the SQL text.
            cmdDelete(DT.TableName, " WHERE " & DT.IdColumn.Caption & " = @p0", CommandConnection, IdEntity)
            If AddTransaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
    End Sub

    Public Function GetList(ByVal IdEntity As Long, Optional ByVal CommandConnection As CommandConnection = Nothing) As People.Entity_ContactDataTable
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Read)
        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            Dim DT As New People.Entity_ContactDataTable
            ' The rows come back ordered by IdContact, so the grid lists contacts in their
            ' numbering order.
            cmdSelect(DT, "SELECT * FROM " & DT.TableName & " WHERE " & DT.IdColumn.Caption & " = @p0 ORDER BY " & DT.IdContactColumn.Caption, CommandConnection, IdEntity)
            ' The read is committed too, which ends the transaction before the Finally block
            ' closes the connection.
            If AddTransaction Then CommandConnection.Transaction.Commit()
            Return DT
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
    End Function

End Module
End Namespace
