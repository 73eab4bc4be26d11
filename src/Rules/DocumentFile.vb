' Database access for document files attached to an entity, covering insert, update, delete and
' queries by entity or by file id. Every routine first calls HavePermission for the configured
' entity name, then runs on either a caller-supplied CommandConnection or one it opens itself from
' the archive connection string. A routine that opens its own connection also owns its
' transaction: it commits on success, rolls back on any exception and closes the connection in
' Finally. With a supplied connection it does none of these, so several calls can share one
' transaction that the caller commits.
Option Explicit On
Option Strict On

Imports DataPLAN_SDK.Data.Common
Imports DataPLAN_SDK.Rules.DataAccess
Imports DataPLAN_SDK.Rules.Security.Common

Namespace Rules
Public Module DocumentFile
#Region "Métodos"

    ''' <summary>
    ''' Builds one typed row in a fresh table and hands it to cmdInsert; the Id column receives the
    ''' owning entity's id, not the document file's own key.
    ''' </summary>
    Friend Sub AddNew(ByVal IdEntity As Long, ByVal FileBody() As Byte, ByVal FileName As String, _
                      ByVal FileExtension As String, ByVal FileDescription As String, _
                      Optional ByVal CommandConnection As CommandConnection = Nothing)
        HavePermission(PeopleSupplierLibrary.Rules.Setting.Common.EntityName, PermitionType.Insert)

        ' True only when this call created the connection, so only then is the transaction
        ' committed, rolled back or closed here.
        Dim NewTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(PeopleSupplierLibrary.Rules.Setting.Archive.StringConnection)
                NewTransaction = True
            End If

            Dim DocumentFileDT As New Entity_DocumentFileDataTable
            Dim DocumentFileRow As Entity_DocumentFileRow = _
                CType(DocumentFileDT.NewRow, Entity_DocumentFileRow)

            With DocumentFileRow
                .Id = IdEntity
                .FileBody = FileBody
                .FileName = FileName
                .FileExtension = FileExtension
                .FileDescription = FileDescription
            End With
            DocumentFileDT.Rows.Add(DocumentFileRow)

            ' Runs on the same CommandConnection as the caller, if one was supplied, so the insert
            ' joins that transaction.
            cmdInsert(DocumentFileDT, CommandConnection, False)

            If NewTransaction Then
                CommandConnection.Transaction.Commit()
            End If
        Catch ex As Exception
            ' The exception is rethrown after rollback, so callers still see the failure.
            If NewTransaction Then
                CommandConnection.Transaction.Rollback()
            End If
            Throw ex
        Finally
            ' Runs on success and on failure, so a connection opened here is never left open; a
            ' supplied one stays open for its owner.
            If NewTransaction Then
                CommandConnection.Connection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads the existing row by IdDocumentFile, overwrites every editable column, including the
    ''' owning entity id, and saves it with cmdModify.
    ''' </summary>
    Friend Sub Modify(ByVal IdDocumentFile As Long, ByVal IdEntity As Long, ByVal FileBody() As Byte, _
                      ByVal FileName As String, ByVal FileExtension As String, _
                      ByVal FileDescription As String, _
                      Optional ByVal CommandConnection As CommandConnection = Nothing)
        HavePermission(PeopleSupplierLibrary.Rules.Setting.Common.EntityName, PermitionType.Insert)

        Dim NewTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(PeopleSupplierLibrary.Rules.Setting.Archive.StringConnection)
                NewTransaction = True
            End If

            ' Passing the same connection makes GetSingle read inside this transaction and leaves
            ' commit and close to this method or its caller.
            Dim DocumentFileDT As Entity_DocumentFileDataTable = GetSingle(IdDocumentFile, _
                                                                         CommandConnection)

            ' Assumes the lookup returned a row; for an unknown IdDocumentFile the table is empty,
            ' Rows(0) throws, and the catch rolls back any transaction opened here.
            DocumentFileDT.Rows(0).Item(DocumentFileDT.IdColumn) = IdEntity
            DocumentFileDT.Rows(0).Item(DocumentFileDT.FileBodyColumn) = FileBody
            DocumentFileDT.Rows(0).Item(DocumentFileDT.FileNameColumn) = FileName
            DocumentFileDT.Rows(0).Item(DocumentFileDT.FileExtensionColumn) = FileExtension
            DocumentFileDT.Rows(0).Item(DocumentFileDT.FileDescriptionColumn) = FileDescription

            cmdModify(DocumentFileDT, CommandConnection)

            If NewTransaction Then
                CommandConnection.Transaction.Commit()
            End If
        Catch ex As Exception
            If NewTransaction Then
                CommandConnection.Transaction.Rollback()
            End If
            Throw ex
        Finally
            If NewTransaction Then
                CommandConnection.Connection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Removes the row whose IdDocumentFile equals Id; the typed table is created only to supply
    ''' its table name and column caption.
    ''' </summary>
    Friend Sub Delete(ByVal Id As Integer, Optional ByVal CommandConnection As CommandConnection = Nothing)
        HavePermission(PeopleSupplierLibrary.Rules.Setting.Common.EntityName, PermitionType.Insert)

        Dim NewTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(PeopleSupplierLibrary.Rules.Setting.Archive.StringConnection)
                NewTransaction = True
            End If

            Dim DocumentFileDT As New Entity_DocumentFileDataTable

            ' The column caption is used as the SQL column name; for Id 7 the filter reads " WHERE
            ' <caption> = 7".
            cmdDelete(DocumentFileDT.TableName, " WHERE " & _
                     DocumentFileDT.IdDocumentFileColumn.Caption & _
                      " = " & CStr(Id), CommandConnection)

            If NewTransaction Then
                CommandConnection.Transaction.Commit()
            End If
        Catch ex As Exception
            If NewTransaction Then
                CommandConnection.Transaction.Rollback()
            End If
            Throw ex
        Finally
            If NewTransaction Then
                CommandConnection.Connection.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns every document file whose Id column matches the entity id, which may be zero rows.
    ''' </summary>
    Friend Function GetList(ByVal IdEntity As Long, _
                            Optional ByVal CommandConnection As CommandConnection = Nothing) _
                            As Entity_DocumentFileDataTable
        HavePermission(PeopleSupplierLibrary.Rules.Setting.Common.EntityName, PermitionType.QueriesOnly)

        Dim NewTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(PeopleSupplierLibrary.Rules.Setting.Archive.StringConnection)
                NewTransaction = True
            End If

            Dim DocumentDT As New Entity_DocumentFileDataTable
            Dim DS As Entity_DocumentFileDataTable

            ' Filters on the entity column; IdEntity 42 yields "SELECT * FROM <table> WHERE
            ' <caption>=42".
            Dim strSQL As String = "SELECT * FROM " & DocumentDT.TableName _
                                     & " WHERE " & DocumentDT.IdColumn.Caption _
                                     & "=" & CStr(IdEntity)

            ' cmdSelect fills the empty typed table; the result is cast back to the typed table so
            ' callers get typed rows.
            DS = CType(cmdSelect(DocumentDT, strSQL, CommandConnection), _
                        Entity_DocumentFileDataTable)

            ' Committing after a read only closes out the transaction of a connection opened here.
            If NewTransaction Then
                CommandConnection.Transaction.Commit()
            End If
            Return DS
        Catch ex As Exception
            If NewTransaction Then
                CommandConnection.Transaction.Rollback()
            End If
            Throw ex
        Finally
            If NewTransaction Then
                CommandConnection.Connection.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Public lookup by document file key, also used by Modify to fetch the row it updates.
    ''' </summary>
    Public Function GetSingle(ByVal IdDocumentFile As Long, _
                              Optional ByVal CommandConnection As CommandConnection = Nothing) _
                              As Entity_DocumentFileDataTable
        HavePermission(PeopleSupplierLibrary.Rules.Setting.Common.EntityName, PermitionType.QueriesOnly)

        Dim NewTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(PeopleSupplierLibrary.Rules.Setting.Archive.StringConnection)
                NewTransaction = True
            End If

            Dim DocumentDT As New Entity_DocumentFileDataTable
            Dim DS As Entity_DocumentFileDataTable

            ' Filters on the IdDocumentFile column rather than the entity column, so at most the
            ' rows with that key are returned.
            Dim strSQL As String = "SELECT * FROM " & DocumentDT.TableName _
                                     & " WHERE " & DocumentDT.IdDocumentFileColumn.Caption _
                                     & "=" & CStr(IdDocumentFile)

            DS = CType(cmdSelect(DocumentDT, strSQL, CommandConnection), _
                        Entity_DocumentFileDataTable)

            If NewTransaction Then
                CommandConnection.Transaction.Commit()
            End If
            ' Return inside Try still runs Finally, so a connection opened here is closed before
            ' the caller uses the table.
            Return DS
        Catch ex As Exception
            If NewTransaction Then
                CommandConnection.Transaction.Rollback()
            End If
            Throw ex
        Finally
            If NewTransaction Then
                CommandConnection.Connection.Close()
            End If
        End Try
    End Function

#End Region 'Métodos

End Module
End Namespace
