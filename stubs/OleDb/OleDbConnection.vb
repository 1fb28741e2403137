' Stand-in for the Microsoft Access engine behind System.Data.OleDb, which Mono does not
' implement. Compiled into RenraVo, these classes take the place of System.Data's. The file named
' by "Data Source=" is an SQLite database (made from src/welmemexData.sql) and the work is handed
' to SQLite through Mono.Data.Sqlite. Only the members the program calls are here.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend Sqlite As SqliteConnection
        Public Property ConnectionString As String

        Shared Sub New()
            ' Access functions that SQLite lacks.
            SqliteFunction.RegisterFunction(GetType(AccessDay))
            SqliteFunction.RegisterFunction(GetType(AccessMonth))
            SqliteFunction.RegisterFunction(GetType(AccessYear))
            SqliteFunction.RegisterFunction(GetType(AccessValue))
            SqliteFunction.RegisterFunction(GetType(AccessLike))
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Sub Open()
            Dim source As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then source = pair(1).Trim()
            Next
            If Not IO.File.Exists(source) Then Throw New OleDbException("Could not find file '" & source & "'.")
            Sqlite = New SqliteConnection("Data Source=" & source & ";DefaultTimeout=30;Journal Mode=WAL")
            Sqlite.Open()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Sqlite.BeginTransaction())
        End Function

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    ' Work done on the connection from BeginTransaction on is kept by Commit or undone by Rollback.
    Public Class OleDbTransaction
        Friend ReadOnly Sqlite As SqliteTransaction

        Friend Sub New(transaction As SqliteTransaction)
            Sqlite = transaction
        End Sub

        Public Sub Commit()
            Sqlite.Commit()
        End Sub

        Public Sub Rollback()
            Sqlite.Rollback()
        End Sub
    End Class

    Public Class OleDbException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ' DAY, MONTH and YEAR read a date stored as text the way VB wrote it.
    Friend MustInherit Class AccessDatePart
        Inherits SqliteFunction
        Protected MustOverride Function Part(value As Date) As Integer
        Public Overrides Function Invoke(args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return DBNull.Value
            Return Part(CDate(args(0)))
        End Function
    End Class

    <SqliteFunction(Name:="DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class AccessDay
        Inherits AccessDatePart
        Protected Overrides Function Part(value As Date) As Integer
            Return value.Day
        End Function
    End Class

    <SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class AccessMonth
        Inherits AccessDatePart
        Protected Overrides Function Part(value As Date) As Integer
            Return value.Month
        End Function
    End Class

    <SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class AccessYear
        Inherits AccessDatePart
        Protected Overrides Function Part(value As Date) As Integer
            Return value.Year
        End Function
    End Class

    ' Text as Access stores it in a number or date column, read in the current culture: a number,
    ' or a date written as yyyy-MM-dd HH:mm:ss, which sorts as dates do. Other text stays.
    <SqliteFunction(Name:="ACCESSVALUE", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class AccessValue
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim text As String = CStr(args(0))
            If CStr(args(1)) = "DATETIME" Then Return If(IsDate(text), CDate(text).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), text)
            Dim number As Double
            If Double.TryParse(text, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, number) Then Return number
            Return text
        End Function
    End Class

    ' LIKE as Access has it: % and _ are the wildcards and case is ignored for every letter
    ' (SQLite's own LIKE ignores it for ASCII letters only).
    <SqliteFunction(Name:="LIKE", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class AccessLike
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            If IsDBNull(args(0)) OrElse IsDBNull(args(1)) Then Return DBNull.Value
            Dim pattern As String = "^" & Regex.Escape(CStr(args(0))).Replace("%", ".*").Replace("_", ".") & "$"
            Return If(Regex.IsMatch(CStr(args(1)), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline Or RegexOptions.CultureInvariant), 1, 0)
        End Function
    End Class

End Namespace
