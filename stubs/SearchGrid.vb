' Stand-in for the host's outside library DataPLAN_SDK (search bar control), written from the library's calls.
' One labelled text field per InsertItem and a "Cerca" button; Enter in a field or the button raises FilterChanged.

Namespace DataPLAN_SDK.Controls.SearchGrid

    Public Class Item
        Public Property Caption As String
        Public Property FieldName As String
        Public Property FieldValue As String
        Friend TextBox As TextBox
    End Class

    Public Class SearchGrid
        Inherits UserControl

        Public Event FilterChanged(items As List(Of Item))

        Private ReadOnly m_Items As New List(Of Item)
        Private ReadOnly pnlFields As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .BackColor = Color.Transparent}
        Private WithEvents btnSearch As New Button With {.Name = "btnSearch", .Text = "Cerca", .Dock = DockStyle.Right}

        Public Sub New()
            Me.Controls.Add(pnlFields)
            Me.Controls.Add(btnSearch)
        End Sub

        Public Sub InsertItem(caption As String, fieldName As String, fieldValue As String, format As xPlanToolkit.Drawing.Format.Common.Value, dataSource As Object, defaultText As String, visible As Boolean)
            Dim lbl As New Label With {.Text = caption, .AutoSize = True, .Visible = visible, .Margin = New Padding(3, 7, 0, 0)}
            Dim txt As New TextBox With {.Name = "txt" & fieldName, .Width = 150, .Visible = visible, .Text = If(String.IsNullOrEmpty(fieldValue), defaultText, fieldValue)}
            AddHandler txt.KeyDown, AddressOf txt_KeyDown
            pnlFields.Controls.Add(lbl)
            pnlFields.Controls.Add(txt)
            m_Items.Add(New Item With {.Caption = caption, .FieldName = fieldName, .FieldValue = txt.Text, .TextBox = txt})
        End Sub

        Private Sub txt_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                Search()
            End If
        End Sub

        Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
            Search()
        End Sub

        Private Sub Search()
            For Each it As Item In m_Items
                it.FieldValue = it.TextBox.Text
            Next
            RaiseEvent FilterChanged(m_Items)
        End Sub

    End Class

End Namespace
