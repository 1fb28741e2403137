' Stand-in for the Windows Script Host's WScript.Network object that CreateObject finds by its
' ProgId. Only SetDefaultPrinter is called; it sets the default printer of this machine's CUPS
' (lpadmin -d), and refuses a name CUPS does not know. Mono keeps the default it read at first,
' so it is told the new one too.
Imports System.Reflection
Imports System.Runtime.InteropServices

<ProgId("WScript.Network")>
Public Class WScriptNetwork
    Public Sub SetDefaultPrinter(ByVal printerName As String)
        Using lpadmin As Process = Process.Start(New ProcessStartInfo("lpadmin", "-d """ & printerName & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            lpadmin.WaitForExit()
            If lpadmin.ExitCode <> 0 Then Throw New ArgumentException(lpadmin.StandardError.ReadToEnd().Trim())
        End Using
        Dim cups As Type = GetType(Drawing.Printing.PrinterSettings).Assembly.GetType("System.Drawing.Printing.PrintingServicesUnix")
        If cups IsNot Nothing Then cups.GetField("default_printer", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, printerName)
    End Sub
End Class
