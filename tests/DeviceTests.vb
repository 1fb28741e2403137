Imports RenraVo

''' <summary>
''' Each test starts from a fresh database, because the constructor runs before every fact. Rows
''' added in one test never reach another.
''' </summary>
Public Class DeviceTests
    Public Sub New()
        NewDatabase()
    End Sub

    <Fact>
    Public Sub DefaultPrinterAndBillTemplate()
        Run(Sub()
                Dim screen As New frmDefaultPrinter()
                screen.Show()
                ' The printer list has to offer PDF2, the printer this test makes the default,
                ' before anything is changed.
                Assert.Contains("PDF2", screen.ComboBox1.Items.Cast(Of String)())
                ' The current choice is kept so that the Finally block can set it back and leave
                ' the machine's default printer as it was for the other tests.
                Dim before As String = screen.ComboBox1.Text
                Try
                    screen.ComboBox1.Text = "PDF2"
                    Assert.Equal({"Đã đặt mặc định máy in (PDF2) để sử dụng "}, Answering(Sub() screen.Button1.PerformClick()))
                    ' A new PrintDocument reads the default printer, so this checks that the
                    ' change reached the running process and not only the system setting.
                    Assert.Equal("PDF2", New Drawing.Printing.PrintDocument().PrinterSettings.PrinterName)
                    screen.ComboBox1.Text = "khong-co"
                    ' An unknown name is refused with a message naming it, and the default printer
                    ' stays PDF2, as the next assert checks.
                    Assert.Equal({"Printer name khong-co is not valid!"}, Answering(Sub() screen.Button1.PerformClick()))
                    Assert.Equal("PDF2", New Drawing.Printing.PrintDocument().PrinterSettings.PrinterName)
                Finally
                    screen.ComboBox1.Text = before
                    ' This runs even when an assert above fails. Its messages are not checked,
                    ' because their wording depends on which printer was the default before.
                    Answering(Sub() screen.Button1.PerformClick())
                End Try
                screen.rd_mau02.Checked = True
                Assert.Equal({"Chọn mẫu 2 thành công"}, Answering(Sub() screen.Button2.PerformClick()))
                ' A second screen is opened so that the template choice is read back from where
                ' Button2 saved it, not from the first screen's own radio buttons.
                Dim reopened As New frmDefaultPrinter()
                reopened.Show()
                Assert.True(reopened.rd_mau02.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub BarcodeLabelsAreMadeSearchedAndPrinted()
        ' Item 1 gets two selling prices, yet the label screen is expected to list two rows, one
        ' for each item and not one for each price.
        Dim items As New ModelItem(), prices As New ModelItemGiaBan()
        Execute(items.AddItem("1", "SP1", "Cà phê", "10", "100", "0", ""))
        Execute(items.AddItem("2", "SP2", "Trà", "4", "50", "0", ""))
        Execute(prices.AddGiaBan("1", "1", "25000", ""))
        Execute(prices.AddGiaBan("1", "1", "27000", ""))
        Run(Sub()
                Dim screen = Global.RenraVo.My.MyProject.Forms.frmLoadBarcode
                screen.Show()
                Assert.Equal(2, screen.dgw.Rows.Count)
                For Each code In {"SP1", "SP2"}
                    ' By the time the screen is shown, a PNG named after each item code is
                    ' expected on disk. Decoding it with ZXing shows the image holds that code.
                    Using image As New Drawing.Bitmap("C:\\Welmemex.WELLALIN\barcode\" & code & ".png")
                        Assert.Equal(code, New ZXing.BarcodeReader().Decode(image).Text)
                    End Using
                Next
                ' Typing filters the grid as the text changes. "Tr" matches only Trà, and the
                ' empty text brings both items back.
                screen.TextBox1.Text = "Tr"
                Assert.Equal(1, screen.dgw.Rows.Count)
                screen.TextBox1.Text = ""
                ' With no row ticked, printing stops at this message and prints nothing.
                Assert.Equal({"Bạn chưa chọn mặc hàng để in!!!"}, Answering(Sub() screen.printImgBarcode.PerformClick()))
                screen.checkAll.CheckState = CheckState.Checked
                ' Each label's code line is centered in its row, and the barcode is drawn 18 below the row's top.
                Dim labels = Global.RenraVo.My.MyProject.Forms.frmLoadBarcodePrint
                Dim codeLineBottom As Integer
                ' Row height and font height are read while the page prints, when the label grid
                ' is laid out. For example, a 22-pixel row with a 13-pixel font puts the code
                ' line's bottom at (22 + 13) \ 2 = 17, above the barcode at 18.
                AddHandler labels.PrintDocument1.PrintPage, Sub() codeLineBottom = (labels.dgw.Rows(0).Height + labels.dgw.Font.Height) \ 2
                Assert.True(PrintsOnePdf(Sub() Answering(Sub() screen.printImgBarcode.PerformClick())), "no PDF was printed")
                Assert.InRange(codeLineBottom, 1, 18)
                ' barcodes holds the item numbers of the labels printed after every row was
                ' ticked.
                Assert.Equal({"1", "2"}, screen.barcodes)
            End Sub)
    End Sub

    <Fact>
    Public Sub SoldItemsReportFiltersSearchesPrintsAndExports()
        Dim items As New ModelItem(), pos As New ModelPos()
        ' Item 1 has 10% VAT, and the second sale is for customer 5, so the name search has
        ' something to find.
        Execute(items.AddItem("1", "SP1", "Cà phê", "10", "100", "10", ""))
        Execute("INSERT INTO Customer VALUES (5, 'Chị Lan')")
        Execute(pos.AddPOS("100000000", "0", "0", "0"))
        Execute(pos.sqLAddAllPosDetail("100000000", "1", "50000", "2", "0", "", "cái"))
        Execute(pos.AddPOS("100000001", "5", "0", "0"))
        Execute(pos.sqLAddAllPosDetail("100000001", "1", "30000", "1", "0", "", "cái"))
        Run(Sub()
                Dim screen = Global.RenraVo.My.MyProject.Forms.frmReportSoldItems
                screen.Show()
                Assert.Equal(2, screen.dgw.Rows.Count)
                ' 2 × 50,000 plus 10% is 110,000, and 1 × 30,000 plus 10% is 33,000, so this
                ' month's total is 143,000.
                Assert.Equal("143,000", screen.lblTotal.Text)
                screen.chkDaily.Checked = True
                ' With the daily filter on yesterday, neither of today's sales is listed.
                screen.DateTimePicker1.Value = Date.Today.AddDays(-1)
                screen.Button3.PerformClick()
                Assert.Equal(0, screen.dgw.Rows.Count)
                screen.TextBox1.Text = "Lan"
                ' The daily filter still points at yesterday, yet invoice 100000001 is found, so a
                ' search text is not limited to that day.
                screen.Button3.PerformClick()
                Assert.Equal("100000001", screen.dgw.Rows.Cast(Of DataGridViewRow)().Single().Cells(0).Value)
                ' A search text with an apostrophe finds nothing, without an error.
                screen.TextBox1.Text = "Lan'"
                ' An apostrophe in the search must raise no message box at all and simply match no
                ' row.
                Assert.Empty(Answering(Sub() screen.Button3.PerformClick()))
                Assert.Equal(0, screen.dgw.Rows.Count)
                screen.TextBox1.Text = "100000000"
                screen.Button3.PerformClick()
                Assert.Equal("100000000", screen.dgw.Rows.Cast(Of DataGridViewRow)().Single().Cells(0).Value)
                Assert.True(PrintsOnePdf(Sub() Answering(Sub() screen.Button1.PerformClick())), "no PDF was printed")
                Dim file As String = IO.Path.Combine(Environment.CurrentDirectory, "ban.xlsx")
                ' The export is written to the path given to the save dialog. Row 1 of the sheet
                ' holds the grid's column names, and the data starts on row 2.
                Assert.Equal({"Save file success"}, Answering(Sub() screen.btnXuatExcel.PerformClick(), file:=file))
                Dim sheet = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open(file).ActiveSheet
                Assert.Equal(screen.dgw.Columns(0).Name, sheet.Cells(1, 1).Value)
                Assert.Equal("100000000", sheet.Cells(2, 1).Value)
                ' Refreshing after a search reports this month again.
                screen.btnRefresh.PerformClick()
                Assert.True(screen.chkMonthly.Checked, "the refreshed report has no period")
            End Sub)
    End Sub
End Class
