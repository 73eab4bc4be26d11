Namespace Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Riepilog
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla impiegando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Riepilog))
        Me.srcGrid = New DataPLAN_SDK.Controls.SearchGrid.SearchGrid
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TreePeople1 = New TreePeople
        Me.EntitySingle1 = New EntitySingle
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'srcGrid
        '
        Me.srcGrid.BackColor = System.Drawing.Color.Transparent
        Me.srcGrid.BackgroundImage = CType(resources.GetObject("srcGrid.BackgroundImage"), System.Drawing.Image)
        Me.srcGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.srcGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.srcGrid.Location = New System.Drawing.Point(0, 0)
        Me.srcGrid.Name = "srcGrid"
        Me.srcGrid.Size = New System.Drawing.Size(783, 38)
        Me.srcGrid.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 38)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TreePeople1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.EntitySingle1)
        Me.SplitContainer1.Size = New System.Drawing.Size(783, 445)
        Me.SplitContainer1.SplitterDistance = 176
        Me.SplitContainer1.TabIndex = 1
        '
        'TreePeople1
        '
        Me.TreePeople1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreePeople1.Location = New System.Drawing.Point(0, 0)
        Me.TreePeople1.Name = "TreePeopleClient1"
        Me.TreePeople1.SelectedValue = 0
        Me.TreePeople1.Size = New System.Drawing.Size(176, 445)
        Me.TreePeople1.TabIndex = 0
        '
        'EntitySingle1
        '
        Me.EntitySingle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntitySingle1.Location = New System.Drawing.Point(0, 0)
        Me.EntitySingle1.Name = "EntitySingle1"
        Me.EntitySingle1.Size = New System.Drawing.Size(603, 445)
        Me.EntitySingle1.TabIndex = 0
        '
        'Riepilog
        '
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.srcGrid)
        Me.Name = "Riepilog"
        Me.Size = New System.Drawing.Size(783, 483)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents srcGrid As DataPLAN_SDK.Controls.SearchGrid.SearchGrid
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TreePeople1 As TreePeople
    Friend WithEvents EntitySingle1 As EntitySingle

End Class
End Namespace
