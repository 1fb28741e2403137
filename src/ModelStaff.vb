Imports System.Data.OleDb

Public Class ModelStaff

    '-----------------------------------BEGIN MODEL STAFF-----------------------------------

    Function GetStaffID() As String
        sqL = "SELECT StaffID FROM Staff Order By StaffID Desc"
        Return sqL
    End Function

    Function GetNumRowUser(StaffID As String) As String
        sqL = "SELECT COUNT(StaffID) as soUser FROM Users WHERE StaffID = " & Val(StaffID)
        Return sqL
    End Function

    Function GetNumRowPos(StaffID As String) As String
        sqL = "SELECT COUNT(StaffID) as soUserPos FROM POS WHERE StaffID = " & Val(StaffID)
        Return sqL
    End Function

    Function AddStaff(StaffID As String, Fullname As String, Thuongtru As String, Cutru As String, Phone As String, Ngaysinh As String, _
                      GioiTinh As String, CMND As String, NgayCMND As String, TrinhDo As String, _
                      ChuyenNganh As String, NgayLam As String, NgayNghi As String, LoaiHd As String, _
                      Congviec As String, STKNganhang As String, TKNguoi As String, TKNganhang As String) As String
        sqL = "INSERT INTO Staff(StaffID,Fullname,Thuongtru, Cutru, Phone, Ngaysinh, GioiTinh, CMND, NgayCMND, TrinhDo, ChuyenNganh, NgayLam, NgayNghi, LoaiHd, Congviec, STKNganhang, TKNguoi, TKNganhang, Ngaytao) 
               VALUES('" & StaffID & "','" & Fullname & "', '" & Thuongtru & "', '" & Cutru & "', '" & Phone & "', '" & Ngaysinh & "', " & GioiTinh & ", '" & CMND & "', '" _
                & NgayCMND & "', '" & TrinhDo & "', '" & ChuyenNganh & "', '" & NgayLam & "', '" & NgayNghi & "', '" & LoaiHd & "', '" & Congviec & "', '" & STKNganhang & "', '" & TKNguoi & "', '" & TKNganhang & "',  '" & (DateTime.Now) & "')"
        Return sqL
    End Function
    Function UpdateStaff(Fullname As String, Thuongtru As String, Cutru As String, Phone As String, Ngaysinh As String, _
                         GioiTinh As String, CMND As String, NgayCMND As String, TrinhDo As String, _
                         ChuyenNganh As String, NgayLam As String, NgayNghi As String, LoaiHd As String, _
                         Congviec As String, STKNganhang As String, TKNguoi As String, TKNganhang As String, StaffID As String) As String

        sqL = "Update Staff SET Fullname ='" & Fullname & "',Thuongtru='" & Thuongtru & "', Cutru ='" & Cutru & "', Phone ='" & Phone & "', Ngaysinh ='" & Ngaysinh & "', GioiTinh =" & GioiTinh & ", CMND ='" & CMND & "', NgayCMND ='" & NgayCMND & "', TrinhDo ='" & TrinhDo & "', ChuyenNganh ='" & ChuyenNganh & "', NgayLam ='" & NgayLam & "', NgayNghi ='" & NgayNghi & "', LoaiHd ='" & LoaiHd & "', Congviec ='" & Congviec & "', STKNganhang ='" & STKNganhang & "', TKNguoi ='" & TKNguoi & "', TKNganhang ='" & TKNganhang & "'  WHERE StaffID = " & StaffID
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

    Function SearchStaff(Fullname As String) As String
        sqL = "SELECT * FROM STAFF WHERE not(StaffID=0) and Fullname LIKE '" & Fullname & "%' Order by Phone desc"
        Return sqL
    End Function

    '-----------------------------------END MODEL STAFF-----------------------------------
End Class
