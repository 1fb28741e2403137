''' <summary>
''' The name this machine is known by on the activation server.
''' </summary>
Public Class KeyWelmemex_ClsSerialKey
    Public Function GetSerial() As String
        Return Environment.MachineName & "-" & Environment.UserName
    End Function

    Public Function GetKey(serial As String) As String
        Return New ModelUsers().md5(serial).ToUpper()
    End Function
End Class
