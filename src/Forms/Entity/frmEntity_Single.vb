Namespace Forms.Entity
''' <summary>
''' One record in its own dialog. It closes with OK after a save; closed otherwise it gives Cancel.
''' </summary>
Public Class frmEntity_Single
    Public Sub New(ByVal id As Integer)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.EntitySingle1.ID = id
    End Sub
    Private Sub EntitySingle1_Saved(ByVal Id As Integer, ByVal Action As Controls.EntitySingle.SaveAction) Handles EntitySingle1.Saved
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
End Namespace
