' Stand-in for the host's outside library xPlanToolkit, written from the library's calls.

Namespace xPlanToolkit.SQL
    Public NotInheritable Class QueryFormat
        ''' <summary>A quoted SQL literal of the date in the archive's stored form.</summary>
        Public Shared Function DateTime(d As Date) As String
            Return "'" & d.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "'"
        End Function
    End Class
End Namespace

Namespace xPlanToolkit.Common.DataTable
    Public Module Utility

        ''' <summary>Puts a blank row (id 0, text "") at index 0.</summary>
        Public Sub InsertRowEmpty(dt As System.Data.DataTable, idColumn As String, textColumn As String)
            Dim row As DataRow = dt.NewRow()
            row(idColumn) = 0
            row(textColumn) = String.Empty
            dt.Rows.InsertAt(row, 0)
        End Sub

        ''' <summary>Copies the values of the columns that have the same name in both rows.</summary>
        Public Sub CopyRow(source As DataRow, target As DataRow, targetTable As System.Data.DataTable)
            For Each col As DataColumn In targetTable.Columns
                If source.Table.Columns.Contains(col.ColumnName) Then target(col) = source(col.ColumnName)
            Next
        End Sub

        Public Sub FillImage(dt As System.Data.DataTable, column As String, image As Image)
            For Each row As DataRow In dt.Rows
                row(column) = image
            Next
        End Sub

    End Module
End Namespace

Namespace xPlanToolkit.Windows.Form
    ''' <summary>A ComboBox that changes its back colour while it has the focus.</summary>
    Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox

        Public Property BackColor_OnEnter As Color = SystemColors.Window
        Public Property BackColor_OnLeave As Color = SystemColors.Window

        Protected Overrides Sub OnEnter(e As EventArgs)
            MyBase.OnEnter(e)
            BackColor = BackColor_OnEnter
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            BackColor = BackColor_OnLeave
        End Sub
    End Class
End Namespace

Namespace xPlanToolkit.Windows.ControlUtility
    Public Module ComboBox

        ''' <summary>Selects the item whose value (ValueMember) equals value; without one the selection stays.</summary>
        Public Sub FindByValue(cmb As System.Windows.Forms.ComboBox, value As Object)
            Dim wanted As String = Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
            For i As Integer = 0 To cmb.Items.Count - 1
                Dim item As Object = cmb.Items(i)
                Dim v As Object = item
                If cmb.ValueMember <> String.Empty Then v = ComponentModel.TypeDescriptor.GetProperties(item)(cmb.ValueMember).GetValue(item)
                If value IsNot Nothing AndAlso Convert.ToString(v, Globalization.CultureInfo.InvariantCulture) = wanted Then
                    cmb.SelectedIndex = i
                    Return
                End If
            Next
        End Sub

        Public Sub FindByText(cmb As System.Windows.Forms.ComboBox, text As String)
            cmb.SelectedIndex = cmb.FindStringExact(text)
        End Sub

    End Module
End Namespace

Namespace xPlanToolkit.Windows.Form.Report
    ''' <summary>One named data source handed to the report preview.</summary>
    Public Class DataSourceObject
        Public Property Name As String
        Public Property Value As Object
    End Class
End Namespace

Namespace xPlanToolkit.Drawing.Format
    Public Class Common
        Public Enum Value
            Text
        End Enum
    End Class
End Namespace
