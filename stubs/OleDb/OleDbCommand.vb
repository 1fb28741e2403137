' Stand-in for System.Data.OleDb's command and reader over SQLite (see OleDbConnection.vb).
' What Access takes and SQLite does not is translated here: a select-list alias used by a later
' item of the same list, text written into number and date columns, YESNO columns read as Boolean
' and DATETIME columns read as Date.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection
        Public Property Transaction As OleDbTransaction

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Private Function Prepare() As SqliteCommand
            Dim command As New SqliteCommand(ExpandAliases(CommandText), Connection.Sqlite)
            If Transaction IsNot Nothing Then command.Transaction = Transaction.Sqlite
            ' OleDb parameters are positional (?), whatever their names.
            For Each p As OleDbParameter In Parameters
                Dim value As Object = p.Value
                ' A Date parameter is sent as text formed by CStr in the current culture, not as a
                ' date value as OleDb sends it.
                If TypeOf value Is Date Then value = CStr(value)
                command.Parameters.Add(New SqliteParameter With {.Value = If(value, DBNull.Value)})
            Next
            Return command
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = Prepare()
                Dim count As Integer = command.ExecuteNonQuery()
                StoreTyped()
                Return count
            End Using
        End Function

        ''' <summary>
        ''' Access stores text written into a number or date column in the column's type, read in
        ''' the current culture ("25,000" in a DOUBLE column is 25000); SQLite keeps the text. After
        ''' an INSERT or UPDATE, text left in the table's LONG, DOUBLE and DATETIME columns is
        ''' converted by ACCESSVALUE (OleDbConnection.vb).
        ''' </summary>
        Private Sub StoreTyped()
            Dim written As Match = Regex.Match(CommandText, "^\s*(insert\s+into|update)\s+(?<table>\w+)", RegexOptions.IgnoreCase)
            If Not written.Success Then Return
            Dim table As String = written.Groups("table").Value
            Dim columns As New List(Of String())
            Using info As New SqliteCommand("PRAGMA table_info(" & table & ")", Connection.Sqlite)
                Using reader As SqliteDataReader = info.ExecuteReader()
                    While reader.Read()
                        Dim type As String = reader.GetString(2).ToUpperInvariant()
                        If type = "LONG" OrElse type = "DOUBLE" OrElse type = "DATETIME" Then columns.Add({reader.GetString(1), type})
                    End While
                End Using
            End Using
            For Each column As String() In columns
                Dim sql As String = "UPDATE " & table & " SET " & column(0) & " = ACCESSVALUE(" & column(0) & ", ?) WHERE typeof(" & column(0) & ") = 'text'"
                Using convert As New SqliteCommand(sql, Connection.Sqlite)
                    convert.Parameters.Add(New SqliteParameter With {.Value = column(1)})
                    convert.ExecuteNonQuery()
                End Using
            Next
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepare().ExecuteReader())
        End Function

        Public Function ExecuteReader(behavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(Prepare().ExecuteReader(behavior))
        End Function

        ''' <summary>
        ''' Empty here, where OleDb's Dispose releases the command.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' Access lets an item of the outer select list use the alias of an earlier item; SQLite
        ''' does not, so the alias is replaced by the earlier item's expression.
        ''' </summary>
        Friend Shared Function ExpandAliases(sql As String) As String
            Dim m As Match = Regex.Match(sql, "^\s*select\s", RegexOptions.IgnoreCase)
            If Not m.Success Then Return sql
            Dim items As New List(Of String)
            Dim depth As Integer = 0, start As Integer = m.Length, i As Integer = m.Length
            Dim quoted As Boolean = False
            Do While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c Then quoted = Not quoted
                If Not quoted Then
                    If c = "("c Then depth += 1
                    If c = ")"c Then depth -= 1
                    If depth = 0 AndAlso c = ","c Then
                        items.Add(sql.Substring(start, i - start))
                        start = i + 1
                    ElseIf depth = 0 AndAlso Regex.IsMatch(sql.Substring(i), "^\sfrom\s", RegexOptions.IgnoreCase) Then
                        Exit Do
                    End If
                End If
                i += 1
            Loop
            items.Add(sql.Substring(start, i - start))
            Dim aliases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim changed As Boolean = False
            For k As Integer = 0 To items.Count - 1
                Dim named As Match = Regex.Match(items(k), "^(?<expr>.*)\sas\s+(?<name>\w+)\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Dim expr As String = If(named.Success, named.Groups("expr").Value, items(k))
                Dim tail As String = items(k).Substring(expr.Length)
                For Each pair In aliases
                    expr = Regex.Replace(expr, "(?<![\w.\[])" & Regex.Escape(pair.Key) & "(?![\w\]])", "(" & pair.Value & ")", RegexOptions.IgnoreCase)
                Next
                If named.Success Then aliases(named.Groups("name").Value) = expr
                If expr & tail <> items(k) Then items(k) = expr & tail : changed = True
            Next
            If Not changed Then Return sql
            Return m.Value & String.Join(",", items) & sql.Substring(i)
        End Function
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)
        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbDataReader
        Implements IDisposable

        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(reader As SqliteDataReader)
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Public ReadOnly Property FieldCount As Integer
            Get
                Return reader.FieldCount
            End Get
        End Property

        Public Function GetValue(i As Integer) As Object
            If reader.IsDBNull(i) Then Return DBNull.Value
            Select Case reader.GetDataTypeName(i).ToUpperInvariant()
                Case "YESNO"
                    Return Convert.ToInt64(reader.GetValue(i)) <> 0
                Case "DATETIME"
                    Return CDate(reader.GetString(i))
            End Select
            Return reader.GetValue(i)
        End Function

        Default Public ReadOnly Property Item(i As Integer) As Object
            Get
                Return GetValue(i)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(reader.GetOrdinal(name))
            End Get
        End Property

        Public Sub Close()
            reader.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            reader.Close()
        End Sub
    End Class

End Namespace
