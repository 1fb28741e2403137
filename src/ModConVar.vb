Imports System.Data.OleDb

Module ModConVar
    ' The database file that cofigHosting's activation writes out.
    Public Const DatabasePath As String = "C:\\Welmemex.WELLALIN\Database\welmemexData.accdb"
    ''' <summary>
    ''' Shared by the forms: ConnDB replaces it with a new open connection on each call, and callers
    ''' close it in their Finally blocks.
    ''' </summary>
    Public conn As OleDbConnection
    Public cmd, cmd1, cmd2, cmd3, cmd4, cmd5 As OleDbCommand
    Public dr, dr1, dr2, dr3, dr4, dr5 As OleDbDataReader
    Public sqL, sqL1, sqL2, sqL3 As String

    Public Sub ConnDB()
        conn = New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DatabasePath)
        conn.Open()
    End Sub
End Module
