''' <summary>
''' The activation server's JSON answers.
''' </summary>
Public Class JsCuaHang
    ''' <summary>
    ''' A store record from the server's JSON: company name, address, website, hotline and an
    ''' integer status, trangthai.
    ''' </summary>
    Public Class OneCuaHang
        Public Property fullname_cty As String
        Public Property address_cty As String
        Public Property website_cty As String
        Public Property hotline_cty As String
        Public Property trangthai As Integer
    End Class

    Public Class countCheckKeyOfflineOk
        Public Property checkOfflineOk As Integer
    End Class
End Class
