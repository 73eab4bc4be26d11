Imports DataPLAN_SDK.Data.Common
Imports DataPLAN_SDK.Rules.DataAccess
Imports PeopleSupplierLibrary.Data
Imports Security = DataPLAN_SDK.Rules.Security.Common

Namespace Rules
''' <summary>
''' The values of the entity's features (defined by the host in Feature_Entity_Default) for one
''' record. Ownership of the connection works as in Entity.AddNew.
''' </summary>
Public Module Feature

    ''' <summary>
    ''' Inserts one stored value: the record, the feature's ID and its value.
    ''' </summary>
    Friend Sub AddNew(ByVal IdEntity As Long, ByVal IdFeature As String, ByVal FeatureValue As String, Optional ByVal CommandConnection As CommandConnection = Nothing)
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Add)
        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            Dim DT As New People.FeatureDataTable
            DT.AddFeatureRow(IdEntity, IdFeature, FeatureValue)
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
    ''' Deletes every stored feature value of the record. A record with none does not fail.
    ''' </summary>
    Friend Sub Delete(ByVal IdEntity As Long, Optional ByVal CommandConnection As CommandConnection = Nothing)
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Add)
        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            Dim DT As New People.FeatureDataTable
            cmdDelete(DT.TableName, " WHERE " & DT.IdColumn.Caption & " = @p0", CommandConnection, IdEntity)
            If AddTransaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The entity's feature definitions with this record's stored values filled in. A feature the
    ''' record has no value for gets an empty string.
    ''' </summary>
    Public Function GetList(ByVal IdEntity As Long, Optional ByVal CommandConnection As CommandConnection = Nothing) As Feature_Entity_DefaultDataTable
        ' Starts from the feature definitions rather than the stored values. A feature defined
        ' later still appears with "", and a stored value for a feature that is no longer defined
        ' is left out.
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Read)
        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            ' The definitions are read on the same connection as the stored values, so both come
            ' from one transaction when the call owns it.
            Dim DT As Feature_Entity_DefaultDataTable = DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList(Setting.Common.EntityName, CommandConnection)
            Dim DT_V As New People.FeatureDataTable
            cmdSelect(DT_V, "SELECT * FROM " & DT_V.TableName & " WHERE " & DT_V.IdColumn.Caption & " = @p0", CommandConnection, IdEntity)
            For Each row As Feature_Entity_DefaultRow In DT.Rows
                ' This is a primary-key lookup on the stored values. IdFeature is turned into a
                ' string to match the key's type. For example, definitions F1 and F2 with only F1
                ' stored as "x" give F1 = "x" and F2 = "".
                Dim stored As People.FeatureRow = DT_V.FindByIdFeatureId(CStr(row.IdFeature), IdEntity)
                ' A stored NULL is treated the same as a missing value and shown as "".
                If IsNothing(stored) OrElse stored.IsFeatureValueNull Then
                    row.FeatureValue = String.Empty
                Else
                    row.FeatureValue = stored.FeatureValue
                End If
            Next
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
