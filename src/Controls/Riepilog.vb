' Fills its parent, links its people tree to the single-entity editor, and sets up a three-field
' search grid (name, address, P.Iva) whose captions come from the entity table's columns. When the
' grid's filter changes, the three values are copied into the tree's filter and the tree is
' refilled; any error is shown in a dialog.
Namespace Controls
Public Class Riepilog
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.Dock = DockStyle.Fill
        Me.TreePeople1.EntitySingle = Me.EntitySingle1
        Dim dt_Entity As New Data.People.EntityDataTable
        With Me.srcGrid
            .InsertItem("Nome:", dt_Entity.NameCompleteColumn.Caption, String.Empty, xPlanToolkit.Drawing.Format.Common.Value.Text, Nothing, "", True)
            .InsertItem("Indirizzo:", dt_Entity.AddressCompleteColumn.Caption, String.Empty, xPlanToolkit.Drawing.Format.Common.Value.Text, Nothing, "", True)
            .InsertItem("P.Iva:", dt_Entity.PIVAColumn.Caption, String.Empty, xPlanToolkit.Drawing.Format.Common.Value.Text, Nothing, "", True)
        End With
    End Sub
    Private Sub srcGrid_FilterChanged(ByVal items As System.Collections.Generic.List(Of DataPLAN_SDK.Controls.SearchGrid.Item)) Handles srcGrid.FilterChanged
        Try
            ' Items are read by position, so indexes 0, 1 and 2 must match the order of the
            ' InsertItem calls in the constructor.
            Me.TreePeople1.Filter.Name = items(0).FieldValue
            Me.TreePeople1.Filter.Address = items(1).FieldValue
            Me.TreePeople1.Filter.PIVA = items(2).FieldValue
            Me.TreePeople1.Fill()
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
End Class
End Namespace
