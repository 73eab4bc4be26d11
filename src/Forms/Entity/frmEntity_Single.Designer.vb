Namespace Forms.Entity
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEntity_Single
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.EntitySingle1 = New PeopleSupplierLibrary.Controls.EntitySingle()
        Me.SuspendLayout()
        '
        'EntitySingle1
        '
        Me.EntitySingle1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EntitySingle1.Location = New System.Drawing.Point(0, 0)
        Me.EntitySingle1.Name = "EntitySingle1"
        Me.EntitySingle1.Size = New System.Drawing.Size(624, 441)
        Me.EntitySingle1.TabIndex = 0
        '
        'frmEntity_Single
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 441)
        Me.Controls.Add(Me.EntitySingle1)
        Me.Icon = Global.PeopleSupplierLibrary.My.Resources.Resources.user_icon
        Me.MinimizeBox = False
        Me.Name = "frmEntity_Single"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Anagrafica"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EntitySingle1 As PeopleSupplierLibrary.Controls.EntitySingle

End Class
End Namespace
