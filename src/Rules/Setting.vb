Namespace Rules.Setting
''' <summary>
''' The names by which the host knows this register: they go into SQL literals, permissions,
''' feature definitions, history and the report call.
''' </summary>
Public Module Common
    Public Const EntityName As String = "People"
    Public Const EntityDescription As String = "Anagrafica"
    Public Const EntityNameParent As String = "PeopleSupplier"
End Module

''' <summary>
''' Where the host's archive is, as the host's data access has been told at start.
''' </summary>
Public Module Archive
    Public ReadOnly Property StringConnection() As String
        Get
            Return "Data Source=" & DataPLAN_SDK.Rules.DataAccess.ArchivePath
        End Get
    End Property
End Module
End Namespace
