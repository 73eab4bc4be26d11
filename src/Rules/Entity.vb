' Implements the rules for people records: permission checks, interactive validation,
' transactional add, modify, soft and hard delete, history queries, searches, today's birthdays,
' printing and opening the single-record form. Each write method can run inside a caller's
' CommandConnection, or create its own from the archive connection string and then commit, roll
' back and close it itself. AddNew and Modify validate first, then write the main row and its
' history entry, then write the entity's contacts and feature values under the same connection.
' The two SearchFilter searches build SQL WHERE text by concatenation, with apostrophes doubled,
' exclude trashed rows, and then filter the loaded rows in memory by feature values.
Imports System.Data.SqlClient
Imports DataPLAN_SDK.Data.Common
Imports DataPLAN_SDK.Rules.Common
Imports DataPLAN_SDK.Rules.Security
Imports DataPLAN_SDK.Rules.DataAccess
Imports xPlanToolkit.Common.DataTable
Imports xPlanToolkit.SQL
Imports xPlanToolkit.Windows.Form
Imports PeopleSupplierLibrary.Forms.Entity
Imports PeopleSupplierLibrary.Data
Imports DataPLAN_SDK.Data.Security
Imports Security = DataPLAN_SDK.Rules.Security.Common
Namespace Rules
Partial Public Module Entity

