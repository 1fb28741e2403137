Imports System.Net
Imports System.Text

''' <summary>
''' The vendor's activation server, reached at the base address in My.Settings.urlHosting.
''' </summary>
Module config
    Public Function loadDataFrWeb(path As String) As String
        Try
            Using client As New WebClient With {.Encoding = Encoding.UTF8}
                Return client.DownloadString(My.Settings.urlHosting & path)
            End Using
        Catch ex As WebException
            ' No answer from the server reads as no record.
            Return ""
        End Try
    End Function

    Public Function SendPostData(action As String, data As String) As String
        Using client As New WebClient With {.Encoding = Encoding.UTF8}
            client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
            Return client.UploadString(My.Settings.urlHosting & action, data)
        End Using
    End Function
End Module
