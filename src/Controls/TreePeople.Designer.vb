Namespace Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TreePeople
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
        Me.components = New System.ComponentModel.Container
        Me.tv = New System.Windows.Forms.TreeView
        Me.ContexttvPeopleMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.btnModify = New System.Windows.Forms.ToolStripMenuItem
        Me.btnTrash = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContexttvPeopleMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'tv
        '
        Me.tv.ContextMenuStrip = Me.ContexttvPeopleMenuStrip
        Me.tv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv.FullRowSelect = True
        Me.tv.HideSelection = False
        Me.tv.ImageIndex = 0
        Me.tv.ImageList = Me.ImageList1
        Me.tv.Location = New System.Drawing.Point(0, 0)
        Me.tv.Name = "tv"
        Me.tv.SelectedImageIndex = 0
        Me.tv.Size = New System.Drawing.Size(150, 150)
        Me.tv.TabIndex = 0
        '
        'ContexttvPeopleMenuStrip
        '
        Me.ContexttvPeopleMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdd, Me.btnModify, Me.btnTrash})
        Me.ContexttvPeopleMenuStrip.Name = "ContexttvPeopleMenuStrip"
        Me.ContexttvPeopleMenuStrip.Size = New System.Drawing.Size(122, 70)
        '
        'btnAdd
        '
        Me.btnAdd.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.Add
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(121, 22)
        Me.btnAdd.Text = "Nuovo"
        '
        'btnModify
        '
        Me.btnModify.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.Edit
        Me.btnModify.Name = "btnModify"
        Me.btnModify.Size = New System.Drawing.Size(121, 22)
        Me.btnModify.Text = "Modifica"
        '
        'btnTrash
        '
        Me.btnTrash.Image = Global.PeopleSupplierLibrary.My.Resources.Resources.trash__empty_
        Me.btnTrash.Name = "btnTrash"
        Me.btnTrash.Size = New System.Drawing.Size(121, 22)
        Me.btnTrash.Text = "Cestina"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'TreePeopleClient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tv)
        Me.Name = "TreePeopleClient"
        Me.ContexttvPeopleMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tv As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContexttvPeopleMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnModify As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnTrash As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
