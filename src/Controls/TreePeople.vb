' Shows the entities returned by Rules.Entity.GetList as a two-level tree: top-level nodes are the
' uppercased first letters of the names, and their children are entities whose Tag and Name hold
' the Id. Fill rebuilds the whole tree from the current Filter. It runs at construction, on filter
' assignment, on ReQuery and after edits. When an EntitySingle editor is attached, selecting an
' entity loads its Id into the editor, and the editor's Saved event either refills and reselects
' the entity or renames the selected node. Without an editor, Add opens Rules.Entity.ShowEntity
' instead.
Imports DataPLAN_SDK

Namespace Controls
Public Class TreePeople
#Region "Public"
    ''' <summary>
    ''' Raised only for entity nodes (level 1), after the attached editor has been given the Id.
    ''' </summary>
    Public Event SelectedIndexChanged(ByVal e As System.EventArgs)
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.ImageList1.Images.Clear()
        ' The only image, at index 0, is the one every entity node uses.
        Me.ImageList1.Images.Add(My.Resources.users)

        ' Runs with the SearchFilter that the Filter getter creates on first use.
        Me.Fill()
    End Sub
    Public Property SelectedValue() As Integer
        Get
            Dim Id As Integer
            If Not IsNothing(Me.tv.SelectedNode) Then
                Dim tn As TreeNode = Me.tv.SelectedNode
                ' A letter node yields its first child's Id, an entity node yields its own Tag,
                ' and no selection yields 0.
                Select Case tn.Level
                    Case 0
                        If tn.Nodes.Count > 0 Then
                            Id = tn.Nodes(0).Tag
                        Else
                            Id = 0
                        End If
                    Case 1
                        Id = Me.tv.SelectedNode.Tag
                End Select
            End If
            Return Id
        End Get
        Set(ByVal value As Integer)
            If value = 0 Then
                Me.tv.SelectedNode = Nothing
            Else
                ' Find matches node Name across all levels, and entity nodes are named with their
                ' Id, so 42 finds the node named "42". Letter nodes are named with letters and
                ' never match. If nothing is found, the selection is left as it was.
                Dim tnn() As TreeNode = Me.tv.Nodes.Find(value, True)
                If tnn.Length > 0 Then Me.tv.SelectedNode = tnn(0)
            End If
        End Set
    End Property
    Public ReadOnly Property SelectedName() As String
        Get
            If Not IsNothing(Me.tv.SelectedNode) Then
                Return Me.tv.SelectedNode.Text
            End If
            Return String.Empty
        End Get
    End Property
    Public Property Filter() As Rules.Entity.SearchFilter
        Get
            ' Created lazily, so callers can set Filter.Name and similar fields without assigning
            ' a filter first.
            If IsNothing(Me.m_Filter) Then Me.m_Filter = New Rules.Entity.SearchFilter
            Return Me.m_Filter
        End Get
        Set(ByVal value As Rules.Entity.SearchFilter)
            ' Only assigning a whole filter refills here; changing its fields needs an explicit
            ' Fill.
            Me.m_Filter = value
            Me.Fill()
        End Set
    End Property
    Private m_Filter As Rules.Entity.SearchFilter
    Private WithEvents m_EntitySingle As EntitySingle
    Public Property EntitySingle() As EntitySingle
        Get
            Return Me.m_EntitySingle
        End Get
        Set(ByVal value As EntitySingle)
            ' Attaching an editor hides this control's modify button and shows the editor's add
            ' button, because edits then go through the editor.
            Me.m_EntitySingle = value
            Me.btnModify.Visible = False
            Me.m_EntitySingle.btnAdd.Visible = True
        End Set
    End Property
    Public Sub Fill()
        Try
            If Not IsNothing(Me.tv) Then

                Dim objDataTable_list As Data.People.EntityDataTable = Rules.Entity.GetList(Me.Filter, Nothing)
                Me.tv.Nodes.Clear()
                Me.tv.BeginUpdate()
                With objDataTable_list
                    For Each dr As Data.People.EntityRow In .Rows
                        ' The first character, uppercased, picks the group: "rossi" goes under
                        ' "R".
                        Dim c As String = Mid(dr.NameComplete, 1, 1).ToUpper
                        ' This is a non-recursive search by Name among letter nodes, so each
                        ' letter is added once, in the order it first appears in the rows.
                        Dim tnn() As TreeNode = Me.tv.Nodes.Find(c, False)
                        Dim tn As TreeNode
                        If tnn.Length = 0 Then
                            tn = New TreeNode(c)
                            tn.Name = c
                            tn.Tag = c
                            Me.tv.Nodes.Add(tn)
                        Else
                            tn = tnn(0)
                        End If
                        Dim tnc As New TreeNode(dr.NameComplete)
                        tnc.ToolTipText = dr.NameComplete
                        tnc.Tag = dr.Id
                        tnc.ImageIndex = 0
                        tnc.SelectedImageIndex = 0
                        ' Naming the node with the Id is what lets SelectedValue and the Saved
                        ' handler find it with Nodes.Find.
                        tnc.Name = dr.Id
                        tn.Nodes.Add(tnc)
                    Next
                End With
                Me.tv.EndUpdate()
                If Me.tv.Nodes.Count > 0 Then
                    Me.tv.Nodes(0).Expand()
                    ' Selecting the first entity fires AfterSelect, which loads it into the
                    ' attached editor.
                    Me.tv.SelectedNode = Me.tv.Nodes(0).Nodes(0)
                End If
            End If
        Catch ex As Exception
            ' The tree keeps what was filled before the failure, and is drawn again.
            Me.tv.EndUpdate()
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region
#Region "Private"
    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        Try
            If Not IsNothing(Me.tv.SelectedNode) Then
                Dim tn As TreeNode = Me.tv.SelectedNode
                ' Letter nodes are ignored, so the editor keeps the entity it last showed.
                If tn.Level = 1 Then
                    If Not IsNothing(Me.m_EntitySingle) Then
                        Me.m_EntitySingle.ID = tn.Tag
                    End If
                    RaiseEvent SelectedIndexChanged(e)
                End If
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Public Sub ReQuery()
        Me.Fill()
    End Sub
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try
            If IsNothing(m_EntitySingle) Then
                ' An Id of 0 asks ShowEntity for a new entity; the tree is refilled only when the
                ' dialog returns OK.
                If Rules.Entity.ShowEntity(0) = Windows.Forms.DialogResult.OK Then
                    Me.Fill()
                End If
            Else
                ' With an editor attached, the new entity is entered in the editor; the tree is
                ' updated later by the Saved handler's Add branch.
                Me.tv.SelectedNode = Nothing
                Me.m_EntitySingle.ID = 0
                Me.m_EntitySingle.txtName.Focus()
            End If

        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub btnModify_Click(sender As Object, e As EventArgs) Handles btnModify.Click
        Try
            If Not IsNothing(Me.tv.SelectedNode) Then
                Dim tn As TreeNode = Me.tv.SelectedNode
                If tn.Level = 1 Then
                    If Rules.Entity.ShowEntity(tn.Tag) = Windows.Forms.DialogResult.OK Then
                        Me.Fill()
                        ' tn still holds the old node's Tag after Fill rebuilds the tree, so the
                        ' edited entity is reselected instead of the first one that Fill chose.
                        Me.SelectedValue = tn.Tag
                    End If
                End If
            End If

        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub btnTrash_Click(sender As Object, e As EventArgs) Handles btnTrash.Click
        Try
            If Not IsNothing(Me.tv.SelectedNode) Then
                Dim tn As TreeNode = Me.tv.SelectedNode
                If tn.Level = 1 Then
                    If Rules.Entity.Trash(tn.Tag, Nothing) = Windows.Forms.DialogResult.OK Then
                        ' When the deleted entity is the last in its letter group, the letter node
                        ' is removed with it so no empty group remains.
                        If tn.Parent.Nodes.Count = 1 Then
                            tn.Parent.Remove()
                        Else
                            tn.Remove()
                        End If
                        If Not IsNothing(Me.m_EntitySingle) Then
                            ' Resetting the editor to 0 stops it from showing the deleted entity.
                            Me.m_EntitySingle.ID = 0
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
    Private Sub m_EntitySingle_Saved(ByVal Id As Integer, ByVal Action As EntitySingle.SaveAction) Handles m_EntitySingle.Saved
        Try
            Select Case Action
                Case EntitySingle.SaveAction.Add
                    Me.Fill()
                    ' After the refill, the new Id is searched at every level so the added entity
                    ' becomes the selection.
                    Dim tnn() As TreeNode = Me.tv.Nodes.Find(Id, True)
                    If tnn.Length > 0 Then Me.tv.SelectedNode = tnn(0)
                Case EntitySingle.SaveAction.Update
                    ' Update only rewrites the selected contact's text (on a letter, its first
                    ' contact's, as SelectedValue reads it), and the node stays in its current
                    ' letter group.
                    If Id = Me.SelectedValue Then
                        Dim DT As Data.People.EntityDataTable = Rules.Entity.GetSingle(Id, Nothing)
                        Dim tn As TreeNode = Me.tv.SelectedNode
                        If tn.Level = 0 Then tn = tn.Nodes(0)
                        tn.Text = DT.Rows(0).Item(DT.NameCompleteColumn)
                    End If
            End Select

        Catch ex As Exception
            xPlanToolkit.Windows.Form.MessageBox.Dialog.Show(ex)
        End Try
    End Sub
#End Region
End Class
End Namespace
