Imports PeopleSupplierLibrary.Controls
Imports PeopleSupplierLibrary.Forms.Entity

''' <summary>
''' The controls and dialogs as the library joins them, driven as a user would.
''' </summary>
Public Class ControlsTests

    Public Sub New()
        TestArchive.Fresh()
    End Sub

    Private Shared Function Host(ByVal c As Control) As Form
        Dim f As New Form With {.Width = 1000, .Height = 650}
        c.Dock = DockStyle.Fill
        f.Controls.Add(c)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Fiscal code and VAT number are built from the first name, so records filled with different
    ''' names never share a code and the duplicate-code question does not appear. For example,
    ''' "Mario" gives "FC-Mario" and "IVA-Mario".
    ''' </summary>
    Private Shared Sub Fill(ByVal panel As EntitySingle, ByVal name As String, ByVal lastName As String)
        panel.txtName.Text = name
        panel.txtLastName.Text = lastName
        panel.txtFiscalCode.Text = "FC-" & name
        panel.txtPIVA.Text = "IVA-" & name
    End Sub

    ''' <summary>The user clicks the person in the tree.</summary>
    Private Shared Sub Pick(ByVal tree As TreePeople, ByVal id As Integer)
        ' Clearing the node first means the next assignment always starts from no selection, as a
        ' fresh click would, whatever the tree held before.
        tree.tv.SelectedNode = Nothing
        tree.SelectedValue = id
    End Sub

    ''' <summary>The user edits the record dialog's panel and saves.</summary>
    Private Shared Function SavingSingle(ByVal edit As Action(Of EntitySingle)) As Func(Of Form, Boolean)
        ' Returns a handler for TestArchive.WhileModal. Any modal window that is not the
        ' single-record dialog gets False, so WhileModal keeps watching. On that dialog the
        ' handler applies the edit to its panel, clicks save and returns True, so no later window
        ' is handled.
        Return Function(dlg)
                   Dim one = TryCast(dlg, frmEntity_Single)
                   If one Is Nothing Then Return False
                   edit(one.EntitySingle1)
                   one.EntitySingle1.btnSave.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Writes a record through the rules layer, bypassing the UI, with no contacts and the entity's
    ''' default features, and returns the new id.
    ''' </summary>
    Private Shared Function AddRecord(ByVal name As String) As Integer
        Return Rules.Entity.AddNew(EntityRulesTests.Record(name), New People.Entity_ContactDataTable, DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList(Rules.Setting.Common.EntityName, Nothing))
    End Function

    ''' <summary>
    ''' The archive's own view of what the UI saved. An empty filter leaves trashed records out, as
    ''' EntityRulesTests shows.
    ''' </summary>
    Private Shared Function Stored() As String()
        Return Rules.Entity.GetList(New Rules.Entity.SearchFilter).Rows.Cast(Of People.EntityRow).Select(Function(r) r.NameComplete).ToArray
    End Function

    <Fact>
    Public Sub Panel_SaveNew_AddsToTheTreeUnderItsInitialAndSelectsIt_ThenRenames()
        Using r As New Riepilog, f = Host(r)
            Fill(r.EntitySingle1, "Mario", "Rossi")
            r.EntitySingle1.btnSave.PerformClick()

            ' The tree shows surname then name, so "Mario" and "Rossi" become "Rossi Mario" under
            ' the letter node "R". The node's Tag holds the id the panel now edits.
            Dim node = r.TreePeople1.tv.SelectedNode
            Assert.Equal("Rossi Mario", node.Text)
            Assert.Equal("R", node.Parent.Text)
            Assert.Equal(CInt(node.Tag), r.EntitySingle1.ID)

            r.EntitySingle1.txtName.Text = "Marco"
            ' The panel keeps its ID after the first save, so this save modifies the record, and
            ' Stored still holds a single row.
            r.EntitySingle1.btnSave.PerformClick()
            Assert.Equal("Rossi Marco", r.TreePeople1.tv.SelectedNode.Text)
            Assert.Equal({"Rossi Marco"}, Stored())

            ' With the letter selected the panel keeps the person; saving renames the person.
            r.TreePeople1.tv.SelectedNode = node.Parent
            r.EntitySingle1.txtName.Text = "Luca"
            r.EntitySingle1.btnSave.PerformClick()
            Assert.Equal("R", node.Parent.Text)
            Assert.Equal("Rossi Luca", node.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Panel_RefusesARecordWithNeitherNameNorFirm()
        Using r As New Riepilog, f = Host(r)
            Fill(r.EntitySingle1, "", "")
            ' The refusal is a modal message. Answering closes it with btnOK and collects its
            ' text, and neither the tree nor the archive gets a row.
            Dim seen = TestArchive.Answering("btnOK", Sub() r.EntitySingle1.btnSave.PerformClick())

            Assert.Contains(seen, Function(s) s.Contains("almeno il nome o la società"))
            Assert.Empty(r.TreePeople1.tv.Nodes)
            Assert.Empty(Stored())
        End Using
    End Sub

    <Fact>
    Public Sub Tree_AFillThatFailsIsShown_AndTheNextOneIsDrawn()
        ' A record saved with no complete name makes the fill fail half-way.
        TestArchive.Exec("INSERT INTO Entity (NameComplete, IsTrashed) VALUES (NULL, 0), ('Mario', 0)")
        Dim tree As TreePeople = Nothing
        ' Building the tree fills it at once. The NULL name makes that fill show exactly one
        ' message, closed with btnOK, and the constructor still returns a tree.
        Dim seen = TestArchive.Answering("btnOK", Sub() tree = New TreePeople)
        Assert.Single(seen)

        TestArchive.Exec("UPDATE Entity SET NameComplete = 'Anna' WHERE NameComplete IS NULL")
        Using f = Host(tree)
            tree.ReQuery()
            ' After the NULL is replaced, ReQuery rebuilds the letters in order: "A" for Anna and
            ' "M" for Mario.
            Assert.Equal({"A", "M"}, tree.tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
            ' GetNodeAt finding the first node at its own bounds shows the rebuilt nodes were laid
            ' out on screen, not only added to the collection.
            Assert.Same(tree.tv.Nodes(0), tree.tv.GetNodeAt(tree.tv.Nodes(0).Bounds.Location))
        End Using
    End Sub

    <Fact>
    Public Sub TreeMenu_NuovoClearsThePanel_CestinaRemovesThePerson()
        Dim id = AddRecord("Mario")
        Using r As New Riepilog, f = Host(r)
            Pick(r.TreePeople1, id)
            Assert.Equal(id, r.EntitySingle1.ID)
            Assert.Equal("Mario", r.EntitySingle1.txtName.Text)

            ' The Add button empties the panel to a new record (ID 0) and drops the tree
            ' selection.
            r.TreePeople1.btnAdd.PerformClick()
            Assert.Equal(0, r.EntitySingle1.ID)
            Assert.Equal("", r.EntitySingle1.txtName.Text)
            Assert.Null(r.TreePeople1.tv.SelectedNode)

            Pick(r.TreePeople1, id)
            ' With no relationships Trash asks nothing. The person's node goes, and so does its
            ' letter, so the tree is empty. The panel returns to ID 0, and the trashed record
            ' drops out of Stored.
            r.TreePeople1.btnTrash.PerformClick()
            Assert.Empty(r.TreePeople1.tv.Nodes)
            Assert.Equal(0, r.EntitySingle1.ID)
            Assert.Empty(Stored())
        End Using
    End Sub

    <Fact>
    Public Sub SearchGrid_NarrowsTheTree()
        AddRecord("Mario Rossi")
        AddRecord("Luigi Verdi")
        Using r As New Riepilog, f = Host(r)
            ' The search bar names each field "txt" plus its field name, so the NameComplete field
            ' is found by that name. Clicking btnSearch raises FilterChanged with the typed text.
            r.srcGrid.Controls.Find("txtNameComplete", True)(0).Text = "verd"
            CType(r.srcGrid.Controls.Find("btnSearch", True)(0), Button).PerformClick()

            ' "verd" matches "Luigi Verdi" regardless of case, so only the letter "L" remains.
            Assert.Equal({"L"}, r.TreePeople1.tv.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray)
            Assert.Equal("Luigi Verdi", r.TreePeople1.SelectedName)
        End Using
    End Sub

    <Fact>
    Public Sub Panel_Documents_AttachListSaveReplaceRemove()
        Dim id = AddRecord("Mario")
        Dim file = Path.GetTempFileName()
        IO.File.WriteAllBytes(file, {1, 2, 3})
        Using r As New Riepilog, f = Host(r)
            Pick(r.TreePeople1, id)
            ' The document is stored under the temp file's name. The grid count leaves out the
            ' placeholder row for new entries.
            r.EntitySingle1.AttachDocument(file)

            Dim docs = Rules.DocumentFile.GetList(id)
            Assert.Equal({Path.GetFileName(file)}, docs.Rows.Cast(Of DataRow).Select(Function(d) CStr(d("FileName"))).ToArray)
            Assert.Equal(1, r.EntitySingle1.dgvDocuments.Rows.Cast(Of DataGridViewRow).Count(Function(g) Not g.IsNewRow))
            Dim idDoc As Long = docs.Rows(0)("IdDocumentFile")

            IO.File.WriteAllBytes(file, {9, 8})
            ' After the file is rewritten as {9, 8}, replacing and then saving to another file
            ' must give back the new bytes, not the attached {1, 2, 3}.
            r.EntitySingle1.ReplaceDocument(idDoc, file)
            Dim copy = Path.GetTempFileName()
            r.EntitySingle1.SaveDocument(idDoc, copy)
            Assert.Equal(New Byte() {9, 8}, IO.File.ReadAllBytes(copy))

            r.EntitySingle1.DeleteDocument(idDoc)
            Assert.Empty(Rules.DocumentFile.GetList(id).Rows)
        End Using
    End Sub

    <Fact>
    Public Sub Panel_Print_ShowsTheRecordInThePreview()
        Dim id = AddRecord("Mario")
        Using r As New Riepilog, f = Host(r)
            Pick(r.TreePeople1, id)
            ' Print opens a non-modal preview titled with the entity description. Single also
            ' checks that exactly one such form is open.
            r.EntitySingle1.btnPrint.PerformClick()

            Dim preview = Application.OpenForms.Cast(Of Form).Single(Function(x) x.Text = Rules.Setting.Common.EntityDescription)
            Dim grid = CType(preview.Controls.Find("People_Entity", True)(0), DataGridView)
            ' The preview is closed before the asserts, so it cannot outlive the test even if one
            ' of them fails. The grid's DataSource stays readable afterwards.
            preview.Close()
            Assert.Equal("Mario", CType(grid.DataSource, DataTable).Rows(0)("NameComplete"))
        End Using
    End Sub

    <Fact>
    Public Sub ComboLink_OpensTheRegister_WhereAPersonAddedIsChosen()
        AddRecord("Luigi")
        ' InsertRowEmpty puts a blank row first, which is why the expected list below starts with
        ' "".
        Using combo As New ComboPeople With {.InsertRowEmpty = True}, f = Host(combo)
            ' The register opens modally from the link. The handler saves a new person in its
            ' panel and closes the register with OK.
            TestArchive.WhileModal(Function(dlg)
                                       Dim register = TryCast(dlg, frmEntity)
                                       If register Is Nothing Then Return False
                                       Fill(register.Riepilog1.EntitySingle1, "Mario", "Rossi")
                                       register.Riepilog1.EntitySingle1.btnSave.PerformClick()
                                       register.btnOK.PerformClick()
                                       Return True
                                   End Function,
                                   Sub() GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo.btn, {New LinkLabelLinkClickedEventArgs(combo.btn.Links(0))}))

            ' When the register closes, the combo reloads with the blank row, the existing "Luigi"
            ' and the new "Rossi Mario", and it selects the new person.
            Assert.Equal({"", "Luigi", "Rossi Mario"}, CType(combo.cmb.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("NameComplete"))).ToArray)
            Assert.Equal("Rossi Mario", combo.SelectedName)
            ' GetList with a WHERE clause finds the new record by its first name, so its Id can be
            ' compared with the combo's value.
            Assert.Equal(Rules.Entity.GetList(" WHERE Name = 'Mario'").Rows(0)("Id"), CLng(combo.SelectedValue))
        End Using
    End Sub

    <Fact>
    Public Sub Register_DoubleClickChoosesOrOpensTheRecord()
        Dim id = AddRecord("Mario")
        Dim doubleClick = Sub(register As frmEntity)
                              Dim node = register.Riepilog1.TreePeople1.tv.Nodes(0).Nodes(0)
                              ' The double-click is raised through TreeView's protected
                              ' OnNodeMouseDoubleClick on the first person under the first letter.
                              GetType(TreeView).GetMethod("OnNodeMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(register.Riepilog1.TreePeople1.tv, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0)})
                          End Sub
        Using register As New frmEntity With {.DoubleClickModify = True}
            register.Show()
            ' With DoubleClickModify set, a double-click opens the single-record dialog modally.
            ' SavingSingle changes the surname and saves, and the register stays open.
            TestArchive.WhileModal(SavingSingle(Sub(p) p.txtLastName.Text = "Bianchi"), Sub() doubleClick(register))
            Assert.Equal("Bianchi Mario", register.Riepilog1.TreePeople1.SelectedName)
            Assert.True(register.Visible)

            register.DoubleClickModify = False
            ' Without DoubleClickModify, the double-click chooses the person: the register sets
            ' DialogResult OK and exposes the chosen Id.
            doubleClick(register)
            Assert.Equal(DialogResult.OK, register.DialogResult)
            Assert.Equal(id, register.Id)
        End Using
    End Sub

    <Fact>
    Public Sub ShowEntity_New_SavedReturnsOK()
        Dim result As DialogResult
        ' Id 0 makes ShowEntity open the record dialog for a new person. It returns OK once the
        ' panel has saved.
        TestArchive.WhileModal(SavingSingle(Sub(p) Fill(p, "Anna", "Neri")), Sub() result = Rules.Entity.ShowEntity(0))

        Assert.Equal(DialogResult.OK, result)
        Assert.Equal({"Neri Anna"}, Stored())
    End Sub

    <Fact>
    Public Sub TreeWithoutPanel_ModificaChangesTheRecord()
        Dim id = AddRecord("Mario")
        Using tree As New TreePeople, f = Host(tree)
            tree.SelectedValue = id
            ' A tree with no panel of its own edits the selected person through the modal record
            ' dialog.
            TestArchive.WhileModal(SavingSingle(Sub(p) p.txtLastName.Text = "Bianchi"), Sub() tree.btnModify.PerformClick())

            Assert.Equal({"Bianchi Mario"}, Stored())
        End Using
    End Sub

End Class
