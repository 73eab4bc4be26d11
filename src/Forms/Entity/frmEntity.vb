Namespace Forms.Entity
''' <summary>
''' The register dialog: search, tree and record panel (Riepilog), closed with OK on the chosen
''' record.
''' </summary>
Public Class frmEntity
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        ' The tree is two WithEvents levels down, which a Handles clause cannot reach.
        AddHandler Me.Riepilog1.TreePeople1.tv.NodeMouseDoubleClick, AddressOf tv_NodeMouseDoubleClick
    End Sub
    Private m_Id As Integer
    ''' <summary>
    ''' True: a double-click opens the record for changes. False: it chooses the record.
    ''' </summary>
    Public Property DoubleClickModify() As Boolean
    ''' <summary>
    ''' The selected record; once the dialog is closed, the one selected when it closed.
    ''' </summary>
    Public ReadOnly Property Id() As Integer
        Get
            If Me.Visible Then m_Id = Me.Riepilog1.TreePeople1.SelectedValue
            Return m_Id
        End Get
    End Property
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        m_Id = Me.Riepilog1.TreePeople1.SelectedValue
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub frmEntity_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        m_Id = Me.Riepilog1.TreePeople1.SelectedValue
    End Sub
    Private Sub tv_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)
        Try
            If e.Node.Level <> 1 Then Exit Sub
            Dim id As Integer = e.Node.Tag
            Dim tree As Controls.TreePeople = Me.Riepilog1.TreePeople1
            If Me.DoubleClickModify Then
                Rules.Entity.ShowEntity(id)
                tree.Fill()
                tree.SelectedValue = id
            Else
                tree.tv.SelectedNode = e.Node
                m_Id = id
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
End Class
End Namespace