#Region "Rules"
    ''' <summary>
    ''' Search criteria for the filter-based GetList; every string field that is left empty adds no
    ''' condition, and the criteria that are set are combined with AND.
    ''' </summary>
    Public Class SearchFilter

        Public Name As String = String.Empty
        Public Address As String = String.Empty
        Public DateBirth As String = String.Empty
        Public FiscalCode As String = String.Empty
        Public PIVA As String = String.Empty
        Public Phone As String = String.Empty
        Public Email As String = String.Empty
        Public Web As String = String.Empty
        Public IdBank As String = String.Empty

        ''' <summary>
        ''' Filled at construction with the default feature list for this entity; each row's
        ''' FeatureValue acts as one feature criterion, and an empty value means that feature is not
        ''' filtered on.
        ''' </summary>
        Public Feature As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable = DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList(Rules.Setting.Common.EntityName, Nothing)

        ''' <summary>
        ''' Blanks every feature value but keeps the rows, so the filter stops restricting by
        ''' features while the feature list stays loaded.
        ''' </summary>
        Public Sub Feature_Clear()
            For Each row As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In Feature.Rows
                row.FeatureValue = String.Empty
            Next
        End Sub


    End Class

    ''' <summary>
    ''' Checks only the first row of DT. The user may override a missing fiscal code, a duplicate
    ''' VAT number and a duplicate fiscal code; answering No throws. A missing name together with a
    ''' missing firm cannot be overridden and is checked last, so the user may confirm earlier
    ''' prompts and still have the record rejected.
    ''' </summary>
    Friend Sub Validated(ByVal DT As People.EntityDataTable)
        Dim row As DataRow = DT.Rows(0)

        Dim result As Boolean = False

        If row(DT.FiscalCodeColumn) = String.Empty Then
            ' result becomes True only when the user answers No, and that case aborts the caller
            ' before any database work starts.
            result = xPlanToolkit.Windows.Form.MessageBox.Dialog.Show("Non è stato inserito il codice fiscale, procedere comunque?", "Codice fiscale mancante...", MessageBoxButtons.YesNo, xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Warning) = DialogResult.No
            If result Then Throw New Exception("Operazione interrotta dall'utente.")
        End If

        ' AndAlso skips the lookup when no VAT number was entered. The row's own Id is passed so
        ' that, on Modify, the stored copy of the same record is not counted as a duplicate. The
        ' lookup returns True on any error, so a failed query also produces this prompt.
        result = row(DT.PIVAColumn) <> String.Empty AndAlso IsPIvaPresent(row(DT.PIVAColumn), row(DT.IdColumn))
        If result Then
            result = xPlanToolkit.Windows.Form.MessageBox.Dialog.Show("Partita IVA già presente, procedere comunque?", "Codice fiscale mancante...", MessageBoxButtons.YesNo, xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Warning) = DialogResult.No
            If result Then Throw New Exception("Operazione interrotta dall'utente.")
        End If

        result = row(DT.FiscalCodeColumn) <> String.Empty AndAlso IsFiscalCodePresent(row(DT.FiscalCodeColumn), row(DT.IdColumn))
        If result Then
            result = xPlanToolkit.Windows.Form.MessageBox.Dialog.Show("Codice fiscale già presente, procedere comunque?", "Codice fiscale mancante...", MessageBoxButtons.YesNo, xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Warning) = DialogResult.No
            If result Then Throw New Exception("Operazione interrotta dall'utente.")
        End If

        ' Both name and firm must be empty to fail; either one alone is enough to pass.
        result = (row(DT.NameColumn) = String.Empty And row(DT.FirmColumn) = String.Empty)
        If result Then
            Throw New Exception("E' necessario inserire almeno il nome o la società.")
        End If
    End Sub

    ''' <summary>
    ''' Returns the new Id. The permission check and Validated both run before any connection is
    ''' created, so a refusal or a user cancel leaves nothing to roll back.
    ''' </summary>
    Friend Function AddNew(ByVal DT As People.EntityDataTable, ByVal DT_EC As People.Entity_ContactDataTable, ByVal DT_Feature As Feature_Entity_DefaultDataTable, Optional ByVal CommandConnection As CommandConnection = Nothing) As Long
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Add)
        Validated(DT)
        Dim AddTransaction As Boolean = False
        Dim id As Long
        Try
            ' Without a caller connection, this method owns the new connection and its
            ' transaction: it commits, rolls back and closes them. With a caller connection, it
            ' leaves all three to the caller.
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            ' The new key comes back from cmdInsert and is written into the row before AddHistory,
            ' so the history entry carries the real Id.
            id = cmdInsert(DT, CommandConnection, True)
            DT.Rows(0)(DT.IdColumn) = id
            AddHistory(DT, DataPLAN_SDK.Rules.Common.Trash.ActionType.Add, CommandConnection)

            ' Contacts and feature values are inserted under the new Id on the same connection.
            ' When this method owns the transaction, a failure in any of these inserts also rolls
            ' back the main row.
            For Each row As People.Entity_ContactRow In DT_EC.Rows
                Entity_Contact.AddNew(id, row.IdContact, row.Name, row.Phone, row.Email, row.Fax, row.NoteExtra, CommandConnection)
            Next
            For Each row As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In DT_Feature.Rows
                Feature.AddNew(id, row.IdFeature, row.FeatureValue, CommandConnection)
            Next
            If AddTransaction Then CommandConnection.Transaction.Commit()

        Catch ex As Exception
            ' Rolled back only when owned; otherwise the exception reaches the caller, who decides
            ' whether to roll back.
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
        Return id
    End Function

    ''' <summary>
    ''' Needs the same Add permission as AddNew; Trash, UnTrash and Delete check it as well.
    ''' </summary>
    Friend Sub Modify(ByVal DT_M As People.EntityDataTable, ByVal DT_EC As People.Entity_ContactDataTable, ByVal DT_Feature As Feature_Entity_DefaultDataTable, Optional ByVal CommandConnection As CommandConnection = Nothing)
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Add)
        Validated(DT_M)
        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            Dim id As Long = DT_M.Rows(0)(DT_M.IdColumn)
            ' Reloads the stored row by Id and copies the edited first row of DT_M onto it, so
            ' cmdModify writes from a row loaded in this transaction. An Id with no stored row
            ' makes the Rows(0) access throw.
            Dim DT As People.EntityDataTable = GetSingle(id, CommandConnection)
            CopyRow(DT_M.Rows(0), DT.Rows(0), DT)


            cmdModify(DT, CommandConnection)
            AddHistory(DT, DataPLAN_SDK.Rules.Common.Trash.ActionType.Modify, CommandConnection)
            ' Contacts and feature values are replaced wholesale: all existing ones for the Id are
            ' deleted, then the passed rows are inserted. An empty DT_EC or DT_Feature therefore
            ' leaves the entity with none.
            Entity_Contact.Delete(id, CommandConnection)
            For Each row As People.Entity_ContactRow In DT_EC.Rows
                Entity_Contact.AddNew(id, row.IdContact, row.Name, row.Phone, row.Email, row.Fax, row.NoteExtra, CommandConnection)
            Next

            Feature.Delete(id, CommandConnection)
            For Each row As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In DT_Feature.Rows
                Feature.AddNew(id, row.IdFeature, row.FeatureValue, CommandConnection)
            Next

            If AddTransaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: sets IsTrashed and records a Delete history entry; the row stays in the table
    ''' and UnTrash can restore it. Returns Cancel if the user stops at the relationship dialog,
    ''' otherwise OK.
    ''' </summary>
    Friend Function Trash(ByVal Id As Integer, Optional ByVal CommandConnection As CommandConnection = Nothing) As DialogResult
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Add)

        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If

            Dim DT As People.EntityDataTable = GetSingle(Id, CommandConnection)

            ' Looks up other records related to this entity. When any exist, the user is shown
            ' them and may cancel. That return happens before any write, and Finally still closes
            ' an owned connection.
            Dim DT_R As RelationShipDataTable = RelationShip.Check(Setting.Common.EntityName, -1, Id)
            If DT_R.Rows.Count > 0 Then
                If RelationShip.Show(Setting.Common.EntityName, Setting.Common.EntityDescription, "-1", String.Empty, Id, DT.Rows(0)(DT.NameCompleteColumn), My.Resources.users, DT_R) = DialogResult.Cancel Then Return DialogResult.Cancel
            End If

            DT.Rows(0)(DT.IsTrashedColumn) = True
            cmdModify(DT, CommandConnection)
            AddHistory(DT, DataPLAN_SDK.Rules.Common.Trash.ActionType.Delete, CommandConnection)
            If AddTransaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
        Return Windows.Forms.DialogResult.OK
    End Function

    ''' <summary>
    ''' Reverses Trash by clearing IsTrashed and recording an UnDelete entry. Unlike Trash, no
    ''' relationship check is made. GetSingle does not filter out trashed rows, which is why the
    ''' trashed record can be loaded here.
    ''' </summary>
    Public Sub UnTrash(ByVal Id As Integer, Optional ByVal CommandConnection As CommandConnection = Nothing)
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Add)

        Dim AddTransaction As Boolean = False
        Try

            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If

            Dim DT As People.EntityDataTable = GetSingle(Id, CommandConnection)
            DT.Rows(0)(DT.IsTrashedColumn) = False
            cmdModify(DT, CommandConnection)
            AddHistory(DT, DataPLAN_SDK.Rules.Common.Trash.ActionType.UnDelete, CommandConnection)
            If AddTransaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Physical delete of the entity row by Id. This method writes no history entry and does not
    ''' call Entity_Contact.Delete or Feature.Delete.
    ''' </summary>
    Public Sub Delete(ByVal Id As Integer, Optional ByVal CommandConnection As CommandConnection = Nothing)
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Add)

        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If

            Dim DT As New People.EntityDataTable
            ' The DataTable is created only to supply the table and key column names; Id is
            ' numeric, so it is concatenated without quotes.
            cmdDelete(DT.TableName, " WHERE " & DT.IdColumn.Caption & " = " & Id, CommandConnection)
            If AddTransaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the history rows for one entity Id, with display text added. It always opens and
    ''' commits its own connection.
    ''' </summary>
    Public Function GetHistoryList(ByVal id As Long) As People.Entity_HistoryDataTable
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Read)
        Dim CommandConnection As New CommandConnection(Setting.Archive.StringConnection)
        Try
            Dim s As String
            Dim DT As New People.Entity_HistoryDataTable
            s = "SELECT * FROM " & DT.TableName & " WHERE " & DT.TableName & "." & DT.IdColumn.Caption & "=" & id
            DT = cmdSelect(DT, s, CommandConnection)

            ' The bank list is read once here and then searched in memory for each history row.
            Dim DT_Bank As DataPLAN_SDK.Data.Common.Common_DataPLAN_BankDataTable = DataPLAN_SDK.Rules.Common.Common_DataPLAN_Bank.GetList

            For Each row As People.Entity_HistoryRow In DT
                row.HistoryAction = DataPLAN_SDK.Rules.Common.Trash.GetActionTypeString(row.HistoryIdAction)
                ' Only rows with a positive IdBank get a bank name. If no bank matches, indexing
                ' the empty Select result throws, and the catch writes a placeholder text in its
                ' place.
                If row.IdBank > 0 Then
                    Try
                        row.Bank = DT_Bank.Select(DT_Bank.IdColumn.Caption & "=" & row.IdBank)(0)(DT_Bank.NameCompleteColumn.Caption)
                    Catch ex As Exception
                        row.Bank = "Non presente"
                    End Try
                End If
            Next

            CommandConnection.Transaction.Commit()
            Return DT
        Catch ex As Exception
            CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            CommandConnection.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Lists entity actions by user and date range, shaped as user-action rows: the entity name and
    ''' description are fixed, the sub-type is -1 and the sub-description is '-'.
    ''' </summary>
    Public Function GetHistoryList(ByVal HistoryUsername As String, ByVal HistoryDateFrom As Date, ByVal HistoryDateTo As Date) As DataPLAN_SDK.Data.Security.Security_UserActionDataTable
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Read)
        Dim CommandConnection As New CommandConnection(Setting.Archive.StringConnection)
        Try

            Dim s As String
            Dim DT_Result As New DataPLAN_SDK.Data.Security.Security_UserActionDataTable
            Dim DT As New People.Entity_HistoryDataTable

            s = "Select " & DT.IdColumn.Caption & ", " & DT.NameCompleteColumn.Caption & " AS " & DT_Result.NameColumn.Caption & ", '" & Setting.Common.EntityName & "' AS " & DT_Result.EntityNameColumn.Caption & ", '" & Setting.Common.EntityDescription & "' AS " & DT_Result.EntityDescriptionColumn.Caption & ", -1 AS " & DT_Result.SubEntityTypeColumn.Caption & ", '-' AS " & DT_Result.SubEntityDescriptionColumn.Caption & ", " & DT.HistoryUserColumn.Caption & ", " & DT.HistoryDateColumn.Caption & ", " & DT.HistoryIdActionColumn.Caption & ", " & DT.IsTrashedColumn.Caption & " FROM " & DT.TableName & " WHERE "

            ' An empty username means all users. Apostrophes are doubled so the name stays inside
            ' the SQL literal.
            If HistoryUsername.Length > 0 Then
                s &= DT.HistoryUserColumn.Caption & "='" & Replace(HistoryUsername, "'", "''") & "' AND "
            End If

            ' The range starts at midnight of HistoryDateFrom (inclusive) and ends before 23:59:59
            ' of HistoryDateTo (exclusive). For From = day D and To = day D+2, rows from D
            ' 00:00:00 up to D+2 23:59:58 qualify.
            s &= DT.HistoryDateColumn.Caption & ">=" & QueryFormat.DateTime(New Date(HistoryDateFrom.Year, HistoryDateFrom.Month, HistoryDateFrom.Day, 0, 0, 0)) & " AND " & DT.HistoryDateColumn.Caption & "<" & QueryFormat.DateTime(New Date(HistoryDateTo.Year, HistoryDateTo.Month, HistoryDateTo.Day, 23, 59, 59)) & " ORDER BY " & DT_Result.IdColumn.Caption & "," & DT_Result.HistoryUserColumn.Caption & "," & DT_Result.HistoryDateColumn.Caption

            DT_Result = cmdSelect(DT_Result, s, CommandConnection)

            For Each row As DataPLAN_SDK.Data.Security.Security_UserActionRow In DT_Result
                ' Action codes are turned into readable text after loading, since the query
                ' returns only the numeric action id.
                row.HistoryAction = DataPLAN_SDK.Rules.Common.Trash.GetActionTypeString(row.HistoryIdAction)
            Next

            FillImage(DT_Result, DT_Result.ImageColumn.Caption, My.Resources.users)

            CommandConnection.Transaction.Commit()
            Return DT_Result

        Catch ex As Exception
            CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            CommandConnection.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Wraps DT as the single report data source, named "People_" followed by DT.ToString, and
    ''' opens a preview of rptEntity.rdlc under MdiParent.
    ''' </summary>
    Friend Sub Print(ByVal DT As People.EntityDataTable, ByVal MdiParent As System.Windows.Forms.Form)
        Dim ListDS As New List(Of xPlanToolkit.Windows.Form.Report.DataSourceObject)
        Dim DS As New xPlanToolkit.Windows.Form.Report.DataSourceObject
        DS.Name = "People_" & DT.ToString
        DS.Value = DT
        ListDS.Add(DS)
        DataPLAN_SDK.Rules.Report.Preview(Setting.Common.EntityNameParent, Setting.Common.EntityName, "rptEntity.rdlc", ListDS, Setting.Common.EntityDescription, MdiParent, Nothing)
    End Sub

