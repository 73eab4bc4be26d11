' Stand-in for the host's outside library DataPLAN_SDK (permissions), written from the library's calls.
' Every permission is granted; the history user is the account running the program.

Namespace DataPLAN_SDK.Rules.Security

    Public Module Common

        Public Enum PermitionType
            Add
            Read
            Insert
            QueriesOnly
        End Enum

        Public Function HavePermission(entity As String, type As PermitionType) As Boolean
            Return True
        End Function

        Public ReadOnly Property UserName As String
            Get
                Return Environment.UserName
            End Get
        End Property

    End Module

End Namespace
