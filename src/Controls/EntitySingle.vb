Imports PeopleSupplierLibrary.Data
Imports DataPLAN_SDK.Data.Common

Namespace Controls
''' <summary>
''' The record panel: shows one person/supplier with its contacts, features and documents, and
''' saves it. ID 0 is a new, unsaved record.
''' </summary>
Public Class EntitySingle
#Region "Public"
    ''' <summary>
    ''' Tells Saved handlers whether the record was just created (Add, with its new ID) or an
    ''' existing record was written over (Update).
    ''' </summary>
    Public Enum SaveAction
        Add
        Update
    End Enum
    ''' <summary>
    ''' Save raises this only after the rules call has returned and the panel has reloaded the
    ''' record, so a handler that reads ID sees the saved record's ID.
    ''' </summary>
    Public Event Saved(ByVal Id As Integer, ByVal Action As SaveAction)

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.dgvContacts.AutoGenerateColumns = False
        Me.dgvFeatures.AutoGenerateColumns = False
        Me.dgvDocuments.AutoGenerateColumns = False

        ' Text boxes by the name of the Entity column they show.
        Dim t As New People.EntityDataTable
        ' LoadRecord and WriteFields both loop over this map, so a text box is loaded and saved
        ' only if it has an entry here. The keys come from the typed table's own columns, so they
        ' always match the row's column names.
        Me.m_Fields = New Dictionary(Of String, TextBox) From {
            {t.NameColumn.ColumnName, Me.txtName}, {t.LastNameColumn.ColumnName, Me.txtLastName},
            {t.FirmColumn.ColumnName, Me.txtFirm}, {t.FiscalCodeColumn.ColumnName, Me.txtFiscalCode},
            {t.PIVAColumn.ColumnName, Me.txtPIVA}, {t.AddressNameColumn.ColumnName, Me.txtAddressName},
            {t.AddressNumberColumn.ColumnName, Me.txtAddressNumber}, {t.AddressCodeColumn.ColumnName, Me.txtAddressCode},
            {t.AddressCityColumn.ColumnName, Me.txtAddressCity}, {t.AddressProvinceColumn.ColumnName, Me.txtAddressProvince},
            {t.AddressCountryColumn.ColumnName, Me.txtAddressCountry}, {t.PhoneHomeColumn.ColumnName, Me.txtPhoneHome},
            {t.PhoneOfficeColumn.ColumnName, Me.txtPhoneOffice}, {t.PhoneMobileColumn.ColumnName, Me.txtPhoneMobile},
            {t.PhoneFaxColumn.ColumnName, Me.txtPhoneFax}, {t.EmailColumn.ColumnName, Me.txtEmail},
            {t.WebColumn.ColumnName, Me.txtWeb}}

        ' Like TreePeople.Fill, a failure (e.g. a missing archive) leaves the panel empty and is shown.
        Try
            ' The bank list is loaded once, here, and LoadRecord only selects in it. The toolkit
            ' adds an empty row keyed on the Id and NameComplete captions, so "no bank" can be
            ' chosen.
            Dim dt_Bank As Common_DataPLAN_BankDataTable = DataPLAN_SDK.Rules.Common.Common_DataPLAN_Bank.GetList()
            xPlanToolkit.Common.DataTable.Utility.InsertRowEmpty(dt_Bank, dt_Bank.IdColumn.Caption, dt_Bank.NameCompleteColumn.Caption)
            Me.cmbBank.DisplayMember = dt_Bank.NameCompleteColumn.Caption
            Me.cmbBank.ValueMember = dt_Bank.IdColumn.Caption
            Me.cmbBank.DataSource = dt_Bank
            ' Setting ID to 0 goes through LoadRecord, which builds the blank record and binds the
            ' grids. It must come after the bank binding, because LoadRecord selects a bank only
            ' when cmbBank has items.
            Me.ID = 0
        Catch ex As Exception
            ' If this fails, the panel stays unbound: no bank list, no record tables and grids
            ' without a source.
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Setting it loads that record; 0 clears the panel for a new record.
    ''' </summary>
    Public Property ID() As Integer
        Get
            ' Only LoadRecord sets m_ID, and only after the record and its contacts and features
            ' have loaded. A load that throws leaves the previous ID in place.
            Return Me.m_ID
        End Get
        Set(ByVal value As Integer)
            ' There is no check against the current value. Setting the same ID reloads the record
            ' from the archive and drops unsaved edits; Save relies on this to refresh after
            ' writing.
            Me.LoadRecord(value)
        End Set
    End Property
    ''' <summary>
    ''' Writes the fields into the loaded row and adds or updates the record. Refusals and errors
    ''' are thrown: nothing is saved and Saved is not raised.
    ''' </summary>
    Friend Sub Save()
        ' The order matters. EndEdits commits pending grid edits and drops empty contacts, then
        ' WriteFields copies the text boxes into DT. Only after both do the rules see the three
        ' tables.
        Me.EndEdits()
        Me.WriteFields()
        ' The rules read every row of the contact table: rows deleted in the grid must go first.
        Me.DT_EC.AcceptChanges()
        ' m_ID 0 is the new-record marker that LoadRecord(0) sets. AddNew returns the stored ID,
        ' and setting ID with it reloads the saved record, which also enables the documents tab.
        If Me.m_ID = 0 Then
            Dim newId As Integer = Rules.Entity.AddNew(Me.DT, Me.DT_EC, Me.DT_Feature)
            Me.ID = newId
            RaiseEvent Saved(newId, SaveAction.Add)
        Else
            ' Reloading after Modify replaces the edited tables with what the archive now holds,
            ' so the grids show the stored contacts and features.
            Dim id As Integer = Me.m_ID
            Rules.Entity.Modify(Me.DT, Me.DT_EC, Me.DT_Feature)
            Me.ID = id
            RaiseEvent Saved(id, SaveAction.Update)
        End If
    End Sub
#End Region
#Region "Documents"
    ''' <summary>
    ''' Returns 0 when no row is current or the current row has no bound item. Every document button
    ''' treats 0 as "nothing selected" and does nothing.
    ''' </summary>
    Friend ReadOnly Property SelectedDocumentId() As Long
        Get
            If IsNothing(Me.dgvDocuments.CurrentRow) OrElse IsNothing(Me.dgvDocuments.CurrentRow.DataBoundItem) Then Return 0
            Return CType(Me.dgvDocuments.CurrentRow.DataBoundItem, DataRowView).Row("IdDocumentFile")
        End Get
    End Property
    Friend Sub AttachDocument(ByVal path As String)
        ' Documents are stored under the record's ID, so a new record (ID 0) must be saved first.
        ' The button handler shows this exception.
        If Me.m_ID = 0 Then Throw New Exception("Salvare la scheda prima di allegare documenti.")
        ' The whole file is read into memory. The name with extension, the extension, and the name
        ' without extension are all taken from path.
        Rules.DocumentFile.AddNew(Me.m_ID, IO.File.ReadAllBytes(path), IO.Path.GetFileName(path), IO.Path.GetExtension(path), IO.Path.GetFileNameWithoutExtension(path))
        Me.FillDocuments()
    End Sub
    ''' <summary>
    ''' Replaces the document's file with the one at path; its description stays.
    ''' </summary>
    Friend Sub ReplaceDocument(ByVal idDocumentFile As Long, ByVal path As String)
        ' Passing Nothing as the description makes StoreDocument keep the stored one. The grid is
        ' then refilled to show the new file name.
        Me.StoreDocument(idDocumentFile, path, Nothing)
        Me.FillDocuments()
    End Sub
    ''' <summary>
    ''' Stores a new description; the document's file stays.
    ''' </summary>
    Friend Sub DescribeDocument(ByVal idDocumentFile As Long, ByVal description As String)
        ' The grid is not refilled here. The only caller is the grid's own CellValueChanged, and
        ' the cell already shows the new text.
        Me.StoreDocument(idDocumentFile, Nothing, description)
    End Sub
    Friend Sub SaveDocument(ByVal idDocumentFile As Long, ByVal path As String)
        ' Rows(0) assumes the ID exists. For an unknown ID this throws, and the button handler
        ' shows the error.
        Dim dt_Doc As Entity_DocumentFileDataTable = Rules.DocumentFile.GetSingle(idDocumentFile)
        Dim row As Entity_DocumentFileRow = dt_Doc.Rows(0)
        ' A document stored with no body is written as an empty file rather than failing.
        IO.File.WriteAllBytes(path, If(row.IsNull(dt_Doc.FileBodyColumn), New Byte() {}, row.FileBody))
    End Sub
    Friend Sub DeleteDocument(ByVal idDocumentFile As Long)
        Rules.DocumentFile.Delete(idDocumentFile)
        Me.FillDocuments()
    End Sub
#End Region
#Region "Private"
    Private m_ID As Integer
    Private m_Fields As Dictionary(Of String, TextBox)
    ''' <summary>
    ''' DT always holds exactly one row, the loaded record. WriteFields edits that row in place, and
    ''' Save and Print hand it to the rules.
    ''' </summary>
    Private DT As People.EntityDataTable
    ''' <summary>
    ''' WithEvents lets DT_EC_TableNewRow number new grid rows. Assigning a new table in LoadRecord
    ''' moves the handler onto that table.
    ''' </summary>
    Private WithEvents DT_EC As People.Entity_ContactDataTable
    Private DT_Feature As Feature_Entity_DefaultDataTable

    ''' <summary>
    ''' Turns Nothing or DBNull into "", so text boxes and string joins never receive DBNull.
    ''' </summary>
    Private Shared Function NText(ByVal value As Object) As String
        If IsNothing(value) OrElse IsDBNull(value) Then Return String.Empty
        Return CStr(value)
    End Function
    ''' <summary>
    ''' Deleted rows are skipped because reading their values throws. Read-only columns are left
    ''' alone because writing to them would throw.
    ''' </summary>
    Private Shared Sub BlankNullTexts(ByVal table As DataTable)
        For Each row As DataRow In table.Rows
            If row.RowState = DataRowState.Deleted Then Continue For
            For Each col As DataColumn In table.Columns
                If col.DataType Is GetType(String) AndAlso Not col.ReadOnly AndAlso row.IsNull(col) Then row(col) = String.Empty
            Next
        Next
    End Sub
    Private Sub LoadRecord(ByVal value As Integer)
        Dim table As People.EntityDataTable
        ' With ID 0 the record exists only in memory: every string is "", IdBank is 0, it is not
        ' trashed, it has no contacts, and its features list the entity's definitions read through
        ' their own connection (Nothing).
        If value = 0 Then
            table = New People.EntityDataTable
            Dim row As People.EntityRow = table.NewEntityRow
            For Each col As DataColumn In table.Columns
                If col.DataType Is GetType(String) Then row(col) = String.Empty
            Next
            row.IdBank = 0
            row.IsTrashed = False
            table.Rows.Add(row)
            Me.DT_EC = New People.Entity_ContactDataTable
            Me.DT_Feature = DataPLAN_SDK.Rules.Common.Feature_Entity_Default.GetList(Rules.Setting.Common.EntityName, Nothing)
        Else
            table = Rules.Entity.GetSingle(value, Nothing)
            ' An ID with no row throws before any table, field or m_ID has changed, so the panel
            ' keeps showing the previous record.
            If table.Rows.Count = 0 Then Throw New Exception("Anagrafica non trovata.")
            Me.DT_EC = Rules.Entity_Contact.GetList(value)
            Me.DT_Feature = Rules.Feature.GetList(value)
        End If
        Me.DT = table
        Me.m_ID = value

        Dim r As DataRow = table.Rows(0)
        For Each kv As KeyValuePair(Of String, TextBox) In Me.m_Fields
            kv.Value.Text = NText(r(kv.Key))
        Next
        ' A DateTimePicker cannot hold null. A missing birth date is shown as today with the box
        ' unchecked, and WriteFields stores DBNull whenever the box is unchecked.
        If r.IsNull(table.DateBirthColumn) Then
            Me.dtpDateBirth.Value = Date.Today
            Me.dtpDateBirth.Checked = False
        Else
            Me.dtpDateBirth.Value = r(table.DateBirthColumn)
            Me.dtpDateBirth.Checked = True
        End If
        ' Selecting index 0 first means a record with a null bank, or a bank the search does not
        ' select, shows the first item rather than the previous record's bank.
        If Me.cmbBank.Items.Count > 0 Then
            Me.cmbBank.SelectedIndex = 0
            If Not r.IsNull(table.IdBankColumn) Then xPlanToolkit.Windows.ControlUtility.ComboBox.FindByValue(Me.cmbBank, r(table.IdBankColumn))
        End If

        ' AutoGenerateColumns was turned off in the constructor, so only the designer's columns
        ' appear.
        Me.dgvContacts.DataSource = Me.DT_EC
        Me.dgvFeatures.DataSource = Me.DT_Feature
        Me.FillDocuments()
    End Sub
    Private Sub FillDocuments()
        ' The document controls are enabled only for a saved record. A new record binds an empty
        ' typed table, so no rows from the previous record remain.
        Dim saved As Boolean = Me.m_ID <> 0
        For Each c As Control In Me.tabDocuments.Controls
            c.Enabled = saved
        Next
        If saved Then
            Me.dgvDocuments.DataSource = Rules.DocumentFile.GetList(Me.m_ID)
        Else
            Me.dgvDocuments.DataSource = New Entity_DocumentFileDataTable
        End If
    End Sub
    Private Sub StoreDocument(ByVal idDocumentFile As Long, ByVal path As String, ByVal description As String)
        Dim dt_Doc As Entity_DocumentFileDataTable = Rules.DocumentFile.GetSingle(idDocumentFile)
        Dim row As Entity_DocumentFileRow = dt_Doc.Rows(0)
        ' Each value starts from what is stored. A non-empty path replaces the body, name and
        ' extension together; for example, ReplaceDocument with a file "b.pdf" stores that file's
        ' bytes with name "b.pdf" and extension ".pdf".
        Dim body() As Byte = If(row.IsNull(dt_Doc.FileBodyColumn), Nothing, row.FileBody)
        Dim name As String = NText(row(dt_Doc.FileNameColumn))
        Dim ext As String = NText(row(dt_Doc.FileExtensionColumn))
        If Not String.IsNullOrEmpty(path) Then
            body = IO.File.ReadAllBytes(path)
            name = IO.Path.GetFileName(path)
            ext = IO.Path.GetExtension(path)
        End If
        If IsNothing(description) Then description = NText(row(dt_Doc.FileDescriptionColumn))
        ' row.Id is passed back exactly as it was read.
        Rules.DocumentFile.Modify(idDocumentFile, row.Id, body, name, ext, description)
    End Sub
    Private Sub EndEdits()
        ' Validate commits the focused control's pending value. EndEdit and EndCurrentEdit then
        ' push the grid row being typed into its DataTable; without them, the last contact typed
        ' would be missing from the save.
        Me.Validate()
        For Each g As DataGridView In New DataGridView() {Me.dgvContacts, Me.dgvFeatures}
            g.EndEdit()
            ' BindingContext can be Nothing while the control is not on a form, hence the guard.
            If Not IsNothing(g.DataSource) AndAlso Not IsNothing(g.BindingContext) Then CType(g.BindingContext(g.DataSource), CurrencyManager).EndCurrentEdit()
        Next
        ' Null strings become "" first. The typed row properties used below throw on DBNull, and
        ' the rules then receive no NULL text.
        BlankNullTexts(Me.DT_EC)
        BlankNullTexts(Me.DT_Feature)
        ' A contact row left with every field empty is not a contact.
        For Each row As People.Entity_ContactRow In Me.DT_EC.Select()
            If (row.Name & row.Phone & row.Email & row.Fax & row.NoteExtra).Trim = String.Empty Then row.Delete()
        Next
    End Sub
    ''' <summary>
    ''' Copies the fields into the loaded row; columns not shown keep their loaded values.
    ''' </summary>
    Private Sub WriteFields()
        Dim r As DataRow = Me.DT.Rows(0)
        For Each kv As KeyValuePair(Of String, TextBox) In Me.m_Fields
            ' Every shown field is stored trimmed, so "  x " is saved as "x".
            r(kv.Key) = kv.Value.Text.Trim
        Next
        If Me.dtpDateBirth.Checked Then
            r(Me.DT.DateBirthColumn) = Me.dtpDateBirth.Value.Date
        Else
            r(Me.DT.DateBirthColumn) = DBNull.Value
        End If
        Dim idBank As Object = Me.cmbBank.SelectedValue
        ' An empty bank choice (Nothing or DBNull) is stored as 0, the same value a new record
        ' starts with.
        r(Me.DT.IdBankColumn) = If(IsNothing(idBank) OrElse IsDBNull(idBank), 0L, CLng(idBank))

        ' A firm with no person name is named by the firm.
        Dim name As String = Trim(r(Me.DT.LastNameColumn) & " " & r(Me.DT.NameColumn))
        If name = String.Empty Then name = r(Me.DT.FirmColumn)
        r(Me.DT.NameCompleteColumn) = name

        ' For example, AddressName "N", AddressNumber "5", AddressCode "123", AddressCity "C",
        ' AddressProvince "P" and an empty AddressCountry give "N 5, 123 C (P)". Empty parts are
        ' dropped, so there is no stray comma.
        Dim street As String = Trim(r(Me.DT.AddressNameColumn) & " " & r(Me.DT.AddressNumberColumn))
        Dim city As String = Trim(r(Me.DT.AddressCodeColumn) & " " & r(Me.DT.AddressCityColumn))
        If r(Me.DT.AddressProvinceColumn) <> String.Empty Then city = Trim(city & " (" & r(Me.DT.AddressProvinceColumn) & ")")
        Dim parts As New List(Of String)
        For Each p As String In New String() {street, city, r(Me.DT.AddressCountryColumn)}
            If p <> String.Empty Then parts.Add(p)
        Next
        r(Me.DT.AddressCompleteColumn) = String.Join(", ", parts)

        ' A loaded IsTrashed value is kept; only a null one becomes False.
        If r.IsNull(Me.DT.IsTrashedColumn) Then r(Me.DT.IsTrashedColumn) = False
        ' Text columns are stored as empty strings, never NULL.
        BlankNullTexts(Me.DT)
    End Sub
    ''' <summary>
    ''' IdContact is one above the highest IdContact among the non-deleted rows. For example, 0, 1
    ''' and 4 give 5, and an empty table gives 0. Deleted rows are skipped because reading them
    ''' throws.
    ''' </summary>
    Private Sub DT_EC_TableNewRow(ByVal sender As Object, ByVal e As System.Data.DataTableNewRowEventArgs) Handles DT_EC.TableNewRow
        Dim idContact As Long = 0
        For Each row As DataRow In Me.DT_EC.Rows
            If row.RowState <> DataRowState.Deleted AndAlso row(Me.DT_EC.IdContactColumn) >= idContact Then idContact = row(Me.DT_EC.IdContactColumn) + 1
        Next
        ' The new row belongs to the loaded record, which is 0 while the record is new.
        e.Row(Me.DT_EC.IdColumn) = CLng(Me.m_ID)
        e.Row(Me.DT_EC.IdContactColumn) = idContact
        For Each col As DataColumn In Me.DT_EC.Columns
            ' The strings start as "" so that EndEdits' empty-contact test can join them without
            ' meeting DBNull.
            If col.DataType Is GetType(String) Then e.Row(col) = String.Empty
        Next
    End Sub
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            ' Unsaved edits are discarded without asking.
            Me.ID = 0
            Me.tabMain.SelectedTab = Me.tabRegistry
            Me.txtName.Focus()
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            Me.Save()
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Try
            ' WriteFields copies the on-screen text into DT without saving, so the print shows
            ' what is on screen. Nothing reaches the archive until Save.
            Me.WriteFields()
            Rules.Entity.Print(Me.DT, Me.FindForm())
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub btnDocAttach_Click(sender As Object, e As EventArgs) Handles btnDocAttach.Click
        Try
            Using dlg As New OpenFileDialog
                If dlg.ShowDialog(Me) = DialogResult.OK Then Me.AttachDocument(dlg.FileName)
            End Using
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub btnDocReplace_Click(sender As Object, e As EventArgs) Handles btnDocReplace.Click
        Try
            Dim id As Long = Me.SelectedDocumentId
            ' 0 means no document row is selected, so nothing happens.
            If id = 0 Then Exit Sub
            Using dlg As New OpenFileDialog
                If dlg.ShowDialog(Me) = DialogResult.OK Then Me.ReplaceDocument(id, dlg.FileName)
            End Using
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub btnDocSave_Click(sender As Object, e As EventArgs) Handles btnDocSave.Click
        Try
            Dim id As Long = Me.SelectedDocumentId
            If id = 0 Then Exit Sub
            Using dlg As New SaveFileDialog
                ' The dialog suggests the stored file name, or "" when it is null.
                dlg.FileName = NText(CType(Me.dgvDocuments.CurrentRow.DataBoundItem, DataRowView).Row("FileName"))
                If dlg.ShowDialog(Me) = DialogResult.OK Then Me.SaveDocument(id, dlg.FileName)
            End Using
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub btnDocDelete_Click(sender As Object, e As EventArgs) Handles btnDocDelete.Click
        Try
            Dim id As Long = Me.SelectedDocumentId
            If id = 0 Then Exit Sub
            ' Only an answer of Yes deletes the document.
            If xPlanToolkit.Windows.Form.MessageBox.Dialog.Show("Eliminare il documento selezionato?", "Elimina documento", MessageBoxButtons.YesNo, xPlanToolkit.Windows.Form.MessageBox.Dialog.Icon.Question) = DialogResult.Yes Then
                Me.DeleteDocument(id)
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    ''' <summary>
    ''' A description edited in the grid is stored at once, with the document's file unchanged.
    ''' </summary>
    Private Sub dgvDocuments_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDocuments.CellValueChanged
        Try
            ' Header cells (RowIndex -1) and every column except the description are ignored. An
            ' emptied cell is stored as "".
            If e.RowIndex < 0 OrElse e.ColumnIndex <> Me.colDocFileDescription.Index Then Exit Sub
            Dim row As DataRow = CType(Me.dgvDocuments.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
            Me.DescribeDocument(row("IdDocumentFile"), NText(Me.dgvDocuments.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region
End Class
End Namespace
