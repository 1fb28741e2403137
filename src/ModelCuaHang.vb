Imports RenraVo.ModConVar
''' <summary>
''' Builds SQL text for the store row (cuahang_id 1) shown on receipts and exports.
''' </summary>
Public Class ModelCuaHang
    ''' <summary>
    ''' Each builder returns the SQL text and also leaves it in the shared sqL; the integer id is
    ''' appended unquoted, e.g. 1 gives "... WHERE cuahang_id = 1".
    ''' </summary>
    Public Function LoadInforCuaHang(ByVal IdCuaHang As Integer) As String
        sqL = "SELECT * FROM CuaHang WHERE cuahang_id = " & CStr(IdCuaHang)
        Return sqL
    End Function
    Public Function UpdateInforCuaHang(ByVal Logo As String, ByVal Name As String, ByVal Diachi As String, ByVal Dienthoai As String, ByVal Hotline As String, ByVal Khac As String, ByVal IdCuaHang As Integer, ByVal Zalo As String) As String
        sqL = "UPDATE CuaHang SET cuahang_logo = '" & SqlText(Logo) & "', " & SetText(Name, Diachi, Dienthoai, Hotline, Khac, Zalo) & " WHERE cuahang_id = " & CStr(IdCuaHang)
        Return sqL
    End Function
    Public Function UpdateInforCuaHangNotfile(ByVal Name As String, ByVal Diachi As String, ByVal Dienthoai As String, ByVal Hotline As String, ByVal Khac As String, ByVal IdCuaHang As Integer, ByVal Zalo As String) As String
        sqL = "UPDATE CuaHang SET " & SetText(Name, Diachi, Dienthoai, Hotline, Khac, Zalo) & " WHERE cuahang_id = " & CStr(IdCuaHang)
        Return sqL
    End Function
    ''' <summary>
    ''' Empties the logo column only, leaving the other store fields as they are.
    ''' </summary>
    Public Function UpdateInforCuaHangNologo(ByVal IdCuaHang As Integer) As String
        sqL = "UPDATE CuaHang SET cuahang_logo = '' WHERE cuahang_id = " & CStr(IdCuaHang)
        Return sqL
    End Function
    ''' <summary>
    ''' The six text columns that both updates set, in one SET list; each value passes through
    ''' SqlText first.
    ''' </summary>
    Private Shared Function SetText(ByVal Name As String, ByVal Diachi As String, ByVal Dienthoai As String, ByVal Hotline As String, ByVal Khac As String, ByVal Zalo As String) As String
        Return "cuahang_name = '" & SqlText(Name) & "', cuahang_diachi = '" & SqlText(Diachi) & "', cuahang_dienthoai = '" & SqlText(Dienthoai) & "', cuahang_hotline = '" & SqlText(Hotline) & "', cuahang_khac = '" & SqlText(Khac) & "', cuahang_Zalo = '" & SqlText(Zalo) & "'"
    End Function
    ''' <summary>
    ''' Doubles each single quote so the value stays one SQL string literal, e.g. Nhà 'A' becomes
    ''' Nhà ''A''; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function
End Class
