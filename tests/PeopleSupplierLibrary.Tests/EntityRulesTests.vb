Imports Trash = DataPLAN_SDK.Rules.Common.Trash

''' <summary>
''' Rules.Entity as its callers use it, against a fresh archive each test.
''' </summary>
Public Class EntityRulesTests

    Public Sub New()
        TestArchive.Fresh()
        ' Seeds two default features for the entity, one with IdFeature 1 and one with IdFeature
        ' 2, which Features fills. It also seeds the bank with Id 7 that the history test expects
        ' to see named.
        TestArchive.Exec("INSERT INTO Feature_Entity_Default (IdFeature, EntityName, Description, IdType) VALUES (1, 'People', 'Note', 5), (2, 'People', 'Categoria', 1);" &
                         "INSERT INTO Common_DataPLAN_Bank (Id, NameComplete) VALUES (7, 'Banca Uno');")
    End Sub

    ''' <summary>A record as the panel saves it: every text column filled, no bank.</summary>
    Friend Shared Function Record(ByVal name As String, Optional ByVal fiscalCode As String = Nothing) As People.EntityDataTable
        ' Every String column starts as an empty string, so none is DBNull when the rules read it.
        Dim DT As New People.EntityDataTable
        Dim row As People.EntityRow = DT.NewEntityRow
        For Each c As DataColumn In DT.Columns
            If c.DataType Is GetType(String) Then row(c) = String.Empty
        Next
        row.Name = name
        row.NameComplete = name
        ' If only replaces Nothing, so Record("Anna", "") keeps an empty fiscal code, which the
        ' missing-code test relies on.
        row.FiscalCode = If(fiscalCode, "FC-" & name)
        row.PIVA = "IVA-" & name
        ' IdBank 0 is the "no bank" of the summary. Tests that need a bank set 7 or 99 afterwards.
        row.IdBank = 0
        row.IsTrashed = False
        DT.Rows.Add(row)
        Return DT
    End Function

    Private Shared Function Features(ByVal category As String, ByVal note As String) As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultDataTable
        ' Takes the entity's default feature list and fills FeatureValue. The row with IdFeature 1
        ' gets the note and every other row gets the category, so Features("Fornitore",
        ' "puntuale") gives 1 → "puntuale" and 2 → "Fornitore".
        Dim DT = DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList(Rules.Setting.Common.EntityName, Nothing)
        For Each row As DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow In DT.Rows
            row.FeatureValue = If(row.IdFeature = 1, note, category)
        Next
        Return DT
    End Function

    Private Shared Function Contacts(ParamArray names() As String) As People.Entity_ContactDataTable
        ' One contact row per name, its other texts built from the name. With no names the table
        ' is empty, which Add passes.
        Dim DT As New People.Entity_ContactDataTable
        For Each n In names
            DT.AddEntity_ContactRow(0, n, "tel " & n, n & "@mail", "", "")
        Next
        Return DT
    End Function

    Private Shared Function Add(ByVal name As String, Optional ByVal category As String = "", Optional ByVal note As String = "") As Long
        ' The common case: no contacts, and the default features carrying category and note.
        Return Rules.Entity.AddNew(Record(name), Contacts(), Features(category, note))
    End Function

    Private Shared Function Names(ByVal DT As People.EntityDataTable) As String()
        Return DT.Rows.Cast(Of People.EntityRow).Select(Function(r) r.NameComplete).ToArray
    End Function

    <Fact>
    Public Sub AddNew_ThenReadBackRecordContactsAndFeatures()
        ' AddNew returns the new id, which reads back the record, its contacts in insert order and
        ' each feature value keyed by IdFeature.
        Dim id = Rules.Entity.AddNew(Record("Mario Rossi"), Contacts("Anna", "Bruno"), Features("Fornitore", "puntuale"))

        Assert.Equal("Mario Rossi", Rules.Entity.GetSingle(id).Rows(0)("NameComplete"))
        Assert.Equal({"Anna", "Bruno"}, Rules.Entity_Contact.GetList(id).Rows.Cast(Of People.Entity_ContactRow).Select(Function(r) r.Name).ToArray)
        Dim values = Rules.Feature.GetList(id).Rows.Cast(Of DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow).ToDictionary(Function(r) CLng(r.IdFeature), Function(r) r.FeatureValue)
        Assert.Equal("puntuale", values(1))
        Assert.Equal("Fornitore", values(2))
        Assert.Equal({"Mario Rossi"}, Names(Rules.Entity.GetList(New Rules.Entity.SearchFilter)))
    End Sub

    <Fact>
    Public Sub Modify_ReplacesFieldsContactsAndFeatures()
        Dim id = Rules.Entity.AddNew(Record("Mario"), Contacts("Anna", "Bruno"), Features("A", "x"))
        Dim DT = Rules.Entity.GetSingle(id)
        DT.Rows(0)("NameComplete") = "Mario Bianchi"

        ' Modify rewrites the record and replaces the lists: contacts Anna and Bruno become Carla
        ' alone. Features ordered by IdFeature give "" for the note and "B" for the category.
        Rules.Entity.Modify(DT, Contacts("Carla"), Features("B", ""))

        Assert.Equal("Mario Bianchi", Rules.Entity.GetSingle(id).Rows(0)("NameComplete"))
        Assert.Equal({"Carla"}, Rules.Entity_Contact.GetList(id).Rows.Cast(Of People.Entity_ContactRow).Select(Function(r) r.Name).ToArray)
        Assert.Equal({"", "B"}, Rules.Feature.GetList(id).Rows.Cast(Of DataPLAN_SDK.Data.Common.Feature_Entity_DefaultRow).OrderBy(Function(r) r.IdFeature).Select(Function(r) r.FeatureValue).ToArray)
    End Sub

    <Fact>
    Public Sub TrashUnTrashDelete_AndEachWritesItsHistoryAction()
        Dim id = Add("Mario")
        Dim DT = Rules.Entity.GetSingle(id)
        Rules.Entity.Modify(DT, Contacts(), Features("", ""))

        ' With no relationships Trash returns OK without asking. Both the library's filter and the
        ' shared filter then leave the trashed record out.
        Assert.Equal(DialogResult.OK, Rules.Entity.Trash(id))
        Assert.Empty(Rules.Entity.GetList(New Rules.Entity.SearchFilter).Rows)
        Assert.Empty(Rules.Entity.GetList(New DataPLAN_SDK.Rules.Common.Entity.SearchFilter).Rows)

        Rules.Entity.UnTrash(id)
        Assert.Equal({"Mario"}, Names(Rules.Entity.GetList(New Rules.Entity.SearchFilter)))

        ' One history row per call, in order: AddNew writes Add, Modify writes Modify, Trash
        ' writes Delete and UnTrash writes UnDelete.
        Dim actions = Rules.Entity.GetHistoryList(id).Rows.Cast(Of People.Entity_HistoryRow).Select(Function(r) CInt(r.HistoryIdAction)).ToArray
        Assert.Equal({Trash.ActionType.Add, Trash.ActionType.Modify, Trash.ActionType.Delete, Trash.ActionType.UnDelete}.Select(Function(a) CInt(a)).ToArray, actions)

        ' Delete removes the row itself, whereas Trash only flags it, so GetSingle finds nothing.
        Rules.Entity.Delete(id)
        Assert.Empty(Rules.Entity.GetSingle(id).Rows)
    End Sub

    <Fact>
    Public Sub Trash_StopsWhenTheUserCancelsAtTheRelationships()
        Dim id = Add("Mario")
        ' A RelationShip row pointing at the record makes Trash show its relationships before
        ' going on.
        TestArchive.Exec("INSERT INTO RelationShip (EntityName, SubEntityType, IdEntity, RefEntityDescription, RefInfo) VALUES ('People', -1, " & id & ", 'Fatture', 'Fattura 1')")

        ' Cancel at that window makes Trash return Cancel and leaves IsTrashed false. Single
        ' checks that only one window was shown.
        Dim seen = TestArchive.Answering("btnCancel", Sub() Assert.Equal(DialogResult.Cancel, Rules.Entity.Trash(id)))

        Assert.Single(seen)
        Assert.False(CBool(Rules.Entity.GetSingle(id).Rows(0)("IsTrashed")))
    End Sub

    <Fact>
    Public Sub GetHistoryList_NamesTheBank_OrNonPresente()
        Dim DT = Record("Mario")
        DT.Rows(0)("IdBank") = 7
        Dim known = Rules.Entity.AddNew(DT, Contacts(), Features("", ""))
        DT = Record("Luigi")
        DT.Rows(0)("IdBank") = 99
        Dim unknown = Rules.Entity.AddNew(DT, Contacts(), Features("", ""))

        ' The only history row is the one AddNew wrote. Its Bank column names the seeded bank for
        ' IdBank 7 and shows "Non presente" for 99, which has no bank row.
        Assert.Equal("Banca Uno", Rules.Entity.GetHistoryList(known).Rows(0)("Bank"))
        Assert.Equal("Non presente", Rules.Entity.GetHistoryList(unknown).Rows(0)("Bank"))
    End Sub

    <Fact>
    Public Sub GetHistoryList_ByUser_KeepsToTheRangeAndTheUser()
        Dim id = Add("Mario")
        ' Adds two rows beside AddNew's own row, which is dated now and written by the account
        ' running the program. One row is by 'altro' today, the other by the current user three
        ' days ago.
        TestArchive.Exec("INSERT INTO Entity_History (Id, NameComplete, HistoryUser, HistoryDate, HistoryIdAction, IsTrashed) VALUES " &
                         "(" & id & ", 'Mario', 'altro', '" & Now.ToString("yyyy-MM-dd") & " 10:00:00', 1, 0), " &
                         "(" & id & ", 'Mario', '" & Environment.UserName & "', '" & Now.AddDays(-3).ToString("yyyy-MM-dd") & " 10:00:00', 1, 0)")

        ' Filtering on the current user and today leaves only AddNew's row: 'altro' fails the user
        ' and the older row fails the range. That row's action reads "Inserimento".
        Dim onToday = Rules.Entity.GetHistoryList(Environment.UserName, Today, Today)
        Assert.Equal({"Inserimento"}, onToday.Rows.Cast(Of DataPLAN_SDK.Data.Security.Security_UserActionRow).Select(Function(r) r.HistoryAction).ToArray)
        Assert.Equal("Mario", onToday.Rows(0)("Name"))

        ' An empty user matches everyone. The range from three days ago to today holds all 3 rows.
        ' The range from today to tomorrow holds 2, AddNew's row and 'altro's row, which shows the
        ' end date covers its whole day.
        Assert.Equal(3, Rules.Entity.GetHistoryList("", Today.AddDays(-3), Today).Rows.Count)
        Assert.Equal(2, Rules.Entity.GetHistoryList("", Today, Today.AddDays(1)).Rows.Count)
    End Sub

    <Fact>
    Public Sub DeadlineGetList_FindsTodaysBirthdayWhateverTheYear()
        Dim DT = Record("Festeggiato")
        ' Born today 30 years ago counts, and born tomorrow does not, so the match is on day and
        ' month only. EntityInfo carries the name and Reason is "Compleanno".
        DT.Rows(0)("DateBirth") = Today.AddYears(-30)
        Rules.Entity.AddNew(DT, Contacts(), Features("", ""))
        DT = Record("Domani")
        DT.Rows(0)("DateBirth") = Today.AddDays(1).AddYears(-30)
        Rules.Entity.AddNew(DT, Contacts(), Features("", ""))

        Dim deadlines = Rules.Entity.DeadlineGetList()
        Assert.Equal({"Festeggiato"}, deadlines.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("EntityInfo"))).ToArray)
        Assert.Equal("Compleanno", deadlines.Rows(0)("Reason"))
    End Sub

    <Fact>
    Public Sub GetList_SearchesEachColumnAsItsRuleSays()
        Dim DT = Record("Mario Rossi", "RSSMRA")
        DT.Rows(0)("AddressComplete") = "Via Roma 1, Milano"
        DT.Rows(0)("PhoneFax") = "02 555 123"
        DT.Rows(0)("DateBirth") = New Date(1980, 5, 17)
        DT.Rows(0)("IdBank") = 7
        Rules.Entity.AddNew(DT, Contacts(), Features("Fornitore", "paga sempre puntuale"))
        Add("Luigi Verdi", "Cliente", "ritardi")
        Add("luisa Neri")

        Dim search = Function(fill As Action(Of Rules.Entity.SearchFilter))
                         Dim f As New Rules.Entity.SearchFilter
                         fill(f)
                         Return Names(Rules.Entity.GetList(f))
                     End Function
        ' Name, address and phone match any part of the text ("rio ro" finds "Mario Rossi").
        Assert.Equal({"Mario Rossi"}, search(Sub(f) f.Name = "rio ro"))
        Assert.Equal({"Mario Rossi"}, search(Sub(f) f.Address = "milano"))
        Assert.Equal({"Mario Rossi"}, search(Sub(f) f.FiscalCode = "RSSMRA"))
        ' The fiscal code must match in full, so the prefix "RSSM" finds nothing.
        Assert.Empty(search(Sub(f) f.FiscalCode = "RSSM"))
        Assert.Equal({"Mario Rossi"}, search(Sub(f) f.Phone = "555"))
        ' The birth date filter is text in the current culture's short date form. IdBank is also
        ' given as text.
        Assert.Equal({"Mario Rossi"}, search(Sub(f) f.DateBirth = New Date(1980, 5, 17).ToShortDateString))
        Assert.Equal({"Mario Rossi"}, search(Sub(f) f.IdBank = "7"))
        ' The note (IdFeature 1) matches any part of "paga sempre puntuale". The category
        ' (IdFeature 2) must match in full, so "Clien" finds nothing.
        Assert.Equal({"Mario Rossi"}, search(Sub(f) f.Feature.Select("IdFeature=1")(0)("FeatureValue") = "puntuale"))
        Assert.Equal({"Luigi Verdi"}, search(Sub(f) f.Feature.Select("IdFeature=2")(0)("FeatureValue") = "Cliente"))
        Assert.Empty(search(Sub(f) f.Feature.Select("IdFeature=2")(0)("FeatureValue") = "Clien"))
        ' The archive compares names and codes without regard to case.
        Assert.Equal({"Luigi Verdi", "luisa Neri", "Mario Rossi"}, search(Sub(f) f.Name = ""))
        ' The fiscal code check also ignores case: "rssmra" finds "RSSMRA".
        Assert.True(Rules.Entity.IsFiscalCodePresent("rssmra", 0))
    End Sub

    <Fact>
    Public Sub GetList_LookupInTheSharedFormat()
        Add("Mario Rossi")
        Add("Luigi Verdi")

        ' The shared SDK filter gives rows in the common lookup shape, tagged with the entity name
        ' and SubEntityType -1.
        Dim DT = Rules.Entity.GetList(New DataPLAN_SDK.Rules.Common.Entity.SearchFilter With {.Name = "ross"})

        Assert.Equal(1, DT.Rows.Count)
        Assert.Equal("Mario Rossi", DT.Rows(0)("NameComplete"))
        Assert.Equal(Rules.Setting.Common.EntityName, DT.Rows(0)("EntityName"))
        Assert.Equal(-1, CInt(DT.Rows(0)("SubEntityType")))
    End Sub

    <Fact>
    Public Sub IsPresent_LeavesOutTheRecordItselfAndTrashedRecords()
        Dim id = Add("Mario")
        ' The id passed is left out of the check, so a record never clashes with its own codes.
        ' With id 0, every stored record counts.
        Assert.False(Rules.Entity.IsFiscalCodePresent("FC-Mario", id))
        Assert.False(Rules.Entity.IsPIvaPresent("IVA-Mario", id))
        Assert.True(Rules.Entity.IsFiscalCodePresent("FC-Mario", 0))
        Assert.True(Rules.Entity.IsPIvaPresent("IVA-Mario", 0))

        Rules.Entity.Trash(id)
        ' Trashed records no longer hold their codes.
        Assert.False(Rules.Entity.IsFiscalCodePresent("FC-Mario", 0))
        Assert.False(Rules.Entity.IsPIvaPresent("IVA-Mario", 0))
    End Sub

    <Fact>
    Public Sub Validated_RefusesARecordWithNeitherNameNorFirm()
        ' Record("") empties both Name and NameComplete, and no firm is set, so validation throws
        ' before anything is written.
        Dim ex = Assert.Throws(Of Exception)(Sub() Add(""))
        Assert.Contains("nome o la società", ex.Message)
        Assert.Empty(Rules.Entity.GetList(New Rules.Entity.SearchFilter).Rows)
    End Sub

    <Fact>
    Public Sub Validated_AsksForAMissingOrRepeatedFiscalCode_AndNoStops()
        Add("Mario")
        ' A repeated fiscal code is asked about. Answering No makes AddNew throw, so the record is
        ' not stored.
        Dim seen = TestArchive.Answering("btnNo", Sub() Assert.Throws(Of Exception)(Sub() Rules.Entity.AddNew(Record("Luigi", "FC-Mario"), Contacts(), Features("", ""))))
        Assert.Contains(seen, Function(s) s.Contains("Codice fiscale già presente"))

        ' A missing fiscal code is asked about too. Answering Yes saves the record, so the list
        ' holds "Anna" and "Mario".
        seen = TestArchive.Answering("btnYes", Sub() Rules.Entity.AddNew(Record("Anna", ""), Contacts(), Features("", "")))
        Assert.Contains(seen, Function(s) s.Contains("Non è stato inserito il codice fiscale"))
        Assert.Equal({"Anna", "Mario"}, Names(Rules.Entity.GetList(New Rules.Entity.SearchFilter)))
    End Sub

    <Fact>
    Public Sub FailedAddNewOrModify_LeavesNothingWritten()
        ' A contact repeated under the same key fails after the record and its history are written.
        Dim twice = Contacts("Anna", "Bruno")
        ' The in-memory key must be dropped, or the DataTable would refuse the repeated IdContact
        ' before the rules are reached.
        twice.Constraints.Clear()
        twice.Rows(1)("IdContact") = twice.Rows(0)("IdContact")
        Assert.ThrowsAny(Of Exception)(Sub() Rules.Entity.AddNew(Record("Mario"), twice, Features("", "")))
        Assert.Empty(Rules.Entity.GetList(New Rules.Entity.SearchFilter).Rows)

        Dim id = Add("Luigi")
        Dim DT = Rules.Entity.GetSingle(id)
        DT.Rows(0)("NameComplete") = "Luigi Cambiato"
        Assert.ThrowsAny(Of Exception)(Sub() Rules.Entity.Modify(DT, twice, Features("", "")))
        ' The failed Modify leaves the old name and only the history row from AddNew, so the
        ' record update and its history row are undone together.
        Assert.Equal("Luigi", Rules.Entity.GetSingle(id).Rows(0)("NameComplete"))
        Assert.Single(Rules.Entity.GetHistoryList(id).Rows)
    End Sub

End Class
