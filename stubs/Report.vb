' Stand-in for the host's outside library DataPLAN_SDK (report preview), written from the library's calls.
' A plain stand-in for the host's report renderer: the report is not rendered; its file is checked for the
' data sets the caller names, and the data sources are shown in grids.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Xml.Linq

Namespace DataPLAN_SDK.Rules

    Public Module Report

        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Sub Preview(parent As String, entity As String, reportFile As String, dataSources As List(Of xPlanToolkit.Windows.Form.Report.DataSourceObject), title As String, mdiParent As Form, params As Object)
            ' CodeBase is where the library was loaded from, also when a runner shadow-copies it.
            Dim folder As String = Path.GetDirectoryName(New Uri(Assembly.GetCallingAssembly().CodeBase).LocalPath)
            If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
            Dim file As String = Path.Combine(folder, reportFile)
            If Not IO.File.Exists(file) Then Throw New FileNotFoundException("Report non trovato: " & file, file)

            Dim doc As XDocument = XDocument.Load(file)
            For Each ds As xPlanToolkit.Windows.Form.Report.DataSourceObject In dataSources
                Dim found As Boolean = doc.Descendants().Any(Function(e) e.Name.LocalName = "DataSet" AndAlso CStr(e.Attribute("Name")) = ds.Name)
                If Not found Then Throw New Exception("Il report " & reportFile & " non definisce il DataSet " & ds.Name & ".")
            Next

            Dim frm As New Form With {.Text = title, .Size = New Size(800, 600)}
            Dim layout As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = dataSources.Count}
            For Each ds As xPlanToolkit.Windows.Form.Report.DataSourceObject In dataSources
                layout.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / dataSources.Count))
                layout.Controls.Add(New DataGridView With {.Name = ds.Name, .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = ds.Value})
            Next
            frm.Controls.Add(layout)
            If mdiParent IsNot Nothing Then frm.Show(mdiParent) Else frm.Show()
        End Sub

    End Module

End Namespace
