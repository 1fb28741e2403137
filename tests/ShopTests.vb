Imports System.IO
Imports RenraVo

''' <summary>
''' Each test gets its own instance, so the constructor gives every test a new working folder and
''' template database before any data is written.
''' </summary>
Public Class ShopTests
    Public Sub New()
        NewDatabase()
    End Sub

    ' An item received twice the way the program writes it: 10 at 100 with 10% VAT when it was
    ' added, then 5 more at 120 with 5% VAT through stock-in.
    Private Sub ReceiveItemTwice()
        ' The model methods return SQL that Execute runs in the order the screens issue it. At the
        ' end, Cà phê has 15 on hand at price 120 and VAT 5, and its stock-in history still holds
        ' both receipts.
        Dim items As New ModelItem()
        Execute(items.AddItem("1", "SP1", "Cà phê", "10", "100", "10", ""))
        Execute(items.AddStocksInAdding("1", "10", "100", "10", "0", "0"))
        ' The first receipt is flagged TrangThaiDel 0 before the second is added. Later tests find
        ' that record by TrangThaiDel = 0 and expect only one of Cà phê's rows to be offered for
        ' deletion.
        Execute(items.UpdateStocksInOption("1", "TrangThaiDel", "0"))
        Execute(items.AddStocksInUpdating("1", "10", "120", "5", "5", "1"))
        ' 15 is 10 + 5. The next line puts the second receipt's price and VAT on the item, so
        ' deleting that receipt must bring back 10, 100 and 10.
        Execute(items.UpdateItemStocksInQuantity("1", "15"))
        Execute(items.UpdateItemStocksInUnitPrice("1", "120", "5"))
        ' Trà adds 4 units with no VAT, which is why the received and on-hand sums read 19 (15 +
        ' 4).
        Execute(items.AddItem("2", "SP2", "Trà", "4", "50", "0", ""))
        Execute(items.AddStocksInAdding("2", "4", "50", "0", "0", "0"))
    End Sub

    ' Item 1 sold today: 2 at 50,000 with 10% VAT, and one bundle at 30,000 with 5% off.
    Private Sub SellToday()
        Dim pos As New ModelPos()
        ' Both detail lines below carry this sale's first argument, 100000000, which ties them to
        ' the one sale.
        Execute(pos.AddPOS("100000000", "0", "0", "0"))
        Execute(pos.sqLAddAllPosDetail("100000000", "1", "50000", "2", "0", "", "cái"))
        ' Quantities 2 and 1 give the 3 that the sold-items screen shows.
        Execute(pos.sqLAddAllPosDetail("100000000", "1", "30000", "1", "5", "bộ", ""))
    End Sub

    ''' <summary>
    ''' The cases cover a zero tens digit (105, read with linh) and a one after twenty (21, read as
    ''' mốt). In 1000001 the empty thousands group is dropped but the last group 001 reads as không
    ''' trăm linh một. In 2005000000 the trailing all-zero groups are dropped.
    ''' </summary>
    <Fact>
    Public Sub AmountsInWords()
        Assert.Equal("Không", Doctiente.TienBangChu(""))
        Assert.Equal("Không", Doctiente.TienBangChu("0"))
        Assert.Equal("Mười lăm", Doctiente.TienBangChu("15"))
        Assert.Equal("Một trăm linh năm", Doctiente.TienBangChu("105"))
        Assert.Equal("Hai mươi mốt", Doctiente.TienBangChu("21"))
        Assert.Equal("Một triệu hai trăm năm mươi nghìn", Doctiente.TienBangChu("1250000"))
        Assert.Equal("Một triệu không trăm linh một", Doctiente.TienBangChu("1000001"))
        Assert.Equal("Hai tỷ không trăm linh năm triệu", Doctiente.TienBangChu("2005000000"))
    End Sub

    ''' <summary>
    ''' Handled True means the key is swallowed. The plain filter keeps only the digit and backspace
    ''' (ChrW(8)); the money filter also lets the dot through.
    ''' </summary>
    <Fact>
    Public Sub NumberBoxesTakeDigitsOnly()
        Dim filter As New Doctiente()
        For Each key In {"5"c, "a"c, "."c, ChrW(8)}
            Dim number As New KeyPressEventArgs(key), money As New KeyPressEventArgs(key)
            filter.pNumDecOnly(number)
            filter.pNumDecOnlyTienTe(money)
            Assert.Equal(key = "a"c OrElse key = "."c, number.Handled)
            Assert.Equal(key = "a"c, money.Handled)
        Next
    End Sub

    ''' <summary>
    ''' The store's name, Zalo number and logo are read back by a new form. Button1 on that form
    ''' then makes the next form fall back to the no-image icon.
    ''' </summary>
    <Fact>
    Public Sub StoreInfoAndLogoAreKept()
        Run(Sub()
                ' The logo is written into an anh folder under the per-test working folder, from
                ' an image the program carries.
                Dim logo As String = Path.Combine(Directory.CreateDirectory("anh").FullName, "logo.png")
                Template.iconImgbgHome2.Save(logo)
                Dim screen As New frmCuaHang()
                screen.Show()
                screen.txtName.Text = "Tạp hóa Hoa"
                screen.txtAddress.Text = "1 Lê Lợi"
                screen.txtZalo.Text = "0909"
                ' The empty list means picking the file in the dialog raised no message box.
                Assert.Empty(Answering(Sub() screen.btnOpenImages.PerformClick(), file:=logo))
                Assert.Equal("logo.png", screen.lblNameLogo.Text)
                Assert.Equal({"Cập nhật thành công"}, Answering(Sub() screen.btnSave.PerformClick()))
                screen.Close()
                Dim reopened As New frmCuaHang()
                reopened.Show()
                Assert.Equal("Tạp hóa Hoa", reopened.txtName.Text)
                Assert.Equal("0909", reopened.txtZalo.Text)
                Assert.Equal(320, reopened.PictureLogo.Image.Width)
                reopened.Button1.PerformClick()
                reopened.Close()
                Dim removed As New frmCuaHang()
                removed.Show()
                Assert.Same(Template.iconImgNoImages, removed.PictureLogo.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub AvailableStocksListSearchAndTotals()
        ReceiveItemTwice()
        Run(Sub()
                Dim screen As New frmAvailableStocks()
                screen.Show()
                ' One row per item.
                Assert.Equal(2, screen.dgw.Rows.Count)
                ' Item 1: 15 received, 15 on hand, none sold.
                Assert.Equal("19", screen.lblSumNhap.Text)
                Assert.Equal("19", screen.lblSumTon.Text)
                ' Lowering Cà phê's on-hand to 12 makes its sold count 15 − 12 = 3 once the search
                ' reloads the grid.
                Execute("UPDATE Item SET StocksOnHand = 12 WHERE ItemNo = 1")
                screen.TextBox1.Text = "Cà"
                screen.Button3.PerformClick()
                ' Searching "Cà" leaves only Cà phê.
                Assert.Equal(1, screen.dgw.Rows.Count)
                ' The cell holds a Long, so the expected value is 3L rather than an Integer.
                Assert.Equal(3L, screen.dgw.Rows(0).Cells("SLBan").Value)
                Assert.Equal("3", screen.lblSumBan.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SoldItemsByMonthAndDayWithVat()
        ReceiveItemTwice()
        SellToday()
        Run(Sub()
                Dim screen As New frmSoldItems()
                screen.Show()
                ' Two rows, one per detail line of the sale.
                Assert.Equal(2, screen.dgw.Rows.Count)
                ' At the item's 5% VAT: 2 x 50,000 x 1.05 = 105,000; the bundle (30,000 x 1.05) x 95% = 29,925.
                Assert.Equal("134,925", screen.lblTotal.Text)
                ' The VAT figure is the total less the prices times quantities: 134,925 − (2 ×
                ' 50,000 + 30,000) = 4,925. The quantity is 2 + 1.
                Assert.Equal("4,925", screen.sumVAT.Text)
                Assert.Equal("3", screen.lblQuantity.Text)
                ' With the daily filter on, yesterday holds no sale and today holds both lines.
                screen.chkDaily.Checked = True
                screen.DateTimePicker1.Value = Date.Today.AddDays(-1)
                screen.Button3.PerformClick()
                Assert.Equal(0, screen.dgw.Rows.Count)
                screen.DateTimePicker1.Value = Date.Today
                screen.Button3.PerformClick()
                Assert.Equal(2, screen.dgw.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub StockInReportFiltersDeletesAndPrints()
        Dim lastYear As Date = New Date(Date.Today.Year - 1, 12, 31)
        ' This row is inserted before ReceiveItemTwice, so it is Cà phê's oldest stock-in. Its
        ' price of 90 is one the deletion below must not restore.
        Execute("INSERT INTO StocksIn(ItemNo, ItemQuantity, SIDate, CurrentPrice, CurrentVATck, SLNhapHang, TrangThaiDel) VALUES('1', '0', '" & Format(lastYear, "General Date") & "', '90', '0', '3', '0')")
        ReceiveItemTwice()
        Run(Sub()
                Dim screen = Global.RenraVo.My.MyProject.Forms.frmReportStocksIn
                screen.Show()
                ' Four stock-in records exist, yet the opened report lists three; the search below
                ' also reaches last year's record.
                Assert.Equal(3, screen.dgw.Rows.Count)
                ' Newest first across years: last year's stock-in lists below this year's.
                screen.TextBox1.Text = "Cà phê"
                screen.Button3.PerformClick()
                Assert.Equal(lastYear, screen.dgw.Rows(2).Cells(0).Value)
                screen.TextBox1.Text = "Trà"
                screen.Button3.PerformClick()
                Assert.Equal(1, screen.dgw.Rows.Count)
                ' Refreshing clears the period, which the test reads as the monthly box being
                ' checked.
                screen.btnRefresh.PerformClick()
                Assert.True(screen.chkMonthly.Checked, "the refreshed report has no period")
                ' Single fails unless exactly one of the three rows is marked Yes for deletion;
                ' that row is the one whose btnDel is clicked.
                Dim latest As Integer = Enumerable.Range(0, 3).Single(Function(i) screen.dgw.Rows(i).Cells("CheckDel").Value = "Yes")
                ' DialogResult.Yes answers the confirmation, and the last message is the deletion
                ' notice.
                Dim texts = Answering(Sub() ClickCell(screen.dgw, "btnDel", latest), DialogResult.Yes)
                Assert.Equal("Đã xóa lịch sử sản phẩm sản phẩm: Cà phê", texts.Last())
                ' The item goes back to the first receipt's 10 units, price 100 and VAT 10, not to
                ' last year's price 90.
                Assert.Equal({10L, 100.0, 10.0}, Query("SELECT StocksOnHand, UnitPrice, VATck FROM Item WHERE ItemNo = 1").Single())
                Assert.Equal(2, screen.dgw.Rows.Count)
                ' The print form's default instance is taken here so its labels can be read once
                ' printing is done.
                Dim print = Global.RenraVo.My.MyProject.Forms.frmReportStocksInPrint
                ' The inner Answering presses OK on the print dialog. PrintsOnePdf then waits up
                ' to 30 seconds for a new file in ~/PDF.
                Assert.True(PrintsOnePdf(Sub() Answering(Sub() screen.Button1.PerformClick())), "no PDF was printed")
                ' The captions printed beside the VAT sum and, below it, the sum before VAT.
                Assert.Equal({"Tổng tiền thuế VAT:", "Tổng tiền trước thuế:"}, {print.Label8.Text, print.Label1.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub StockInReportTakesRecordsWithoutPriceQuantityOrVat()
        ReceiveItemTwice()
        ' Trà's record holds no price, VAT or received quantity; Cà phê's first record no VAT.
        Execute("UPDATE StocksIn SET CurrentPrice = NULL, CurrentVATck = NULL, SLNhapHang = NULL, ItemQuantity = 4 WHERE ItemNo = 2")
        Execute("UPDATE StocksIn SET CurrentVATck = NULL WHERE ItemNo = 1 AND TrangThaiDel = 0")
        Run(Sub()
                Dim screen = Global.RenraVo.My.MyProject.Forms.frmReportStocksIn
                ' The empty list means opening the report over the null fields raises no message
                ' box.
                Assert.Empty(Answering(Sub() screen.Show()))
                Assert.Equal(3, screen.dgw.Rows.Count)
                ' 19 is Cà phê's 15 plus Trà's 4, which is now held only in ItemQuantity.
                Assert.Equal("19", screen.lblSumNhap.Text)
                Dim print = Global.RenraVo.My.MyProject.Forms.frmReportStocksInPrint
                Assert.True(PrintsOnePdf(Sub() Assert.Empty(Answering(Sub() screen.Button1.PerformClick()))), "no PDF was printed")
                ' The printed copy shows the same sum as the screen.
                Assert.Equal("19", print.lblSumNhap.Text)
                ' The record to go back to cannot be read, so the latest one is not deleted.
                Dim latest As Integer = Enumerable.Range(0, 3).Single(Function(i) screen.dgw.Rows(i).Cells("CheckDel").Value = "Yes")
                ' The Yes answer confirms the deletion, and the last message is the error text
                ' instead of the deletion notice.
                Assert.Equal("loi1111", Answering(Sub() ClickCell(screen.dgw, "btnDel", latest), DialogResult.Yes).Last())
                ' Both of Cà phê's records remain, and the item keeps 15 on hand at price 120.
                Assert.Equal(2, Query("SELECT * FROM StocksIn WHERE ItemNo = 1").Count)
                Assert.Equal({15L, 120.0}, Query("SELECT StocksOnHand, UnitPrice FROM Item WHERE ItemNo = 1").Single())
            End Sub)
    End Sub
End Class
