Imports RenraVo

Public Class DeviceTests
    Public Sub New()
        NewDatabase()
    End Sub

    <Fact>
    Public Sub DefaultPrinterAndBillTemplate()
        Run(Sub()
                Dim screen As New frmDefaultPrinter()
                screen.Show()
                Assert.Contains("PDF2", screen.ComboBox1.Items.Cast(Of String)())
                Dim before As String = screen.ComboBox1.Text
                Try
                    screen.ComboBox1.Text = "PDF2"
                    Assert.Equal({"Đã đặt mặc định máy in (PDF2) để sử dụng "}, Answering(Sub() screen.Button1.PerformClick()))
                    Assert.Equal("PDF2", New Drawing.Printing.PrintDocument().PrinterSettings.PrinterName)
                    screen.ComboBox1.Text = "khong-co"
                    Assert.Equal({"Printer name khong-co is not valid!"}, Answering(Sub() screen.Button1.PerformClick()))
                    Assert.Equal("PDF2", New Drawing.Printing.PrintDocument().PrinterSettings.PrinterName)
                Finally
                    screen.ComboBox1.Text = before
                    Answering(Sub() screen.Button1.PerformClick())
                End Try
                screen.rd_mau02.Checked = True
                Assert.Equal({"Chọn mẫu 2 thành công"}, Answering(Sub() screen.Button2.PerformClick()))
                Dim reopened As New frmDefaultPrinter()
                reopened.Show()
                Assert.True(reopened.rd_mau02.Checked)
            End Sub)
    End Sub
End Class
