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

    <Fact>
    Public Sub BarcodeLabelsAreMadeSearchedAndPrinted()
        Dim items As New ModelItem(), prices As New ModelItemGiaBan()
        Execute(items.AddItem("1", "SP1", "Cà phê", "10", "100", "0", ""))
        Execute(items.AddItem("2", "SP2", "Trà", "4", "50", "0", ""))
        Execute(prices.AddGiaBan("1", "1", "25000", ""))
        Execute(prices.AddGiaBan("1", "1", "27000", ""))
        Run(Sub()
                Dim pdfs As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
                Dim before As Integer = If(IO.Directory.Exists(pdfs), IO.Directory.GetFiles(pdfs).Length, 0)
                Dim screen = Global.RenraVo.My.MyProject.Forms.frmLoadBarcode
                screen.Show()
                Assert.Equal(2, screen.dgw.Rows.Count)
                For Each code In {"SP1", "SP2"}
                    Using image As New Drawing.Bitmap("C:\\Welmemex.WELLALIN\barcode\" & code & ".png")
                        Assert.Equal(code, New ZXing.BarcodeReader().Decode(image).Text)
                    End Using
                Next
                screen.TextBox1.Text = "Tr"
                Assert.Equal(1, screen.dgw.Rows.Count)
                screen.TextBox1.Text = ""
                Assert.Equal({"Bạn chưa chọn mặc hàng để in!!!"}, Answering(Sub() screen.printImgBarcode.PerformClick()))
                screen.checkAll.CheckState = CheckState.Checked
                Answering(Sub() screen.printImgBarcode.PerformClick())
                Assert.Equal({"1", "2"}, screen.barcodes)
                Dim deadline As Date = Date.Now.AddSeconds(30)
                Do While Date.Now < deadline AndAlso (Not IO.Directory.Exists(pdfs) OrElse IO.Directory.GetFiles(pdfs).Length = before)
                    Threading.Thread.Sleep(500)
                Loop
                Assert.True(IO.Directory.GetFiles(pdfs).Length > before, "no PDF was printed")
            End Sub)
    End Sub
End Class
