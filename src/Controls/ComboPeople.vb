' A user control that pairs a combo box listing entities with a link button that opens an entity
' form. The combo is bound to the table returned by Rules.Entity.GetList, shows its complete-name
' column and returns its id column. The constructor loads the list once, ReQuery reloads it on
' demand, and closing the form with OK reloads the list and selects the form's Id. SelectedValue
' and SelectedName set the selection through ComboBox lookup helpers, and the combo's selection
' change is re-raised as this control's own event.
Imports xPlanToolkit.Common.DataTable.Utility
Imports xPlanToolkit.Windows
Imports PeopleSupplierLibrary.Data.People
Imports DataPLAN_SDK.Rules.DataAccess
Imports xPlanToolkit.Windows.ControlUtility

Namespace Controls
Public Class ComboPeople
    Public Sub New()

        ' Chiamata richiesta da Progettazione componenti.
        InitializeComponent()

        cmb_Fill()
    End Sub
    ''' <summary>
    ''' Field initializers run before the constructor body, so this is still False during the first
    ''' cmb_Fill and the first load never has an empty row.
    ''' </summary>
    Dim m_InsertRowEmpty As Boolean = False

#Region "Proprietà"
    Public Property SelectedValue() As Object
        Get
            Return cmb.SelectedValue
        End Get
        Set(ByVal value As Object)
            ComboBox.FindByValue(cmb, value)

        End Set
    End Property
    Public Property SelectedName() As String
        Get
            If Not IsNothing(cmb.SelectedItem) Then
                Dim dt As New EntityDataTable
                ' A new EntityDataTable is created only to read its complete-name column caption,
                ' which is used as the key into the selected bound row.
                Return cmb.SelectedItem(dt.NameCompleteColumn.Caption)
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            ComboBox.FindByText(cmb, value)
        End Set
    End Property
    Public Property BtnWidth() As Integer
        Get
            Return btn.Width
        End Get
        Set(ByVal value As Integer)
            btn.Width = value
        End Set
    End Property
    Public Property BtnPadding() As System.Windows.Forms.Padding
        Get
            Return btn.Padding
        End Get

        Set(ByVal value As System.Windows.Forms.Padding)
            btn.Padding = value

        End Set
    End Property
    Public Property BtnTextAlign() As System.Drawing.ContentAlignment
        Get
            Return btn.TextAlign
        End Get
        Set(ByVal value As System.Drawing.ContentAlignment)
            btn.TextAlign = value

        End Set
    End Property
    Public Property BtnText() As String
        Get
            Return btn.Text
        End Get

        Set(ByVal value As String)
            btn.Text = value

        End Set
    End Property
    Public Property InsertRowEmpty() As Boolean
        Get
            Return m_InsertRowEmpty

        End Get
        Set(ByVal value As Boolean)
            m_InsertRowEmpty = value

            ' Setting True on a bound combo inserts the empty row into the current table at once,
            ' and each later True assignment inserts it again. Setting False removes nothing that
            ' was already inserted.
            If Not IsNothing(cmb.DataSource) Then
                Dim dt As EntityDataTable = CType(cmb.DataSource, EntityDataTable)
                If m_InsertRowEmpty Then Global.xPlanToolkit.Common.DataTable.Utility.InsertRowEmpty(dt, dt.IdColumn.Caption, dt.NameCompleteColumn.Caption)

            End If

        End Set
    End Property
#End Region

#Region "Procedura"
    Private Sub cmb_Fill()
        Try

            ' Skips loading when cmb does not exist yet.
            If Not IsNothing(cmb) Then

                Dim dt As EntityDataTable = Rules.Entity.GetList(New Rules.Entity.SearchFilter, Nothing)

                If m_InsertRowEmpty Then Global.xPlanToolkit.Common.DataTable.Utility.InsertRowEmpty(dt, dt.IdColumn.Caption, dt.NameCompleteColumn.Caption)

                ' The display and value columns are set before DataSource, so the new binding uses
                ' these columns from the start.
                cmb.DisplayMember = dt.NameCompleteColumn.Caption
                cmb.ValueMember = dt.IdColumn.Caption

                cmb.DataSource = dt

            End If

        Catch ex As Exception
            ' On failure the error is shown in a dialog and the combo keeps its previous data.
            Windows.Form.MessageBox.Dialog.Show(ex)
        End Try

    End Sub
#End Region

#Region "Eventi"
    Public Event SelectedIndexChanged(ByVal e As System.EventArgs)
    Private Sub cmb_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb.SelectedIndexChanged
        ' Only the event args are forwarded, so handlers cannot see the inner combo as sender.
        RaiseEvent SelectedIndexChanged(e)

    End Sub

    Private Sub btn_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btn.LinkClicked
        Try

            Dim frm = New Forms.Entity.frmEntity With
                                {.DoubleClickModify = False,
                                 .StartPosition = FormStartPosition.CenterScreen}

            ' The list is reloaded, and the returned Id selected, only when the form closes with
            ' OK.
            If frm.ShowDialog = DialogResult.OK Then
                cmb_Fill()
                ComboBox.FindByValue(cmb, frm.Id)

            End If
            frm.Dispose()

        Catch ex As Exception
            Windows.Form.MessageBox.Dialog.Show(ex)
        End Try


    End Sub
#End Region

#Region "Metodi Pubblici"
    'Non avviene più automaticamente sull'evento enter/entered
    Public Sub ReQuery() '04/12/09
        ' Uses the same load path as the constructor, and callers must invoke it explicitly.
        cmb_Fill()
    End Sub
#End Region


End Class
End Namespace
