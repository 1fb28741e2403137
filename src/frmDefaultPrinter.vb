Imports System.Drawing.Printing

Public Class frmDefaultPrinter

    Private Sub frmDefaultPrinter_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        OptionPrintInstall()
        CheckMauBillPrint()
    End Sub

    Private Sub OptionPrintInstall()
        'Get list of available Printers
        Dim printer As New Drawing.Printing.PrintDocument
        Dim sPrinterName As String
        For Each sPrinterName In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            'Add each printer name to the combo selector
            Me.ComboBox1.Items.Add(sPrinterName)
        Next

        ' The combo box is filled before this check, so with no printers the list stays empty and
        ' no default is shown.
        If System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0 Then
            MsgBox("No printer installed")
            Exit Sub
        End If

        'Select the current default printer
        Me.ComboBox1.Text = printer.PrinterSettings.PrinterName
    End Sub

    Private Sub MauBillPrint()
        ' If no radio button is checked, MauBill keeps its old value and no message is shown.
        If (Me.rd_mau01.Checked = True) Then
            My.Settings.MauBill = 1
            MsgBox("Chọn mẫu 1 thành công", vbInformation, "^^")
        ElseIf (Me.rd_mau02.Checked = True) Then
            My.Settings.MauBill = 2
            MsgBox("Chọn mẫu 2 thành công", vbInformation, "^^")
        ElseIf (Me.rd_mau03.Checked = True) Then
            My.Settings.MauBill = 3
            MsgBox("Chọn mẫu 3 thành công", vbInformation, "^^")
        Else
            ' Do nothing
        End If
    End Sub

    Private Sub CheckMauBillPrint()

        ' A saved value other than 1, 2 or 3 leaves all three radio buttons as they are.
        If (My.Settings.MauBill = 1) Then
            Me.rd_mau01.Checked = True
        ElseIf (My.Settings.MauBill = 2) Then
            Me.rd_mau02.Checked = True
        ElseIf (My.Settings.MauBill = 3) Then
            Me.rd_mau03.Checked = True
        End If
    End Sub

    Function SetDefaulPrinter(strPrinterName As String) As Boolean


        'Set the Path of the Printer
        Dim document As New Drawing.Printing.PrintDocument
        ' The current default is saved before any change so it can be put back if the new name
        ' fails.
        Dim strOldPrinter As String = document.PrinterSettings.PrinterName

        Dim RegWsh As Object = CreateObject("WScript.Network")
        Try
            RegWsh.SetDefaultPrinter(strPrinterName)
            'Assign Default Printer
            document.PrinterSettings.PrinterName = strPrinterName
            'Validate
            If document.PrinterSettings.IsValid Then
                Return True
            Else
                RegWsh.SetDefaultPrinter(strOldPrinter)
                Return False
            End If
        Catch e As Exception
            ' Any error from the COM call also restores the old default and returns False.
            RegWsh.SetDefaultPrinter(strOldPrinter)
            Return False
        Finally
            RegWsh = Nothing
            document = Nothing
        End Try

    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Try
            MauBillPrint()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            ' The combo box text may be typed by the user rather than picked from the list.
            If SetDefaulPrinter(ComboBox1.Text) Then
                MsgBox("Đã đặt mặc định máy in (" & ComboBox1.Text & ") để sử dụng ")
            Else
                MsgBox("Printer name " + ComboBox1.Text + " is not valid!")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
