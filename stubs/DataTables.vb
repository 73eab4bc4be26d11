' Stand-in for the host's outside library DataPLAN_SDK (typed data tables), written from the library's calls.
' Each table: typed XColumn properties, a typed row class, Caption = column name.

Namespace DataPLAN_SDK.Data
    Friend Module TableHelper
        Function AddColumn(t As DataTable, name As String, type As Type) As DataColumn
            Dim c As New DataColumn(name, type) With {.Caption = name}
            t.Columns.Add(c)
            Return c
        End Function
    End Module
End Namespace

Namespace DataPLAN_SDK.Data.Common

    Public Class EntityDataTable
        Inherits TypedTableBase(Of EntityRow)

        Public ReadOnly Property IdColumn As DataColumn
        Public ReadOnly Property NameCompleteColumn As DataColumn
        Public ReadOnly Property EntityNameColumn As DataColumn
        Public ReadOnly Property EntityDescriptionColumn As DataColumn
        Public ReadOnly Property SubEntityTypeColumn As DataColumn
        Public ReadOnly Property SubEntityDescriptionColumn As DataColumn

        Public Sub New()
            TableName = "Entity"
            IdColumn = AddColumn(Me, "Id", GetType(Long))
            NameCompleteColumn = AddColumn(Me, "NameComplete", GetType(String))
            EntityNameColumn = AddColumn(Me, "EntityName", GetType(String))
            EntityDescriptionColumn = AddColumn(Me, "EntityDescription", GetType(String))
            SubEntityTypeColumn = AddColumn(Me, "SubEntityType", GetType(Integer))
            SubEntityDescriptionColumn = AddColumn(Me, "SubEntityDescription", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New EntityRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(EntityRow)
        End Function
    End Class

    Public Class EntityRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    Public Class DeadlineDataTable
        Inherits TypedTableBase(Of DeadlineRow)

        Public ReadOnly Property IdColumn As DataColumn
        Public ReadOnly Property DeadlineDateColumn As DataColumn
        Public ReadOnly Property EntityInfoColumn As DataColumn
        Public ReadOnly Property EntityNameColumn As DataColumn
        Public ReadOnly Property EntityDescriptionColumn As DataColumn
        Public ReadOnly Property SubEntityTypeColumn As DataColumn
        Public ReadOnly Property SubEntityDescriptionColumn As DataColumn
        Public ReadOnly Property ReasonColumn As DataColumn
        Public ReadOnly Property ImageColumn As DataColumn

        Public Sub New()
            TableName = "Deadline"
            IdColumn = AddColumn(Me, "Id", GetType(Long))
            DeadlineDateColumn = AddColumn(Me, "DeadlineDate", GetType(Date))
            EntityInfoColumn = AddColumn(Me, "EntityInfo", GetType(String))
            EntityNameColumn = AddColumn(Me, "EntityName", GetType(String))
            EntityDescriptionColumn = AddColumn(Me, "EntityDescription", GetType(String))
            SubEntityTypeColumn = AddColumn(Me, "SubEntityType", GetType(Integer))
            SubEntityDescriptionColumn = AddColumn(Me, "SubEntityDescription", GetType(String))
            ReasonColumn = AddColumn(Me, "Reason", GetType(String))
            ImageColumn = AddColumn(Me, "Image", GetType(System.Drawing.Image))
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New DeadlineRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(DeadlineRow)
        End Function
    End Class

    Public Class DeadlineRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    Public Class Feature_Entity_DefaultDataTable
        Inherits TypedTableBase(Of Feature_Entity_DefaultRow)

        Public ReadOnly Property IdFeatureColumn As DataColumn
        Public ReadOnly Property DescriptionColumn As DataColumn
        Public ReadOnly Property IdTypeColumn As DataColumn
        Public ReadOnly Property FeatureValueColumn As DataColumn

        Public Sub New()
            TableName = "Feature_Entity_Default"
            IdFeatureColumn = AddColumn(Me, "IdFeature", GetType(Long))
            DescriptionColumn = AddColumn(Me, "Description", GetType(String))
            IdTypeColumn = AddColumn(Me, "IdType", GetType(Short))
            FeatureValueColumn = AddColumn(Me, "FeatureValue", GetType(String))
            FeatureValueColumn.DefaultValue = String.Empty
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New Feature_Entity_DefaultRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(Feature_Entity_DefaultRow)
        End Function
    End Class

    Public Class Feature_Entity_DefaultRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property IdFeature As Long
            Get
                Return CType(Me("IdFeature"), Long)
            End Get
            Set(value As Long)
                Me("IdFeature") = value
            End Set
        End Property

        Public Property IdType As Short
            Get
                Return CType(Me("IdType"), Short)
            End Get
            Set(value As Short)
                Me("IdType") = value
            End Set
        End Property

        Public Property FeatureValue As String
            Get
                Return CType(Me("FeatureValue"), String)
            End Get
            Set(value As String)
                Me("FeatureValue") = value
            End Set
        End Property
    End Class

    Public Class Common_DataPLAN_BankDataTable
        Inherits TypedTableBase(Of Common_DataPLAN_BankRow)

        Public ReadOnly Property IdColumn As DataColumn
        Public ReadOnly Property NameCompleteColumn As DataColumn

        Public Sub New()
            TableName = "Common_DataPLAN_Bank"
            IdColumn = AddColumn(Me, "Id", GetType(Long))
            NameCompleteColumn = AddColumn(Me, "NameComplete", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New Common_DataPLAN_BankRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(Common_DataPLAN_BankRow)
        End Function
    End Class

    Public Class Common_DataPLAN_BankRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    Public Class RelationShipDataTable
        Inherits TypedTableBase(Of RelationShipRow)

        Public ReadOnly Property RefEntityDescriptionColumn As DataColumn
        Public ReadOnly Property RefInfoColumn As DataColumn

        Public Sub New()
            TableName = "RelationShip"
            RefEntityDescriptionColumn = AddColumn(Me, "RefEntityDescription", GetType(String))
            RefInfoColumn = AddColumn(Me, "RefInfo", GetType(String))
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New RelationShipRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(RelationShipRow)
        End Function
    End Class

    Public Class RelationShipRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    Public Class Entity_DocumentFileDataTable
        Inherits TypedTableBase(Of Entity_DocumentFileRow)

        Public ReadOnly Property IdDocumentFileColumn As DataColumn
        Public ReadOnly Property IdColumn As DataColumn
        Public ReadOnly Property FileBodyColumn As DataColumn
        Public ReadOnly Property FileNameColumn As DataColumn
        Public ReadOnly Property FileExtensionColumn As DataColumn
        Public ReadOnly Property FileDescriptionColumn As DataColumn

        Public Sub New()
            TableName = "Entity_DocumentFile"
            IdDocumentFileColumn = AddColumn(Me, "IdDocumentFile", GetType(Long))
            IdColumn = AddColumn(Me, "Id", GetType(Long))
            FileBodyColumn = AddColumn(Me, "FileBody", GetType(Byte()))
            FileNameColumn = AddColumn(Me, "FileName", GetType(String))
            FileExtensionColumn = AddColumn(Me, "FileExtension", GetType(String))
            FileDescriptionColumn = AddColumn(Me, "FileDescription", GetType(String))
            ' Primary key for cmdModify; left DBNull on new rows so SQLite's INTEGER PRIMARY KEY assigns it.
            PrimaryKey = New DataColumn() {IdDocumentFileColumn}
            IdDocumentFileColumn.AllowDBNull = True
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New Entity_DocumentFileRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(Entity_DocumentFileRow)
        End Function
    End Class

    Public Class Entity_DocumentFileRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Id As Long
            Get
                Return CType(Me("Id"), Long)
            End Get
            Set(value As Long)
                Me("Id") = value
            End Set
        End Property

        Public Property FileBody As Byte()
            Get
                Return CType(Me("FileBody"), Byte())
            End Get
            Set(value As Byte())
                Me("FileBody") = value
            End Set
        End Property

        Public Property FileName As String
            Get
                Return CType(Me("FileName"), String)
            End Get
            Set(value As String)
                Me("FileName") = value
            End Set
        End Property

        Public Property FileExtension As String
            Get
                Return CType(Me("FileExtension"), String)
            End Get
            Set(value As String)
                Me("FileExtension") = value
            End Set
        End Property

        Public Property FileDescription As String
            Get
                Return CType(Me("FileDescription"), String)
            End Get
            Set(value As String)
                Me("FileDescription") = value
            End Set
        End Property
    End Class

End Namespace

Namespace DataPLAN_SDK.Data.Security

    Public Class Security_UserActionDataTable
        Inherits TypedTableBase(Of Security_UserActionRow)

        Public ReadOnly Property IdColumn As DataColumn
        Public ReadOnly Property NameColumn As DataColumn
        Public ReadOnly Property EntityNameColumn As DataColumn
        Public ReadOnly Property EntityDescriptionColumn As DataColumn
        Public ReadOnly Property SubEntityTypeColumn As DataColumn
        Public ReadOnly Property SubEntityDescriptionColumn As DataColumn
        Public ReadOnly Property HistoryUserColumn As DataColumn
        Public ReadOnly Property HistoryDateColumn As DataColumn
        Public ReadOnly Property HistoryIdActionColumn As DataColumn
        Public ReadOnly Property HistoryActionColumn As DataColumn
        Public ReadOnly Property IsTrashedColumn As DataColumn
        Public ReadOnly Property ImageColumn As DataColumn

        Public Sub New()
            TableName = "Security_UserAction"
            IdColumn = AddColumn(Me, "Id", GetType(Long))
            NameColumn = AddColumn(Me, "Name", GetType(String))
            EntityNameColumn = AddColumn(Me, "EntityName", GetType(String))
            EntityDescriptionColumn = AddColumn(Me, "EntityDescription", GetType(String))
            SubEntityTypeColumn = AddColumn(Me, "SubEntityType", GetType(Integer))
            SubEntityDescriptionColumn = AddColumn(Me, "SubEntityDescription", GetType(String))
            HistoryUserColumn = AddColumn(Me, "HistoryUser", GetType(String))
            HistoryDateColumn = AddColumn(Me, "HistoryDate", GetType(Date))
            HistoryIdActionColumn = AddColumn(Me, "HistoryIdAction", GetType(Short))
            HistoryActionColumn = AddColumn(Me, "HistoryAction", GetType(String))
            IsTrashedColumn = AddColumn(Me, "IsTrashed", GetType(Boolean))
            ImageColumn = AddColumn(Me, "Image", GetType(System.Drawing.Image))
        End Sub

        Protected Overrides Function NewRowFromBuilder(builder As DataRowBuilder) As DataRow
            Return New Security_UserActionRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(Security_UserActionRow)
        End Function
    End Class

    Public Class Security_UserActionRow
        Inherits DataRow

        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property HistoryIdAction As Short
            Get
                Return CType(Me("HistoryIdAction"), Short)
            End Get
            Set(value As Short)
                Me("HistoryIdAction") = value
            End Set
        End Property

        Public Property HistoryAction As String
            Get
                Return CType(Me("HistoryAction"), String)
            End Get
            Set(value As String)
                Me("HistoryAction") = value
            End Set
        End Property

    End Class

End Namespace
