Imports DataPLAN_SDK.Rules.DataAccess
Imports xPlanToolkit.Common.DataTable
Imports PeopleSupplierLibrary.Data
Imports Security = DataPLAN_SDK.Rules.Security.Common

Namespace Rules
Partial Public Module Entity

    ''' <summary>
    ''' Writes one Entity_History row: the record's columns, the current user, the current time
    ''' and the action. It runs inside the caller's transaction.
    ''' </summary>
    Friend Sub AddHistory(ByVal DT As People.EntityDataTable, ByVal Action As DataPLAN_SDK.Rules.Common.Trash.ActionType, ByVal CommandConnection As CommandConnection)
        Dim DT_H As New People.Entity_HistoryDataTable
        Dim row As People.Entity_HistoryRow = DT_H.NewEntity_HistoryRow
        CopyRow(DT.Rows(0), row, DT_H)
        If row.IsIdBankNull Then row.IdBank = 0
        row.HistoryUser = Security.UserName
        row.HistoryDate = Now
        row.HistoryIdAction = Action
        row.HistoryAction = DataPLAN_SDK.Rules.Common.Trash.GetActionTypeString(Action)
        DT_H.Rows.Add(row)
        cmdInsert(DT_H, CommandConnection, False)
    End Sub

End Module
End Namespace
