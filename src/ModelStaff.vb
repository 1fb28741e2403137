Imports System.Data.OleDb

''' <summary>
''' Each method returns SQL text, and most also store it in sqL. StaffID 0 is excluded from both
''' listing queries.
''' </summary>
Public Class ModelStaff

    '-----------------------------------BEGIN MODEL STAFF-----------------------------------

    Function GetStaffID() As String
        sqL = "SELECT StaffID FROM Staff Order By StaffID Desc"
        Return sqL
    End Function

    Function GetNumRowUser(StaffID As String) As String
        ' Val turns "12ab" into 12 and non-numeric text into 0, so the count always runs against a
        ' number.
        sqL = "SELECT COUNT(StaffID) as soUser FROM Users WHERE StaffID = " & Val(StaffID)
        Return sqL
    End Function

    Function GetNumRowPos(StaffID As String) As String
        sqL = "SELECT COUNT(StaffID) as soUserPos FROM POS WHERE StaffID = " & Val(StaffID)
        Return sqL
    End Function

    ' AddStaff, UpdateStaff and SearchStaff take their values as parameters, in the order of the ?.
    Function AddStaff() As String
        ' Eighteen placeholders fill StaffID through TKNganhang in order. Ngaytao is not a
        ' parameter: DateTime.Now is written into it as text in the current culture.
        sqL = "INSERT INTO Staff(StaffID,Fullname,Thuongtru, Cutru, Phone, Ngaysinh, GioiTinh, CMND, NgayCMND, TrinhDo, ChuyenNganh, NgayLam, NgayNghi, LoaiHd, Congviec, STKNganhang, TKNguoi, TKNganhang, Ngaytao) 
               VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?,  '" & (DateTime.Now) & "')"
        Return sqL
    End Function
    Function UpdateStaff() As String

        ' OleDb binds ? by position, so the StaffID parameter must be added last, after the 17 SET
        ' values.
        sqL = "Update Staff SET Fullname = ?,Thuongtru= ?, Cutru = ?, Phone = ?, Ngaysinh = ?, GioiTinh = ?, CMND = ?, NgayCMND = ?, TrinhDo = ?, ChuyenNganh = ?, NgayLam = ?, NgayNghi = ?, LoaiHd = ?, Congviec = ?, STKNganhang = ?, TKNguoi = ?, TKNganhang = ?  WHERE StaffID = ?"
        Return sqL
    End Function

    Function DeleteStaff(IdValue As Integer) As String
        sqL = "DELETE FROM Staff WHERE StaffID = " & IdValue & ""
        Return sqL
    End Function

    Function GetStaffRecord(StaffID As String) As String
        sqL = "SELECT * From Staff WHERE StaffID = " & StaffID & ""
        Return sqL
    End Function

    Function LoadStaff() As String
        sqL = "SELECT * FROM STAFF where not(StaffID=0) Order by Phone desc"
        Return sqL
    End Function

    Function SearchStaff() As String
        ' Pass the LIKE pattern with its wildcards, such as %name%, as the only parameter.
        sqL = "SELECT * FROM STAFF WHERE not(StaffID=0) and Fullname LIKE ? Order by Phone desc"
        Return sqL
    End Function

    '-----------------------------------END MODEL STAFF-----------------------------------
End Class
