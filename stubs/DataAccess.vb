' Stand-in for the host's outside library DataPLAN_SDK (data access), written from the library's calls.
' The work is done by SQLite through Mono.Data.Sqlite; the Access-style SQL text of the callers is adapted here.
Imports System.Data.Common
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace DataPLAN_SDK.Rules

    Public Module DataAccess

        Public Property ArchivePath As String

        Public Class CommandConnection
            Private ReadOnly m_Connection As SqliteConnection
            Private ReadOnly m_Transaction As SqliteTransaction

            Shared Sub New()
                SqliteFunction.RegisterFunction(GetType(SqlDay))
                SqliteFunction.RegisterFunction(GetType(SqlMonth))
                SqliteFunction.RegisterFunction(GetType(SqlDate))
            End Sub

            Public Sub New(StringConnection As String)
                m_Connection = New SqliteConnection(StringConnection)
                m_Connection.Open()
                ' ReadCommitted = deferred BEGIN: a reading connection opened meanwhile (e.g. RelationShip.Check) is not locked out.
                m_Transaction = m_Connection.BeginTransaction(IsolationLevel.ReadCommitted)
            End Sub

            Public ReadOnly Property Connection As DbConnection
                Get
                    Return m_Connection
                End Get
            End Property

            Public ReadOnly Property Transaction As DbTransaction
                Get
                    Return m_Transaction
                End Get
            End Property
        End Class

        ''' <summary>Fills DT (columns matched by Caption to the reader's names) and returns it.</summary>
        Public Function cmdSelect(DT As DataTable, sql As String, cc As CommandConnection, ParamArray values() As Object) As DataTable
            Using cmd As DbCommand = NewCommand(cc, Adapt(sql), values)
                Using r As DbDataReader = cmd.ExecuteReader()
                    Dim map As New Dictionary(Of Integer, DataColumn)
                    For i As Integer = 0 To r.FieldCount - 1
                        For Each col As DataColumn In DT.Columns
                            If String.Equals(col.Caption, r.GetName(i), StringComparison.OrdinalIgnoreCase) Then map(i) = col
                        Next
                    Next
                    While r.Read()
                        Dim row As DataRow = DT.NewRow()
                        For Each m As KeyValuePair(Of Integer, DataColumn) In map
                            row(m.Value) = FromDb(r.GetValue(m.Key), m.Value.DataType)
                        Next
                        DT.Rows.Add(row)
                    End While
                End Using
            End Using
            DT.AcceptChanges()
            Return DT
        End Function

        ' The stand-in's own reads when the caller hands no connection: one of their own, committed and closed.
        Friend Function cmdSelectOwn(DT As DataTable, sql As String, ParamArray values() As Object) As DataTable
            Dim cc As New CommandConnection("Data Source=" & ArchivePath)
            Try
                cmdSelect(DT, sql, cc, values)
                cc.Transaction.Commit()
            Finally
                cc.Connection.Close()
            End Try
            Return DT
        End Function

        ''' <summary>Inserts every row not deleted; with ReturnId the AutoIncrement column is left to the database.</summary>
        Public Function cmdInsert(DT As DataTable, cc As CommandConnection, ReturnId As Boolean) As Long
            Dim id As Long = 0
            For Each row As DataRow In DT.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim cols As New List(Of DataColumn)
                For Each col As DataColumn In DT.Columns
                    If Not (ReturnId AndAlso col.AutoIncrement) Then cols.Add(col)
                Next
                Dim names As New List(Of String)
                Dim marks As New List(Of String)
                Dim values As New List(Of Object)
                For i As Integer = 0 To cols.Count - 1
                    names.Add(cols(i).Caption)
                    marks.Add("@p" & i)
                    values.Add(row(cols(i)))
                Next
                Dim sql As String = "INSERT INTO " & DT.TableName & " (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", marks) & ")"
                Using cmd As DbCommand = NewCommand(cc, sql, values.ToArray())
                    cmd.ExecuteNonQuery()
                End Using
                Using cmd As DbCommand = NewCommand(cc, "SELECT last_insert_rowid()", New Object() {})
                    id = CLng(cmd.ExecuteScalar())
                End Using
            Next
            Return id
        End Function

        ''' <summary>Updates every row not deleted: all non-key columns, where the PrimaryKey columns match.</summary>
        Public Sub cmdModify(DT As DataTable, cc As CommandConnection)
            If DT.PrimaryKey.Length = 0 Then Throw New InvalidOperationException("La tabella " & DT.TableName & " non ha chiave primaria.")
            For Each row As DataRow In DT.Rows
                If row.RowState = DataRowState.Deleted Then Continue For
                Dim sets As New List(Of String)
                Dim wheres As New List(Of String)
                Dim values As New List(Of Object)
                For Each col As DataColumn In DT.Columns
                    If Array.IndexOf(DT.PrimaryKey, col) < 0 Then
                        sets.Add(col.Caption & " = @p" & values.Count)
                        values.Add(row(col))
                    End If
                Next
                For Each col As DataColumn In DT.PrimaryKey
                    wheres.Add(col.Caption & " = @p" & values.Count)
                    values.Add(row(col))
                Next
                Dim sql As String = "UPDATE " & DT.TableName & " SET " & String.Join(", ", sets) & " WHERE " & String.Join(" AND ", wheres)
                Using cmd As DbCommand = NewCommand(cc, sql, values.ToArray())
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Sub

        Public Sub cmdDelete(tableName As String, condition As String, cc As CommandConnection, ParamArray values() As Object)
            Using cmd As DbCommand = NewCommand(cc, Adapt("DELETE FROM " & tableName & condition), values)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        ' A command on the connection's transaction; values are bound as @p0, @p1, ...
        Private Function NewCommand(cc As CommandConnection, sql As String, values() As Object) As DbCommand
            Dim cmd As DbCommand = cc.Connection.CreateCommand()
            cmd.Transaction = cc.Transaction
            cmd.CommandText = sql
            For i As Integer = 0 To values.Length - 1
                Dim p As DbParameter = cmd.CreateParameter()
                p.ParameterName = "@p" & i
                p.Value = ToDb(values(i))
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        ' Access-style text to SQLite: & outside single-quoted literals joins strings, so it becomes ||.
        Friend Function Adapt(sql As String) As String
            Dim sb As New System.Text.StringBuilder
            Dim inQuote As Boolean = False
            For Each c As Char In sql
                If c = "'"c Then inQuote = Not inQuote
                If c = "&"c AndAlso Not inQuote Then sb.Append("||") Else sb.Append(c)
            Next
            Return sb.ToString()
        End Function

        Friend Function ToDb(v As Object) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
            Return v
        End Function

        Friend Function FromDb(v As Object, t As Type) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            If t Is GetType(Date) AndAlso TypeOf v Is String Then Return Date.Parse(CStr(v), CultureInfo.InvariantCulture)
            If TypeOf v Is IConvertible AndAlso GetType(IConvertible).IsAssignableFrom(t) Then Return Convert.ChangeType(v, t, CultureInfo.InvariantCulture)
            Return v
        End Function

        Friend Function ParseStored(v As Object) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            If TypeOf v Is Date Then Return v
            Return Date.Parse(CStr(v), CultureInfo.InvariantCulture)
        End Function

    End Module

    ' Day(x) and Month(x) of a stored date, Date() = today in the stored form, as the callers' SQL expects.
    <SqliteFunction(Name:="Day", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class SqlDay
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim d As Object = ParseStored(args(0))
            If d Is Nothing Then Return DBNull.Value
            Return CDate(d).Day
        End Function
    End Class

    <SqliteFunction(Name:="Month", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class SqlMonth
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim d As Object = ParseStored(args(0))
            If d Is Nothing Then Return DBNull.Value
            Return CDate(d).Month
        End Function
    End Class

    <SqliteFunction(Name:="Date", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class SqlDate
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return Today.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