#End Region

#Region "Get"

    ''' <summary>
    ''' Lightweight list for cross-entity lookups: only Id, full name and fixed entity columns are
    ''' returned, and only Filter.Name is applied.
    ''' </summary>
    Public Function GetList(ByVal Filter As DataPLAN_SDK.Rules.Common.Entity.SearchFilter) As DataPLAN_SDK.Data.Common.EntityDataTable
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Read)
        Dim CommandConnection As New CommandConnection(Setting.Archive.StringConnection)
        Try
            Dim s As String
            Dim Condition As String
            Dim DT As New DataPLAN_SDK.Data.Common.EntityDataTable
            Dim DT_P As New People.EntityDataTable

            Condition = String.Empty

            ' The pattern is built inside the SQL as '%' concatenated with the escaped text and
            ' '%', so the name matches as a substring.
            If Filter.Name <> "" Then Condition &= " AND " & DT.NameCompleteColumn.Caption & " Like '%' & '" & Replace(Filter.Name, "'", "''") & "' & '%'"

            s = "SELECT " & DT_P.IdColumn.Caption & ", " & DT_P.NameCompleteColumn.Caption & ", '" & Setting.Common.EntityName & "' AS " & DT.EntityNameColumn.Caption & ", '" & Setting.Common.EntityDescription & "' AS " & DT.EntityDescriptionColumn.Caption & ", -1 AS " & DT.SubEntityTypeColumn.Caption & ", '-' AS " & DT.SubEntityDescriptionColumn.Caption & " FROM " & DT_P.TableName

            If Condition.Length > 0 Then
                ' Mid is 1-based, so starting at 6 drops the five characters of the leading " AND
                ' ", which is then added back. For example, " AND X Like ..." becomes "X Like ..."
                ' and then " AND X Like ...", which the next line places after the IsTrashed test.
                Condition = " AND " & Mid(Condition, 6, Condition.Length)
            End If
            Condition = " WHERE " & DT_P.IsTrashedColumn.Caption & "=FALSE" & Condition

            Dim result As DataPLAN_SDK.Data.Common.EntityDataTable = cmdSelect(DT, s & Condition & " ORDER By " & DT_P.NameCompleteColumn.Caption, CommandConnection)
            CommandConnection.Transaction.Commit()
            Return result
        Catch ex As Exception
            CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            CommandConnection.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Full search. SQL handles the column criteria, then rows are removed in memory if they fail
    ''' any feature criterion. Invalid DateBirth or IdBank text makes CDate or CLng throw, and the
    ''' exception is rethrown after rollback.
    ''' </summary>
    Public Function GetList(ByVal filter As SearchFilter, Optional ByVal CommandConnection As CommandConnection = Nothing) As People.EntityDataTable
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Read)
        Dim AddTransaction As Boolean = False
        Dim DT As New People.EntityDataTable
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            Dim Condition As String

            Condition = String.Empty

            If filter.Name <> "" Then Condition &= " AND " & DT.NameCompleteColumn.Caption & " Like '%' & '" & Replace(filter.Name, "'", "''") & "' & '%'"
            If filter.Address <> "" Then Condition &= " AND " & DT.AddressCompleteColumn.Caption & " Like '%' & '" & Replace(filter.Address, "'", "''") & "' & '%'"
            If filter.DateBirth <> "" Then Condition &= " AND " & DT.DateBirthColumn.Caption & " =" & QueryFormat.DateTime(CDate(filter.DateBirth))
            If filter.Email <> "" Then Condition &= " AND " & DT.EmailColumn.Caption & " Like '%' & '" & Replace(filter.Email, "'", "''") & "' & '%'"
            If filter.Web <> "" Then Condition &= " AND " & DT.WebColumn.Caption & " Like '%' & '" & Replace(filter.Web, "'", "''") & "' & '%'"
            ' Fiscal code must match exactly, while the VAT number, name, address, e-mail and web
            ' fields match as substrings.
            If filter.FiscalCode <> "" Then Condition &= " AND " & DT.FiscalCodeColumn.Caption & " = '" & Replace(filter.FiscalCode, "'", "''") & "'"
            If filter.IdBank <> "" Then Condition &= " AND " & DT.IdBankColumn.Caption & " = " & CLng(filter.IdBank)
            ' One phone value is tried against the home, office, mobile and fax columns. The
            ' parentheses keep the ORs from breaking the surrounding AND chain.
            If filter.Phone <> "" Then Condition &= " AND (" & DT.PhoneHomeColumn.Caption & " Like '%' & '" & Replace(filter.Phone, "'", "''") & "' & '%' OR " & DT.PhoneOfficeColumn.Caption & " Like '%' & '" & Replace(filter.Phone, "'", "''") & "' & '%' OR " & DT.PhoneMobileColumn.Caption & " Like '%' & '" & Replace(filter.Phone, "'", "''") & "' & '%' OR " & DT.PhoneFaxColumn.Caption & " Like '%' & '" & Replace(filter.Phone, "'", "''") & "' & '%')"
            If filter.PIVA <> "" Then Condition &= " AND " & DT.PIVAColumn.Caption & " Like '%' & '" & Replace(filter.PIVA, "'", "''") & "' & '%'"

            If Condition.Length > 0 Then
                Condition = " AND " & Mid(Condition, 6, Condition.Length)
            End If
            Condition = " WHERE " & DT.IsTrashedColumn.Caption & "=FALSE" & Condition
            ' The filtered SQL already includes IsTrashed=FALSE, and the string overload runs it
            ' on the same connection.
            DT = GetList(Condition, CommandConnection)


            Dim dr_Dfeat As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow()
            ' Collects the feature criteria that have a value; the array is reused below for
            ' per-entity matches.
            dr_Dfeat = filter.Feature.Select(filter.Feature.FeatureValueColumn.Caption & "<>''")

            ' Per-entity feature lookups happen only when at least one feature criterion is set,
            ' which avoids one query per row otherwise.
            If dr_Dfeat.Length > 0 Then
                ' Loops backward so that deleting a row never shifts the index of rows not yet
                ' visited.
                For i As Integer = DT.Rows.Count - 1 To 0 Step -1
                    Dim row As People.EntityRow = DT.Rows(i)

                    Dim DT_VP As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable
                    DT_VP = Feature.GetList(row.Id, CommandConnection)
                    For Each row_fq As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In filter.Feature.Rows
                        Dim c_f As String
                        ' Type 5 features match as a substring using DataTable.Select wildcards;
                        ' other types need an exact value, and an empty value adds no test.
                        If row_fq.IdType = 5 Then
                            c_f = DT_VP.FeatureValueColumn.Caption & " Like '*" & Replace(row_fq.FeatureValue, "'", "''") & "*'"
                        Else
                            If row_fq.FeatureValue <> String.Empty Then
                                c_f = DT_VP.FeatureValueColumn.Caption & "='" & Replace(row_fq.FeatureValue, "'", "''") & "'"
                            Else
                                c_f = String.Empty
                            End If
                        End If
                        If c_f <> String.Empty Then
                            ' The entity passes this criterion only if it has a row for this
                            ' feature id whose value satisfies the test. On the first failure the
                            ' row is deleted and the feature loop ends. For example, a criterion
                            ' of feature 3 = 'X' removes every entity with no feature 3 row equal
                            ' to 'X'.
                            dr_Dfeat = DT_VP.Select(DT_VP.IdFeatureColumn.Caption & "=" & row_fq.IdFeature & " AND " & c_f)
                            If dr_Dfeat.Length = 0 Then
                                row.Delete()
                                Exit For
                            End If
                        End If
                    Next
                Next
                ' Commits the deletions made in the loop, so the returned table holds only rows
                ' that matched every feature criterion.
                DT.AcceptChanges()
            End If
            If AddTransaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
        Return DT
    End Function

    ''' <summary>
    ''' Runs Condition verbatim after the table name and orders by full name. The caller must supply
    ''' the WHERE keyword and any escaping, and trashed rows are not excluded unless Condition does
    ''' so.
    ''' </summary>
    Public Function GetList(ByVal Condition As String, Optional ByVal CommandConnection As CommandConnection = Nothing) As People.EntityDataTable
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Read)
        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If

            Dim s As String
            Dim DT As New People.EntityDataTable
            s = "SELECT * FROM " & DT.TableName
            s &= " " & Condition
            s &= " ORDER BY " & DT.NameCompleteColumn.Caption
            DT = cmdSelect(DT, s, CommandConnection)
            If AddTransaction Then CommandConnection.Transaction.Commit()
            Return DT
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns a table that has no rows when Id does not exist; callers that read Rows(0) then
    ''' throw.
    ''' </summary>
    Public Function GetSingle(ByVal Id As Long, Optional ByVal CommandConnection As CommandConnection = Nothing) As People.EntityDataTable
        Security.HavePermission(Setting.Common.EntityName, Security.PermitionType.Read)
        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If
            Dim DT As New People.EntityDataTable
            Dim result As People.EntityDataTable = GetList(" WHERE " & DT.IdColumn.Caption & " = " & Id, CommandConnection)
            If AddTransaction Then CommandConnection.Transaction.Commit()
            Return result
        Catch ex As Exception
            If AddTransaction Then CommandConnection.Transaction.Rollback()
            Throw ex
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' True when another non-trashed entity, other than the given id, has exactly this VAT number.
    ''' It uses its own connection, and any error also yields True.
    ''' </summary>
    Public Function IsPIvaPresent(ByVal piva As String, ByVal id As Integer) As Boolean
        Dim result As Boolean
        Try
            Dim DT As New People.EntityDataTable
            Dim filtro As String = " WHERE " & DT.TableName & "." & DT.IdColumn.Caption & "<>" & id & " AND " & DT.PIVAColumn.Caption & " = '" & Replace(piva, "'", "''") & "' AND " & DT.IsTrashedColumn.Caption & "=FALSE"
            DT = GetList(filtro)
            result = DT.Rows.Count > 0
        Catch ex As Exception
            result = True
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same check as IsPIvaPresent, applied to the fiscal code, and it also yields True on error.
    ''' </summary>
    Public Function IsFiscalCodePresent(ByVal fiscalCode As String, ByVal id As Integer) As Boolean
        Dim result As Boolean
        Try
            Dim DT As New People.EntityDataTable
            Dim filtro As String = " WHERE " & DT.TableName & "." & DT.IdColumn.Caption & "<>" & id & " AND " & DT.FiscalCodeColumn.Caption & " = '" & Replace(fiscalCode, "'", "''") & "' AND " & DT.IsTrashedColumn.Caption & "=FALSE"
            DT = GetList(filtro)
            result = DT.Rows.Count > 0
        Catch ex As Exception
            result = True
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Lists non-trashed entities whose birth day and month equal today's, as deadline rows with a
    ''' fixed reason and the users icon.
    ''' </summary>
    Public Function DeadlineGetList(Optional ByVal CommandConnection As CommandConnection = Nothing) As DataPLAN_SDK.Data.Common.DeadlineDataTable
        Dim DT As New DataPLAN_SDK.Data.Common.DeadlineDataTable
        Dim AddTransaction As Boolean = False
        Try
            If IsNothing(CommandConnection) Then
                CommandConnection = New CommandConnection(Setting.Archive.StringConnection)
                AddTransaction = True
            End If

            Dim s As String
            Dim DT_B As New People.EntityDataTable
            s = "SELECT " & DT_B.TableName & "." & DT_B.IdColumn.Caption & ", " & DT_B.TableName & "." & DT_B.DateBirthColumn.Caption & " AS " & DT.DeadlineDateColumn.Caption & "," & DT_B.TableName & "." & DT_B.NameCompleteColumn.Caption & " AS " & DT.EntityInfoColumn.Caption & ", '" & Setting.Common.EntityName & "' AS " & DT.EntityNameColumn.Caption & ", '" & Setting.Common.EntityDescription & "' AS " & DT.EntityDescriptionColumn.Caption & ", -1 AS " & DT.SubEntityTypeColumn.Caption & ", '-' AS " & DT.SubEntityDescriptionColumn.Caption & ", " & "'Compleanno' AS " & DT.ReasonColumn.Caption & " FROM " & DT_B.TableName & " WHERE Day(" & DT_B.DateBirthColumn.Caption & ")=Day(Date()) AND Month(" & DT_B.DateBirthColumn.Caption & ")=Month(Date())  AND " & DT_B.IsTrashedColumn.Caption & "=FALSE ORDER By " & DT_B.TableName & "." & DT_B.NameCompleteColumn.Caption
            cmdSelect(DT, s, CommandConnection)
            FillImage(DT, DT.ImageColumn.Caption, My.Resources.users)
            If AddTransaction Then CommandConnection.Transaction.Commit()
        Catch ex As Exception
            ' Errors are rolled back but not rethrown, so a failure returns the table as it
            ' stands, possibly empty.
            If AddTransaction Then CommandConnection.Transaction.Rollback()
        Finally
            If AddTransaction Then CommandConnection.Connection.Close()
        End Try
        Return DT
    End Function

#End Region

#Region "GUI"

    ''' <summary>
    ''' Opens the single-entity form modally for the given id and returns how the user closed it.
    ''' </summary>
    Friend Function ShowEntity(Optional ByVal id As Integer = 0) As DialogResult
        Dim frm As New frmEntity_Single(id)
        ShowEntity = frm.ShowDialog()
    End Function

#End Region

End Module
End Namespace
