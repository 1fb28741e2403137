' Stand-in for the vendor's activation server that cofigHosting asks through config. It knows no
' key and activates nothing: every question is answered with a refusal.
' Run: mono LicenceServer.exe [prefix], prefix as in My.Settings.urlHosting (http://localhost:8765/).
Imports System.Net
Imports System.Text
Imports System.Threading

Public Module LicenceServer
    Public Function Answer(path As String) As String
        If path.EndsWith("/tableCheckKeyOffline") Then Return "null"
        If path.EndsWith("/countCheckKeyOfflineOk") Then Return "{""checkOfflineOk"":0}"
        Return "Error"
    End Function

    ''' <summary>Listens on prefix until the process ends, on a background thread.</summary>
    Public Function Start(prefix As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Dim worker As New Thread(
            Sub()
                While listener.IsListening
                    Try
                        Dim context As HttpListenerContext = listener.GetContext()
                        Dim body() As Byte = Encoding.UTF8.GetBytes(Answer(context.Request.Url.AbsolutePath))
                        context.Response.OutputStream.Write(body, 0, body.Length)
                        context.Response.Close()
                    Catch ex As Exception
                        Exit While
                    End Try
                End While
            End Sub)
        worker.IsBackground = True
        worker.Start()
        Return listener
    End Function

    Sub Main(args As String())
        Dim prefix As String = If(args.Length > 0, args(0), "http://localhost:8765/")
        Start(prefix)
        Console.WriteLine("Licence stand-in refusing every key at " & prefix)
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
