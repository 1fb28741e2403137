Imports System.Data.OleDb
Imports System.Security.Cryptography

Public Class ModelUsers

    '-----------------------------------BEGIN MODEL USERS-----------------------------------

    Function encryptData(ByVal data As String) As Byte()
        ' Computes the 16-byte MD5 digest of the UTF-8 bytes of data, so the same text always
        ' gives the same bytes.
        Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider()
        Dim result() As Byte
        Dim UTF As New System.Text.UTF8Encoding()
        result = md5.ComputeHash(UTF.GetBytes(data))
        Return result
    End Function

    Function md5(ByVal data As String) As String
        ' BitConverter writes the bytes as dashed upper-case pairs, so bytes 0A FF become "0A-FF"
        ' and then "0aff". The full result is 32 lower-case hex characters.
        Return System.BitConverter.ToString(encryptData(data)).Replace("-", "").ToLower()
    End Function

    Private Function SqlText(ByVal value As String) As String
        ' Doubling each single quote keeps a value inside its '...' literal, so O'Neil becomes
        ' O''Neil. Nothing is returned unchanged.
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function
    Function AddUser(UserName As String, PassWord As String, Role As String, StaffID As String) As String
        ' There is no column list, so the five values must follow the Users column order. Role
        ' skips SqlText and is placed unquoted, so it must be numeric text.
        sqL = "INSERT INTO USERS VALUES('" & SqlText(UserName) & "','" & SqlText(PassWord) & "'," & Role & ", '" & SqlText(StaffID) & "',0)"
        Return sqL
    End Function


    Function EditUser(UserName As String, PassWord As String, ConfirmPassWord As String, Role As String, StaffID As String) As String
        ' Only when both password fields are empty is pwd left as it is. Otherwise pwd is set to
        ' PassWord, and ConfirmPassWord is used nowhere else.
        If (PassWord = "" And ConfirmPassWord = "") Then
            sqL = "UPDATE USERS SET rl_id=" & Role & ",StaffID='" & SqlText(StaffID) & "' WHERE Username= '" & SqlText(UserName) & "'"
        Else
            sqL = "UPDATE USERS SET pwd='" & SqlText(PassWord) & "',rl_id=" & Role & ",StaffID='" & SqlText(StaffID) & "' WHERE Username= '" & SqlText(UserName) & "'"

        End If
        Return sqL
    End Function

    Function DeleteUser(IdValue As String) As String
        sqL = "DELETE FROM USERS Where username = '" & SqlText(IdValue) & "'"
        Return sqL
    End Function
    Function DeleteAllUser(IdValue As String) As String
        ' Removes every user except the one named.
        sqL = "DELETE FROM USERS Where not(username = '" & SqlText(IdValue) & "')"
        Return sqL
    End Function

    Function SelectAllUser(Username As String) As String
        sqL = "SELECT Users.Username, Users.pwd, Us_Role.rl_name,Us_Role.rl_id, Staff.Fullname,Staff.StaffID
FROM Staff INNER JOIN (Users INNER JOIN Us_Role ON Users.rl_id = Us_Role.rl_id) ON Staff.StaffID = Users.StaffID WHERE Users.Username = '" & SqlText(Username) & "'"
        Return sqL
    End Function

    Function Login(Username As String, PassWord As String) As String
        ' PassWord is compared directly with the stored pwd, so it must already be in the form pwd
        ' holds. Because of the inner join, a user whose StaffID has no Staff row gets no row
        ' back.
        sqL = "SELECT Staff.Fullname,Users.* FROM Staff INNER JOIN Users ON Staff.StaffID = Users.StaffID WHERE Users.Username = '" & SqlText(Username) & "' AND Users.pwd = '" & SqlText(PassWord) & "'"
        Return sqL
    End Function
    Function LoginDellReset(Username As String, PassWord As String)
        ' Matches only users with rl_id 1. The function has no As clause, so its result is typed
        ' Object.
        Return "SELECT Username from Users where Username = '" & SqlText(Username) & "' AND pwd = '" & SqlText(PassWord) & "' and rl_id= 1"
    End Function
    Function Loadusers() As String
        ' Loadusers returns only rows with checkdel = 0, while Loaduserslst returns every row.
        sqL = "SELECT * from Users where checkdel = 0 order by username"
        Return sqL
    End Function
    Function Loaduserslst() As String
        sqL = "SELECT * from Users order by username"
        Return sqL
    End Function
    Function CheckAllUser(Username As String) As String
        sqL = "SELECT username,checkdel from Users WHERE Username = '" & SqlText(Username) & "'"
        Return sqL
    End Function
    Function loadAllRoleUser() As String
        sqL = "SELECT * from Us_Role order by rl_id desc"
        Return sqL
    End Function
    Function DeleteAllDataReser()
        ' Each of these statements clears one table. Users keeps the row named here, Staff keeps
        ' StaffID 0 and Customer keeps CustomerNo 0. The remaining tables are emptied completely.
        Return "DELETE FROM Users Where not(Username='owner.example')"
    End Function
    Function DeleteAllDataReser1()
        Return "DELETE FROM Staff Where not(StaffID=0)"
    End Function
    Function DeleteAllDataReser2()
        Return "DELETE FROM Customer Where not(CustomerNo=0)"
    End Function
    Function DeleteAllDataReser3()
        Return "DELETE FROM payment"
    End Function
    Function DeleteAllDataReser4()
        Return "DELETE FROM POS"
    End Function
    Function DeleteAllDataReser5()
        Return "DELETE FROM POSDetail"
    End Function
    Function DeleteAllDataReser6()
        Return "DELETE FROM StocksIn"
    End Function
    Function DeleteAllDataReser7()
        Return "DELETE FROM ItemGiaBan"
    End Function
    Function DeleteAllDataReser8()
        Return "DELETE FROM Item"
    End Function
End Class
'-----------------------------------END MODEL USERS-----------------------------------
