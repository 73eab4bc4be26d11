Namespace Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntitySingle
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla impiegando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabRegistry = New System.Windows.Forms.TabPage()
        Me.tabContacts = New System.Windows.Forms.TabPage()
        Me.tabFeatures = New System.Windows.Forms.TabPage()
        Me.tabDocuments = New System.Windows.Forms.TabPage()
        Me.tlpRegistry = New System.Windows.Forms.TableLayoutPanel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.lblFirm = New System.Windows.Forms.Label()
        Me.txtFirm = New System.Windows.Forms.TextBox()
        Me.lblDateBirth = New System.Windows.Forms.Label()
        Me.dtpDateBirth = New System.Windows.Forms.DateTimePicker()
        Me.lblFiscalCode = New System.Windows.Forms.Label()
        Me.txtFiscalCode = New System.Windows.Forms.TextBox()
        Me.lblPIVA = New System.Windows.Forms.Label()
        Me.txtPIVA = New System.Windows.Forms.TextBox()
        Me.lblAddressName = New System.Windows.Forms.Label()
        Me.txtAddressName = New System.Windows.Forms.TextBox()
        Me.lblAddressNumber = New System.Windows.Forms.Label()
        Me.txtAddressNumber = New System.Windows.Forms.TextBox()
        Me.lblAddressCode = New System.Windows.Forms.Label()
        Me.txtAddressCode = New System.Windows.Forms.TextBox()
        Me.lblAddressCity = New System.Windows.Forms.Label()
        Me.txtAddressCity = New System.Windows.Forms.TextBox()
        Me.lblAddressProvince = New System.Windows.Forms.Label()
        Me.txtAddressProvince = New System.Windows.Forms.TextBox()
        Me.lblAddressCountry = New System.Windows.Forms.Label()
        Me.txtAddressCountry = New System.Windows.Forms.TextBox()
        Me.lblPhoneHome = New System.Windows.Forms.Label()
        Me.txtPhoneHome = New System.Windows.Forms.TextBox()
        Me.lblPhoneOffice = New System.Windows.Forms.Label()
        Me.txtPhoneOffice = New System.Windows.Forms.TextBox()
        Me.lblPhoneMobile = New System.Windows.Forms.Label()
        Me.txtPhoneMobile = New System.Windows.Forms.TextBox()
        Me.lblPhoneFax = New System.Windows.Forms.Label()
        Me.txtPhoneFax = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblWeb = New System.Windows.Forms.Label()
        Me.txtWeb = New System.Windows.Forms.TextBox()
        Me.lblBank = New System.Windows.Forms.Label()
        Me.cmbBank = New System.Windows.Forms.ComboBox()
        Me.dgvContacts = New System.Windows.Forms.DataGridView()
        Me.colContactName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colContactPhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colContactEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colContactFax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colContactNoteExtra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvFeatures = New System.Windows.Forms.DataGridView()
        Me.colFeatureDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFeatureValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlDocButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnDocAttach = New System.Windows.Forms.Button()
        Me.btnDocReplace = New System.Windows.Forms.Button()
        Me.btnDocSave = New System.Windows.Forms.Button()
        Me.btnDocDelete = New System.Windows.Forms.Button()
        Me.dgvDocuments = New System.Windows.Forms.DataGridView()
        Me.colDocFileName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDocFileExtension = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDocFileDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlButtons.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tabRegistry.SuspendLayout()
        Me.tabContacts.SuspendLayout()
        Me.tabFeatures.SuspendLayout()
        Me.tabDocuments.SuspendLayout()
        Me.tlpRegistry.SuspendLayout()
        Me.pnlDocButtons.SuspendLayout()
        CType(Me.dgvContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlButtons
        '
        Me.pnlButtons.AutoSize = True
        Me.pnlButtons.Controls.Add(Me.btnAdd)
        Me.pnlButtons.Controls.Add(Me.btnSave)
        Me.pnlButtons.Controls.Add(Me.btnPrint)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlButtons.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(603, 29)
        Me.pnlButtons.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.AutoSize = True
        Me.btnAdd.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.Add
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Nuovo"
        Me.btnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.Save
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Salva"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = True
        Me.btnPrint.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.print_preview
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "Stampa"
        Me.btnPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnAdd.Visible = False
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabRegistry)
        Me.tabMain.Controls.Add(Me.tabContacts)
        Me.tabMain.Controls.Add(Me.tabFeatures)
        Me.tabMain.Controls.Add(Me.tabDocuments)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Location = New System.Drawing.Point(0, 29)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(603, 416)
        Me.tabMain.TabIndex = 1
        '
        'tabRegistry
        '
        Me.tabRegistry.Controls.Add(Me.tlpRegistry)
        Me.tabRegistry.Location = New System.Drawing.Point(4, 22)
        Me.tabRegistry.Name = "tabRegistry"
        Me.tabRegistry.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRegistry.Size = New System.Drawing.Size(595, 390)
        Me.tabRegistry.TabIndex = 0
        Me.tabRegistry.Text = "Anagrafica"
        Me.tabRegistry.UseVisualStyleBackColor = True
        '
        'tabContacts
        '
        Me.tabContacts.Controls.Add(Me.dgvContacts)
        Me.tabContacts.Location = New System.Drawing.Point(4, 22)
        Me.tabContacts.Name = "tabContacts"
        Me.tabContacts.Padding = New System.Windows.Forms.Padding(3)
        Me.tabContacts.Size = New System.Drawing.Size(595, 390)
        Me.tabContacts.TabIndex = 1
        Me.tabContacts.Text = "Contatti"
        Me.tabContacts.UseVisualStyleBackColor = True
        '
        'tabFeatures
        '
        Me.tabFeatures.Controls.Add(Me.dgvFeatures)
        Me.tabFeatures.Location = New System.Drawing.Point(4, 22)
        Me.tabFeatures.Name = "tabFeatures"
        Me.tabFeatures.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFeatures.Size = New System.Drawing.Size(595, 390)
        Me.tabFeatures.TabIndex = 2
        Me.tabFeatures.Text = "Caratteristiche"
        Me.tabFeatures.UseVisualStyleBackColor = True
        '
        'tabDocuments
        '
        Me.tabDocuments.Controls.Add(Me.dgvDocuments)
        Me.tabDocuments.Controls.Add(Me.pnlDocButtons)
        Me.tabDocuments.Location = New System.Drawing.Point(4, 22)
        Me.tabDocuments.Name = "tabDocuments"
        Me.tabDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDocuments.Size = New System.Drawing.Size(595, 390)
        Me.tabDocuments.TabIndex = 3
        Me.tabDocuments.Text = "Documenti"
        Me.tabDocuments.UseVisualStyleBackColor = True
        '
        'tlpRegistry
        '
        Me.tlpRegistry.AutoScroll = True
        Me.tlpRegistry.ColumnCount = 4
        Me.tlpRegistry.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRegistry.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpRegistry.Controls.Add(Me.lblName, 0, 0)
        Me.tlpRegistry.Controls.Add(Me.txtName, 1, 0)
        Me.tlpRegistry.Controls.Add(Me.lblLastName, 2, 0)
        Me.tlpRegistry.Controls.Add(Me.txtLastName, 3, 0)
        Me.tlpRegistry.Controls.Add(Me.lblFirm, 0, 1)
        Me.tlpRegistry.Controls.Add(Me.txtFirm, 1, 1)
        Me.tlpRegistry.Controls.Add(Me.lblDateBirth, 2, 1)
        Me.tlpRegistry.Controls.Add(Me.dtpDateBirth, 3, 1)
        Me.tlpRegistry.Controls.Add(Me.lblFiscalCode, 0, 2)
        Me.tlpRegistry.Controls.Add(Me.txtFiscalCode, 1, 2)
        Me.tlpRegistry.Controls.Add(Me.lblPIVA, 2, 2)
        Me.tlpRegistry.Controls.Add(Me.txtPIVA, 3, 2)
        Me.tlpRegistry.Controls.Add(Me.lblAddressName, 0, 3)
        Me.tlpRegistry.Controls.Add(Me.txtAddressName, 1, 3)
        Me.tlpRegistry.Controls.Add(Me.lblAddressNumber, 2, 3)
        Me.tlpRegistry.Controls.Add(Me.txtAddressNumber, 3, 3)
        Me.tlpRegistry.Controls.Add(Me.lblAddressCode, 0, 4)
        Me.tlpRegistry.Controls.Add(Me.txtAddressCode, 1, 4)
        Me.tlpRegistry.Controls.Add(Me.lblAddressCity, 2, 4)
        Me.tlpRegistry.Controls.Add(Me.txtAddressCity, 3, 4)
        Me.tlpRegistry.Controls.Add(Me.lblAddressProvince, 0, 5)
        Me.tlpRegistry.Controls.Add(Me.txtAddressProvince, 1, 5)
        Me.tlpRegistry.Controls.Add(Me.lblAddressCountry, 2, 5)
        Me.tlpRegistry.Controls.Add(Me.txtAddressCountry, 3, 5)
        Me.tlpRegistry.Controls.Add(Me.lblPhoneHome, 0, 6)
        Me.tlpRegistry.Controls.Add(Me.txtPhoneHome, 1, 6)
        Me.tlpRegistry.Controls.Add(Me.lblPhoneOffice, 2, 6)
        Me.tlpRegistry.Controls.Add(Me.txtPhoneOffice, 3, 6)
        Me.tlpRegistry.Controls.Add(Me.lblPhoneMobile, 0, 7)
        Me.tlpRegistry.Controls.Add(Me.txtPhoneMobile, 1, 7)
        Me.tlpRegistry.Controls.Add(Me.lblPhoneFax, 2, 7)
        Me.tlpRegistry.Controls.Add(Me.txtPhoneFax, 3, 7)
        Me.tlpRegistry.Controls.Add(Me.lblEmail, 0, 8)
        Me.tlpRegistry.Controls.Add(Me.txtEmail, 1, 8)
        Me.tlpRegistry.Controls.Add(Me.lblWeb, 2, 8)
        Me.tlpRegistry.Controls.Add(Me.txtWeb, 3, 8)
        Me.tlpRegistry.Controls.Add(Me.lblBank, 0, 9)
        Me.tlpRegistry.Controls.Add(Me.cmbBank, 1, 9)
        Me.tlpRegistry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRegistry.Location = New System.Drawing.Point(3, 3)
        Me.tlpRegistry.Name = "tlpRegistry"
        Me.tlpRegistry.RowCount = 11
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpRegistry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRegistry.Size = New System.Drawing.Size(589, 384)
        Me.tlpRegistry.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblName.AutoSize = True
        Me.lblName.Name = "lblName"
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Nome:"
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 1
        '
        'lblLastName
        '
        Me.lblLastName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.TabIndex = 2
        Me.lblLastName.Text = "Cognome:"
        '
        'txtLastName
        '
        Me.txtLastName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.TabIndex = 3
        '
        'lblFirm
        '
        Me.lblFirm.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirm.AutoSize = True
        Me.lblFirm.Name = "lblFirm"
        Me.lblFirm.TabIndex = 4
        Me.lblFirm.Text = "Società:"
        '
        'txtFirm
        '
        Me.txtFirm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFirm.Name = "txtFirm"
        Me.txtFirm.TabIndex = 5
        '
        'lblDateBirth
        '
        Me.lblDateBirth.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDateBirth.AutoSize = True
        Me.lblDateBirth.Name = "lblDateBirth"
        Me.lblDateBirth.TabIndex = 6
        Me.lblDateBirth.Text = "Data di nascita:"
        '
        'dtpDateBirth
        '
        Me.dtpDateBirth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtpDateBirth.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDateBirth.ShowCheckBox = True
        Me.dtpDateBirth.Checked = False
        Me.dtpDateBirth.Name = "dtpDateBirth"
        Me.dtpDateBirth.TabIndex = 7
        '
        'lblFiscalCode
        '
        Me.lblFiscalCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFiscalCode.AutoSize = True
        Me.lblFiscalCode.Name = "lblFiscalCode"
        Me.lblFiscalCode.TabIndex = 8
        Me.lblFiscalCode.Text = "Codice fiscale:"
        '
        'txtFiscalCode
        '
        Me.txtFiscalCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFiscalCode.Name = "txtFiscalCode"
        Me.txtFiscalCode.TabIndex = 9
        '
        'lblPIVA
        '
        Me.lblPIVA.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPIVA.AutoSize = True
        Me.lblPIVA.Name = "lblPIVA"
        Me.lblPIVA.TabIndex = 10
        Me.lblPIVA.Text = "Partita IVA:"
        '
        'txtPIVA
        '
        Me.txtPIVA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPIVA.Name = "txtPIVA"
        Me.txtPIVA.TabIndex = 11
        '
        'lblAddressName
        '
        Me.lblAddressName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAddressName.AutoSize = True
        Me.lblAddressName.Name = "lblAddressName"
        Me.lblAddressName.TabIndex = 12
        Me.lblAddressName.Text = "Indirizzo:"
        '
        'txtAddressName
        '
        Me.txtAddressName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddressName.Name = "txtAddressName"
        Me.txtAddressName.TabIndex = 13
        '
        'lblAddressNumber
        '
        Me.lblAddressNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAddressNumber.AutoSize = True
        Me.lblAddressNumber.Name = "lblAddressNumber"
        Me.lblAddressNumber.TabIndex = 14
        Me.lblAddressNumber.Text = "Civico:"
        '
        'txtAddressNumber
        '
        Me.txtAddressNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddressNumber.Name = "txtAddressNumber"
        Me.txtAddressNumber.TabIndex = 15
        '
        'lblAddressCode
        '
        Me.lblAddressCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAddressCode.AutoSize = True
        Me.lblAddressCode.Name = "lblAddressCode"
        Me.lblAddressCode.TabIndex = 16
        Me.lblAddressCode.Text = "CAP:"
        '
        'txtAddressCode
        '
        Me.txtAddressCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddressCode.Name = "txtAddressCode"
        Me.txtAddressCode.TabIndex = 17
        '
        'lblAddressCity
        '
        Me.lblAddressCity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAddressCity.AutoSize = True
        Me.lblAddressCity.Name = "lblAddressCity"
        Me.lblAddressCity.TabIndex = 18
        Me.lblAddressCity.Text = "Città:"
        '
        'txtAddressCity
        '
        Me.txtAddressCity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddressCity.Name = "txtAddressCity"
        Me.txtAddressCity.TabIndex = 19
        '
        'lblAddressProvince
        '
        Me.lblAddressProvince.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAddressProvince.AutoSize = True
        Me.lblAddressProvince.Name = "lblAddressProvince"
        Me.lblAddressProvince.TabIndex = 20
        Me.lblAddressProvince.Text = "Provincia:"
        '
        'txtAddressProvince
        '
        Me.txtAddressProvince.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddressProvince.Name = "txtAddressProvince"
        Me.txtAddressProvince.TabIndex = 21
        '
        'lblAddressCountry
        '
        Me.lblAddressCountry.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAddressCountry.AutoSize = True
        Me.lblAddressCountry.Name = "lblAddressCountry"
        Me.lblAddressCountry.TabIndex = 22
        Me.lblAddressCountry.Text = "Nazione:"
        '
        'txtAddressCountry
        '
        Me.txtAddressCountry.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddressCountry.Name = "txtAddressCountry"
        Me.txtAddressCountry.TabIndex = 23
        '
        'lblPhoneHome
        '
        Me.lblPhoneHome.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPhoneHome.AutoSize = True
        Me.lblPhoneHome.Name = "lblPhoneHome"
        Me.lblPhoneHome.TabIndex = 24
        Me.lblPhoneHome.Text = "Tel. casa:"
        '
        'txtPhoneHome
        '
        Me.txtPhoneHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhoneHome.Name = "txtPhoneHome"
        Me.txtPhoneHome.TabIndex = 25
        '
        'lblPhoneOffice
        '
        Me.lblPhoneOffice.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPhoneOffice.AutoSize = True
        Me.lblPhoneOffice.Name = "lblPhoneOffice"
        Me.lblPhoneOffice.TabIndex = 26
        Me.lblPhoneOffice.Text = "Tel. ufficio:"
        '
        'txtPhoneOffice
        '
        Me.txtPhoneOffice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhoneOffice.Name = "txtPhoneOffice"
        Me.txtPhoneOffice.TabIndex = 27
        '
        'lblPhoneMobile
        '
        Me.lblPhoneMobile.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPhoneMobile.AutoSize = True
        Me.lblPhoneMobile.Name = "lblPhoneMobile"
        Me.lblPhoneMobile.TabIndex = 28
        Me.lblPhoneMobile.Text = "Cellulare:"
        '
        'txtPhoneMobile
        '
        Me.txtPhoneMobile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhoneMobile.Name = "txtPhoneMobile"
        Me.txtPhoneMobile.TabIndex = 29
        '
        'lblPhoneFax
        '
        Me.lblPhoneFax.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPhoneFax.AutoSize = True
        Me.lblPhoneFax.Name = "lblPhoneFax"
        Me.lblPhoneFax.TabIndex = 30
        Me.lblPhoneFax.Text = "Fax:"
        '
        'txtPhoneFax
        '
        Me.txtPhoneFax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPhoneFax.Name = "txtPhoneFax"
        Me.txtPhoneFax.TabIndex = 31
        '
        'lblEmail
        '
        Me.lblEmail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 32
        Me.lblEmail.Text = "Email:"
        '
        'txtEmail
        '
        Me.txtEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.TabIndex = 33
        '
        'lblWeb
        '
        Me.lblWeb.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblWeb.AutoSize = True
        Me.lblWeb.Name = "lblWeb"
        Me.lblWeb.TabIndex = 34
        Me.lblWeb.Text = "Sito web:"
        '
        'txtWeb
        '
        Me.txtWeb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.TabIndex = 35
        '
        'lblBank
        '
        Me.lblBank.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblBank.AutoSize = True
        Me.lblBank.Name = "lblBank"
        Me.lblBank.TabIndex = 36
        Me.lblBank.Text = "Banca:"
        '
        'cmbBank
        '
        Me.cmbBank.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBank.FormattingEnabled = True
        Me.cmbBank.Name = "cmbBank"
        Me.cmbBank.TabIndex = 37
        '
        'dgvContacts
        '
        Me.dgvContacts.AllowUserToAddRows = True
        Me.dgvContacts.AllowUserToDeleteRows = True
        Me.dgvContacts.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvContacts.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvContacts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvContacts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colContactName, Me.colContactPhone, Me.colContactEmail, Me.colContactFax, Me.colContactNoteExtra})
        Me.dgvContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvContacts.Location = New System.Drawing.Point(3, 3)
        Me.dgvContacts.Name = "dgvContacts"
        Me.dgvContacts.RowHeadersWidth = 24
        Me.dgvContacts.Size = New System.Drawing.Size(589, 384)
        Me.dgvContacts.TabIndex = 0
        '
        'colContactName
        '
        Me.colContactName.DataPropertyName = "Name"
        Me.colContactName.HeaderText = "Nome"
        Me.colContactName.Name = "colContactName"
        '
        'colContactPhone
        '
        Me.colContactPhone.DataPropertyName = "Phone"
        Me.colContactPhone.HeaderText = "Telefono"
        Me.colContactPhone.Name = "colContactPhone"
        '
        'colContactEmail
        '
        Me.colContactEmail.DataPropertyName = "Email"
        Me.colContactEmail.HeaderText = "Email"
        Me.colContactEmail.Name = "colContactEmail"
        '
        'colContactFax
        '
        Me.colContactFax.DataPropertyName = "Fax"
        Me.colContactFax.HeaderText = "Fax"
        Me.colContactFax.Name = "colContactFax"
        '
        'colContactNoteExtra
        '
        Me.colContactNoteExtra.DataPropertyName = "NoteExtra"
        Me.colContactNoteExtra.HeaderText = "Note"
        Me.colContactNoteExtra.Name = "colContactNoteExtra"
        '
        'dgvFeatures
        '
        Me.dgvFeatures.AllowUserToAddRows = False
        Me.dgvFeatures.AllowUserToDeleteRows = False
        Me.dgvFeatures.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvFeatures.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFeatures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFeatures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFeatureDescription, Me.colFeatureValue})
        Me.dgvFeatures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFeatures.Location = New System.Drawing.Point(3, 3)
        Me.dgvFeatures.Name = "dgvFeatures"
        Me.dgvFeatures.RowHeadersWidth = 24
        Me.dgvFeatures.Size = New System.Drawing.Size(589, 384)
        Me.dgvFeatures.TabIndex = 0
        '
        'colFeatureDescription
        '
        Me.colFeatureDescription.DataPropertyName = "Description"
        Me.colFeatureDescription.HeaderText = "Caratteristica"
        Me.colFeatureDescription.Name = "colFeatureDescription"
        Me.colFeatureDescription.ReadOnly = True
        '
        'colFeatureValue
        '
        Me.colFeatureValue.DataPropertyName = "FeatureValue"
        Me.colFeatureValue.HeaderText = "Valore"
        Me.colFeatureValue.Name = "colFeatureValue"
        '
        'pnlDocButtons
        '
        Me.pnlDocButtons.AutoSize = True
        Me.pnlDocButtons.Controls.Add(Me.btnDocAttach)
        Me.pnlDocButtons.Controls.Add(Me.btnDocReplace)
        Me.pnlDocButtons.Controls.Add(Me.btnDocSave)
        Me.pnlDocButtons.Controls.Add(Me.btnDocDelete)
        Me.pnlDocButtons.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDocButtons.Location = New System.Drawing.Point(3, 3)
        Me.pnlDocButtons.Name = "pnlDocButtons"
        Me.pnlDocButtons.Size = New System.Drawing.Size(589, 29)
        Me.pnlDocButtons.TabIndex = 0
        '
        'btnDocAttach
        '
        Me.btnDocAttach.AutoSize = True
        Me.btnDocAttach.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.Add
        Me.btnDocAttach.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDocAttach.Name = "btnDocAttach"
        Me.btnDocAttach.TabIndex = 0
        Me.btnDocAttach.Text = "Allega"
        Me.btnDocAttach.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDocAttach.UseVisualStyleBackColor = True
        '
        'btnDocReplace
        '
        Me.btnDocReplace.AutoSize = True
        Me.btnDocReplace.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.Edit
        Me.btnDocReplace.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDocReplace.Name = "btnDocReplace"
        Me.btnDocReplace.TabIndex = 1
        Me.btnDocReplace.Text = "Sostituisci"
        Me.btnDocReplace.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDocReplace.UseVisualStyleBackColor = True
        '
        'btnDocSave
        '
        Me.btnDocSave.AutoSize = True
        Me.btnDocSave.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.Save
        Me.btnDocSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDocSave.Name = "btnDocSave"
        Me.btnDocSave.TabIndex = 2
        Me.btnDocSave.Text = "Salva con nome"
        Me.btnDocSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDocSave.UseVisualStyleBackColor = True
        '
        'btnDocDelete
        '
        Me.btnDocDelete.AutoSize = True
        Me.btnDocDelete.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.delete
        Me.btnDocDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDocDelete.Name = "btnDocDelete"
        Me.btnDocDelete.TabIndex = 3
        Me.btnDocDelete.Text = "Elimina"
        Me.btnDocDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDocDelete.UseVisualStyleBackColor = True
        '
        'dgvDocuments
        '
        Me.dgvDocuments.AllowUserToAddRows = False
        Me.dgvDocuments.AllowUserToDeleteRows = False
        Me.dgvDocuments.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvDocuments.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDocuments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDocuments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDocFileName, Me.colDocFileExtension, Me.colDocFileDescription})
        Me.dgvDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDocuments.Location = New System.Drawing.Point(3, 3)
        Me.dgvDocuments.Name = "dgvDocuments"
        Me.dgvDocuments.RowHeadersWidth = 24
        Me.dgvDocuments.Size = New System.Drawing.Size(589, 384)
        Me.dgvDocuments.TabIndex = 0
        '
        'colDocFileName
        '
        Me.colDocFileName.DataPropertyName = "FileName"
        Me.colDocFileName.HeaderText = "Nome file"
        Me.colDocFileName.Name = "colDocFileName"
        Me.colDocFileName.ReadOnly = True
        '
        'colDocFileExtension
        '
        Me.colDocFileExtension.DataPropertyName = "FileExtension"
        Me.colDocFileExtension.HeaderText = "Tipo"
        Me.colDocFileExtension.Name = "colDocFileExtension"
        Me.colDocFileExtension.ReadOnly = True
        '
        'colDocFileDescription
        '
        Me.colDocFileDescription.DataPropertyName = "FileDescription"
        Me.colDocFileDescription.HeaderText = "Descrizione"
        Me.colDocFileDescription.Name = "colDocFileDescription"
        Me.dgvDocuments.MultiSelect = False
        Me.dgvDocuments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDocuments.TabIndex = 1
        '
        'EntitySingle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.pnlButtons)
        Me.Name = "EntitySingle"
        Me.Size = New System.Drawing.Size(603, 445)
        CType(Me.dgvContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlButtons.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.tabRegistry.ResumeLayout(False)
        Me.tabRegistry.PerformLayout()
        Me.tabContacts.ResumeLayout(False)
        Me.tabFeatures.ResumeLayout(False)
        Me.tabDocuments.ResumeLayout(False)
        Me.tabDocuments.PerformLayout()
        Me.tlpRegistry.ResumeLayout(False)
        Me.tlpRegistry.PerformLayout()
        Me.pnlDocButtons.ResumeLayout(False)
        Me.pnlDocButtons.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tabRegistry As System.Windows.Forms.TabPage
    Friend WithEvents tabContacts As System.Windows.Forms.TabPage
    Friend WithEvents tabFeatures As System.Windows.Forms.TabPage
    Friend WithEvents tabDocuments As System.Windows.Forms.TabPage
    Friend WithEvents tlpRegistry As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblFirm As System.Windows.Forms.Label
    Friend WithEvents txtFirm As System.Windows.Forms.TextBox
    Friend WithEvents lblDateBirth As System.Windows.Forms.Label
    Friend WithEvents dtpDateBirth As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFiscalCode As System.Windows.Forms.Label
    Friend WithEvents txtFiscalCode As System.Windows.Forms.TextBox
    Friend WithEvents lblPIVA As System.Windows.Forms.Label
    Friend WithEvents txtPIVA As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressName As System.Windows.Forms.Label
    Friend WithEvents txtAddressName As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressNumber As System.Windows.Forms.Label
    Friend WithEvents txtAddressNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressCode As System.Windows.Forms.Label
    Friend WithEvents txtAddressCode As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressCity As System.Windows.Forms.Label
    Friend WithEvents txtAddressCity As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressProvince As System.Windows.Forms.Label
    Friend WithEvents txtAddressProvince As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressCountry As System.Windows.Forms.Label
    Friend WithEvents txtAddressCountry As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneHome As System.Windows.Forms.Label
    Friend WithEvents txtPhoneHome As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneOffice As System.Windows.Forms.Label
    Friend WithEvents txtPhoneOffice As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneMobile As System.Windows.Forms.Label
    Friend WithEvents txtPhoneMobile As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneFax As System.Windows.Forms.Label
    Friend WithEvents txtPhoneFax As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblWeb As System.Windows.Forms.Label
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents lblBank As System.Windows.Forms.Label
    Friend WithEvents cmbBank As System.Windows.Forms.ComboBox
    Friend WithEvents dgvContacts As System.Windows.Forms.DataGridView
    Friend WithEvents colContactName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colContactPhone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colContactEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colContactFax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colContactNoteExtra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvFeatures As System.Windows.Forms.DataGridView
    Friend WithEvents colFeatureDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFeatureValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlDocButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnDocAttach As System.Windows.Forms.Button
    Friend WithEvents btnDocReplace As System.Windows.Forms.Button
    Friend WithEvents btnDocSave As System.Windows.Forms.Button
    Friend WithEvents btnDocDelete As System.Windows.Forms.Button
    Friend WithEvents dgvDocuments As System.Windows.Forms.DataGridView
    Friend WithEvents colDocFileName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDocFileExtension As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDocFileDescription As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
