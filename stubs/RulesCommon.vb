' Stand-in for the host's outside library DataPLAN_SDK (shared rules on its own tables), written from the library's calls.
' The tables are in the same archive; their DDL is stubs/schema.sql.
Imports DataPLAN_SDK.Data.Common
Imports DataPLAN_SDK.Rules.DataAccess

Namespace DataPLAN_SDK.Rules.Common

    Public NotInheritable Class Feature_Entity_Default
        ''' <summary>The features the host defines for an entity; FeatureValue starts empty. cc Nothing: own connection.</summary>
        Public Shared Function GetList(entityName As String, cc As CommandConnection) As Feature_Entity_DefaultDataTable
            Dim DT As New Feature_Entity_DefaultDataTable
            Dim sql As String = "SELECT IdFeature, Description, IdType FROM Feature_Entity_Default WHERE EntityName = @p0 ORDER BY IdFeature"
            If cc IsNot Nothing Then Return CType(cmdSelect(DT, sql, cc, entityName), Feature_Entity_DefaultDataTable)
            Return CType(cmdSelectOwn(DT, sql, entityName), Feature_Entity_DefaultDataTable)
        End Function
    End Class

    Public NotInheritable Class Common_DataPLAN_Bank
        Public Shared Function GetList() As Common_DataPLAN_BankDataTable
            Dim DT As New Common_DataPLAN_BankDataTable
            Return CType(cmdSelectOwn(DT, "SELECT Id, NameComplete FROM Common_DataPLAN_Bank ORDER BY NameComplete"), Common_DataPLAN_BankDataTable)
        End Function
    End Class

    Public NotInheritable Class Trash
        Public Enum ActionType
            Add = 0
            Modify = 1
            Delete = 2
            UnDelete = 3
        End Enum

        Public Shared Function GetActionTypeString(id As Short) As String
            Select Case id
                Case ActionType.Add : Return "Inserimento"
                Case ActionType.Modify : Return "Modifica"
                Case ActionType.Delete : Return "Cestinato"
                Case ActionType.UnDelete : Return "Ripristinato"
                Case Else : Return String.Empty
            End Select
        End Function
    End Class

    Public NotInheritable Class Entity
        Public Class SearchFilter
            Public Name As String = String.Empty
        End Class
    End Class

End Namespace
