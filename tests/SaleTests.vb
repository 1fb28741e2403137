Imports RenraVo

Public Class SaleTests
    ''' <summary>
    ''' Every sale test starts from the same three items. Cà phê has 10 on hand, 10% VAT and a
    ''' selling price of 50,000. Trà has 5 on hand and Bánh has 6, both with no VAT.
    ''' </summary>
    Public Sub New()
        NewDatabase()
        Dim items As New ModelItem(), prices As New ModelItemGiaBan()
        Execute(items.AddItem("1", "SP1", "Cà phê", "10", "40000", "10", ""))
        Execute(items.AddItem("2", "SP2", "Trà", "5", "20000", "0", ""))
        Execute(prices.AddGiaBan("1", "1", "50000", ""))
        Execute(items.AddItem("3", "SP3", "Bánh", "6", "10000", "0", ""))
    End Sub

    ' Sells what is in the sale screen: payment, then Ghi nhận, then the receipt (print).
    Private Shared Function Checkout(pos As frmPOS, cash As String, print As DialogResult) As List(Of String)
        ' Both steps use the same button, so the order of the two presses matters. Only the
        ' messages of the second press are returned, with the confirmation of the recorded sale
        ' first.
        Answering(Sub() pos.btnPayment.PerformClick(),
                  screen:=Sub(f)
                              Dim payment = CType(f, frmPayment)
                              payment.txtCash.Text = cash
                              Answering(Sub() payment.btnOkThanhtoan.PerformClick())
                          End Sub)
        Return Answering(Sub() pos.btnPayment.PerformClick(), print)
    End Function

    <Fact>
    Public Sub SaleByCodeIsRecordedAndPrinted()
        Run(Sub()
                ' The receipt template is chosen through the saved setting before the sale screen
                ' opens.
                Global.RenraVo.My.MySettings.Default.MauBill = 1
                Dim pos = Global.RenraVo.My.MyProject.Forms.frmPOS
                pos.Show()
                ' A code with an apostrophe must show no message.
                Assert.Empty(Answering(Sub() pos.TextBox1.Text = "SP1'"))
                pos.TextBox1.Text = "SP1"
                Assert.Equal("Cà phê", pos.txtSearch.Text)
                ' The code finds Cà phê and offers its selling price of 50,000, not the 40,000 it
                ' was added with.
                Assert.Equal("50,000", pos.txtItemGiaBan.Text)
                pos.txtQuantity.Text = "2"
                pos.btnAddDonHang.PerformClick()
                Assert.Equal(1, pos.dgw.Rows.Count)
                ' 2 × 50,000 is 100,000, and adding 10% VAT gives 110,000, which is also read out
                ' in words.
                Assert.Equal("110,000", pos.lblTotalCost.Text)
                Assert.Equal("Một trăm mười nghìn", pos.lblDoctienbangchu.Text)
                ' The invoice number is read now, because after the checkout the screen moves on
                ' to a new invoice, as the second sale below shows.
                Dim invoice As String = pos.lblInvoiceNo.Text
                Dim texts As List(Of String) = Nothing
                Assert.True(PrintsOnePdf(Sub() texts = Checkout(pos, "200000", DialogResult.Yes)), "no receipt was printed")
                Assert.Equal("Ghi nhận đơn hàng " & invoice & " thành công! ", texts.First())
                ' With no customer and no staff chosen, both are stored as 0, and the whole cash
                ' of 200,000 is what Payment records.
                Assert.Equal({invoice, 0L, 0L}, Query("SELECT InvoiceNo, CustomerNo, StaffID FROM POS").Single())
                Assert.Equal({2L, 50000.0, "cái"}, Query("SELECT Quantity, ItemPrice, dvt FROM POSDetail").Single())
                Assert.Equal(200000.0, Query("SELECT Thanhtoan FROM Payment").Single()(0))
                ' 10 − 2 leaves 8 on hand, and the cart is emptied for the next sale.
                Assert.Equal(8L, Query("SELECT StocksOnHand FROM Item WHERE ItemNo = 1").Single()(0))
                Assert.Equal(0, pos.dgw.Rows.Count)
                Assert.True(pos.TextBox1.Focused, "the code box has no focus after the receipt")

                ' The next sale, right after a printed one, in bill template 3: above stock is refused.
                Global.RenraVo.My.MySettings.Default.MauBill = 3
                ' The code is typed straight after a printed receipt, so the code box must already
                ' take input.
                pos.TextBox1.Text = "SP2"
                ' Asking for 9 of Trà with 5 on hand is refused with this message, and the
                ' quantity is reset to 0.
                Assert.Equal({"(Trà) Tồn kho chỉ còn số lượng: 5"}, Answering(Sub() pos.txtQuantity.Text = "9"))
                Assert.Equal("0", pos.txtQuantity.Text)
                pos.txtQuantity.Text = "1"
                pos.txtItemGiaBan.Text = "20000"
                pos.btnAddDonHang.PerformClick()
                Dim second As String = pos.lblInvoiceNo.Text
                Assert.NotEqual(invoice, second)
                Assert.True(PrintsOnePdf(Sub() Checkout(pos, "20000", DialogResult.Yes)), "the second receipt was not printed")
                Assert.Equal({second, 0L}, Query("SELECT InvoiceNo, CustomerNo FROM POS WHERE InvoiceNo = '" & second & "'").Single())
                ' Trà's stock drops from 5 to 4.
                Assert.Equal(4L, Query("SELECT StocksOnHand FROM Item WHERE ItemNo = 2").Single()(0))

                ' A sale the database fails to take is not reported as recorded.
                Execute("ALTER TABLE Payment RENAME TO PaymentGone")
                ' With the Payment table renamed, this sale cannot be written in full.
                pos.TextBox1.Text = "SP3"
                pos.txtQuantity.Text = "1"
                pos.txtItemGiaBan.Text = "10000"
                pos.btnAddDonHang.PerformClick()
                Dim third As String = pos.lblInvoiceNo.Text
                ' The database error text is the only message, and No answers anything else the
                ' checkout asks.
                Assert.Equal({"loi 5"}, Checkout(pos, "10000", DialogResult.No))
                ' Nothing of it is kept: no order, no lines, the stock as it was.
                Assert.Empty(Query("SELECT * FROM POS WHERE InvoiceNo = '" & third & "'"))
                Assert.Empty(Query("SELECT * FROM POSDetail WHERE InvoiceNo = '" & third & "'"))
                Assert.Equal(6L, Query("SELECT StocksOnHand FROM Item WHERE ItemNo = 3").Single()(0))
            End Sub)
    End Sub

    ''' <summary>
    ''' Raises the grid's protected OnCellDoubleClick through reflection for the first cell of the
    ''' given row, as a user's double-click would.
    ''' </summary>
    Private Shared Sub DoubleClick(grid As DataGridView, row As Integer)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, row)})
    End Sub

    <Fact>
    Public Sub CustomersUnitsAndSellPrices()
        Run(Sub()
                Dim pos = Global.RenraVo.My.MyProject.Forms.frmPOS
                pos.Show()
                ' A customer added from the sale becomes its customer; one picked from the list too.
                pos.btnAddKhachHang.PerformClick()
                Dim customer = Global.RenraVo.My.MyProject.Forms.frmCustomer
                ' Saving a customer without a name is refused.
                Assert.Equal({"Tên khách hàng là bắt buộc!!"}, Answering(Sub() customer.btnSave.PerformClick()))
                customer.txtCustName.Text = "Chị Lan"
                Assert.Equal({"Đã thêm khách hàng: Chị Lan"}, Answering(Sub() customer.btnSave.PerformClick()))
                ' The new customer gets number 1 and is set on the sale at once.
                Assert.Equal({"1", "Chị Lan"}, {pos.lblCustomerNo.Text, pos.lblCustomerName.Text})
                pos.btnSearchKhachHang.PerformClick()
                Dim list = Global.RenraVo.My.MyProject.Forms.frmLoadCustomer
                ' The upper-case KHÁCH still finds Khách lẻ, so the search ignores case for
                ' Vietnamese letters too. Double-clicking the row makes customer 0 the sale's
                ' customer.
                list.txtSearch.Text = "KHÁCH"
                DoubleClick(list.dgw, 0)
                Assert.Equal({"0", "Khách lẻ"}, {pos.lblCustomerNo.Text, pos.lblCustomerName.Text})

                ' Units of measure (for the item typed in): added, in the sale's list, deleted.
                pos.TextBox1.Text = "SP1"
                Answering(Sub() pos.Button2.PerformClick(),
                          screen:=Sub(f)
                                      Dim units = CType(f, frmPosDvt)
                                      units.txtTendvt.Text = "hộp"
                                      units.btnAdd.PerformClick()
                                      f.Close()
                                  End Sub)
                ' The combo's items are read late-bound through their Text.
                Assert.Contains("hộp", pos.cmbDvt.Items.Cast(Of Object)().Select(Function(i) CStr(i.Text)))
                Answering(Sub() pos.Button2.PerformClick(),
                          screen:=Sub(f)
                                      Dim units = CType(f, frmPosDvt)
                                      ' The current cell in row 0 chooses the unit to delete, and
                                      ' Yes confirms the deletion.
                                      units.dgw.CurrentCell = units.dgw.Rows(0).Cells(1)
                                      Answering(Sub() units.btnDel.PerformClick(), DialogResult.Yes)
                                      f.Close()
                                  End Sub)
                Assert.DoesNotContain("hộp", pos.cmbDvt.Items.Cast(Of Object)().Select(Function(i) CStr(i.Text)))

                ' A selling price added, seen in the history, deleted; another picked into the sale.
                Dim price = Global.RenraVo.My.MyProject.Forms.frmItemGiaBanUpdate
                ' lblIdHang names item 1 before the screen is shown.
                price.lblIdHang.Text = "1"
                price.Show()
                price.txtGiaBan.Text = "25000"
                price.txtSoluong.Text = "1"
                ' The confirmation shows the new price with a thousands separator.
                Assert.Equal({"Đã thêm giá bán: 25,000 Với số lượng: 1"}, Answering(Sub() price.btnSave.PerformClick()))
                Dim seen As Integer
                Answering(Sub() price.btnHistory.PerformClick(),
                          screen:=Sub(f)
                                      Dim history = CType(f, frmItemGiaBanShow)
                                      ' Item 1 now has two prices, the 50,000 from setup and the
                                      ' one just added. Deleting the last history row leaves one
                                      ' price row.
                                      seen = history.dgw.Rows.Count
                                      Answering(Sub() ClickCell(history.dgw, "Del", history.dgw.Rows.Count - 1), DialogResult.Yes)
                                      f.Close()
                                  End Sub)
                Assert.Equal(2, seen)
                Assert.Equal(1L, Query("SELECT COUNT(*) FROM ItemGiaBan").Single()(0))
                ' Double-clicking the first remaining price puts 50,000 into the sale.
                Answering(Sub() pos.btnSearchGiaBan.PerformClick(), screen:=Sub(f) DoubleClick(CType(f, frmItemGiaBanShow).dgw, 0))
                Assert.Equal("50,000", pos.txtItemGiaBan.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PriceTypedWithSeparatorsIsKeptAsANumber()
        Run(Sub()
                Dim price = Global.RenraVo.My.MyProject.Forms.frmItemGiaBanUpdate
                ' Item 2 has no selling price yet.
                price.lblIdHang.Text = "2"
                price.Show()
                price.txtGiaBan.Text = "25000"
                price.txtSoluong.Text = "1"
                ' The box formats the typed 25000 as 25,000, yet the history row holds the plain
                ' number 25000.
                Assert.Equal("25,000", price.txtGiaBan.Text)
                Answering(Sub() price.btnSave.PerformClick())
                Answering(Sub() price.btnHistory.PerformClick(), screen:=Sub(f)
                                                                           Assert.Equal(25000.0, CType(f, frmItemGiaBanShow).dgw.Rows(0).Cells(2).Value)
                                                                           f.Close()
                                                                       End Sub)
                ' Offered in a sale at that price, and found there: no second price row.
                Dim pos = Global.RenraVo.My.MyProject.Forms.frmPOS
                pos.Show()
                pos.TextBox1.Text = "SP2"
                ' SP2 is offered at its new selling price. 2 × 25,000 with no VAT gives 50,000.
                Assert.Equal("25,000", pos.txtItemGiaBan.Text)
                pos.txtQuantity.Text = "2"
                pos.btnAddDonHang.PerformClick()
                Assert.Equal("50,000", pos.lblTotalCost.Text)
                ' Selling at a price the item already has adds no second ItemGiaBan row.
                Assert.Equal(1L, Query("SELECT COUNT(*) FROM ItemGiaBan WHERE ItemNo = 2").Single()(0))
            End Sub)
    End Sub

    <Fact>
    Public Sub PriceListDrawsNamesWithStackedMarks()
        Execute(New ModelItem().AddItem("4", "SP4", "Cà phê sữa", "1", "30000", "0", ""))
        Run(Sub()
                Dim inked As Boolean
                Answering(Sub() Global.RenraVo.My.MyProject.Forms.frmItemGiaBan.ShowDialog(),
                          screen:=Sub(f)
                                      Dim grid = CType(f, frmItemGiaBan).dgw
                                      ' The row is found by its name in column 2.
                                      Dim row As Integer = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(2).Value) = "Cà phê sữa").Index
                                      Dim cell = grid.GetCellDisplayRectangle(2, row, False)
                                      Using image As New Drawing.Bitmap(grid.Width, grid.Height)
                                          grid.DrawToBitmap(image, New Drawing.Rectangle(0, 0, image.Width, image.Height))
                                          ' The grid is drawn to a bitmap and the cell is searched
                                          ' inside a 2-pixel margin, so its borders are skipped.
                                          ' Any pixel with a brightness below 0.3, on a scale of 0
                                          ' to 1, counts as ink.
                                          inked = Enumerable.Range(cell.Left + 2, cell.Width - 4).Any(Function(x) Enumerable.Range(cell.Top + 2, cell.Height - 4).Any(Function(y) image.GetPixel(x, y).GetBrightness() < 0.3))
                                      End Using
                                      f.Close()
                                  End Sub)
                Assert.True(inked, "the name is not drawn")
            End Sub)
    End Sub

    <Fact>
    Public Sub InvoicesSearchedPaidReprintedAndDeleted()
        Dim pos As New ModelPos()
        ' Customer 5 is inserted directly, so invoice 100000001 has a name to search for.
        Execute("INSERT INTO Customer VALUES (5, 'Chị Lan')")
        Execute(pos.AddPOS("100000000", "0", "0", "0"))
        Execute(pos.sqLAddAllPosDetail("100000000", "1", "50000", "2", "0", "", "cái"))
        ' Invoice 100000000 is paid 110,000 and also gets a free Bánh line at 10,000 with a
        ' discount of 100.
        Execute(pos.AddPAYMENT("100000000", "110000"))
        Execute(pos.sqLAddAllPosDetail("100000000", "3", "10000", "1", "100", "", "cái"))
        ' Invoice 100000001 has a 10% order discount and a payment of 0. Its Cà phê line at 30,000
        ' is a bundle, with "bộ" in place of a unit.
        Execute(pos.AddPOS("100000001", "5", "0", "10"))
        Execute(pos.sqLAddAllPosDetail("100000001", "2", "20000", "1", "0", "", "cái"))
        Execute(pos.sqLAddAllPosDetail("100000001", "1", "30000", "1", "0", "bộ", ""))
        Execute(pos.AddPAYMENT("100000001", "0"))
        Run(Sub()
                Global.RenraVo.My.MySettings.Default.MauBill = 2
                Dim invoices = Global.RenraVo.My.MyProject.Forms.frmLoadInvoid
                invoices.Show()
                Assert.Equal(2, invoices.dgw.Rows.Count)
                ' With the monthly filter off, the search covers every date.
                invoices.chkMonthly.Checked = False
                invoices.txtSearch.Text = "Lan"
                invoices.btnSearch.PerformClick()
                Assert.Equal("100000001", invoices.dgw.Rows.Cast(Of DataGridViewRow)().Single().Cells("InvoiceNo").Value)
                invoices.txtSearch.Text = "100000000"
                invoices.btnSearch.PerformClick()
                Assert.Equal("100000000", invoices.dgw.Rows.Cast(Of DataGridViewRow)().Single().Cells("InvoiceNo").Value)
                invoices.txtSearch.Text = ""
                invoices.btnSearch.PerformClick()
                ' A click on the first row's InvoiceNo cell selects 100000001, which the empty
                ' search lists first.
                ClickCell(invoices.dgw, "InvoiceNo", 0)
                Assert.Equal("100000001", invoices.IdDonHang)
                Assert.Equal(2, invoices.dgwDetail.Rows.Count)
                ' (20,000 + 33,000) less the 10% order discount.
                Assert.Equal(47700.0, CDbl(invoices.TongtienDh))
                ' The payment screen opens with 47,700 due. Paying 50,000 updates the stored
                ' payment.
                Answering(Sub() invoices.btnPayment.PerformClick(),
                          screen:=Sub(f)
                                      Dim payment = CType(f, frmPayment)
                                      Assert.Equal("47,700", payment.txtTA.Text)
                                      payment.txtCash.Text = "50000"
                                      Assert.Equal({"Đã cập nhật lại đơn hàng: 100000001"}, Answering(Sub() payment.btnOkThanhtoan.PerformClick()))
                                  End Sub)
                Assert.Equal(50000.0, Query("SELECT Thanhtoan FROM Payment WHERE InvoiceNo = '100000001'").Single()(0))
                Assert.True(PrintsOnePdf(Sub() Answering(Sub() invoices.btnPrint.PerformClick())), "no receipt was reprinted")
                ' Deletion asks first, then removes the invoice from POS, Payment and POSDetail.
                Assert.Equal({"Bạn có muốn xóa đơn hàng: 100000001 không ?", "Đã xóa đơn hàng: 100000001"}, Answering(Sub() invoices.btnDelete.PerformClick(), DialogResult.Yes))
                For Each table In {"POS", "Payment", "POSDetail"}
                    Assert.Empty(Query("SELECT * FROM " & table & " WHERE InvoiceNo = '100000001'"))
                Next
                ' Only 100000000 remains, and it is selected next.
                Assert.Equal(1, invoices.dgw.Rows.Count)
                ' A free line (100% off) on the receipt, in each template.
                ClickCell(invoices.dgw, "InvoiceNo", 0)
                ' The same invoice is reprinted in each of the three templates, and no message may
                ' be shown.
                For Each template In {1, 2, 3}
                    Global.RenraVo.My.MySettings.Default.MauBill = template
                    Assert.True(PrintsOnePdf(Sub() Assert.Empty(Answering(Sub() invoices.btnPrint.PerformClick()))), "no receipt in template " & template)
                    ' 2 x 50,000 at 10% VAT comes to 110,000.00000000001 in doubles; 110,000 paid is paid in full.
                    Dim receipt As Form = If(template = 1, Global.RenraVo.My.MyProject.Forms.frmPrintReceipt, If(template = 2, Global.RenraVo.My.MyProject.Forms.frmPrintReceipt1, Global.RenraVo.My.MyProject.Forms.frmPrintReceipt2))
                    Assert.Equal("Thanh toán đủ", receipt.Controls.Find("lblChange", True).Single().Text)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ThreeLinesWithBundleAndDiscounts()
        Run(Sub()
                Global.RenraVo.My.MySettings.Default.MauBill = 2
                Dim pos = Global.RenraVo.My.MyProject.Forms.frmPOS
                pos.Show()
                ' By code, 2 at 50,000 with 10% VAT.
                pos.TextBox1.Text = "SP1"
                pos.txtQuantity.Text = "2"
                pos.btnAddDonHang.PerformClick()
                ' From the item list, 1 at 20,000 with a 10% line discount, while the main window has one open.
                Dim main = Global.RenraVo.My.MyProject.Forms.frmMain
                main.Show()
                main.btnItemGiaBan.PerformClick()
                Answering(Sub() pos.btnSearch.PerformClick(),
                          screen:=Sub(f)
                                      Dim list = CType(f, frmItemGiaBan)
                                      ' The SP2 row is found by its code in column 1 and then
                                      ' double-clicked.
                                      list.dgw.CurrentCell = list.dgw.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "SP2").Cells(0)
                                      DoubleClick(list.dgw, list.dgw.CurrentRow.Index)
                                  End Sub)
                Assert.Equal("Trà", pos.txtSearch.Text)
                pos.txtQuantity.Text = "1"
                ' 20,000 less the 10% line discount is 18,000, since Trà has no VAT.
                pos.txtItemGiaBan.Text = "20000"
                pos.checkerDiscount.CheckState = CheckState.Checked
                pos.txtGiamGiaSp.Text = "10%"
                pos.btnAddDonHang.PerformClick()
                ' As a bundle ("bộ"), priced as a whole.
                pos.TextBox1.Text = "SP3"
                ' ckGopTinh makes the line a bundle: 3 items at a whole price of 25,000, not
                ' 75,000.
                pos.ckGopTinh.CheckState = CheckState.Checked
                pos.txtQuantity.Text = "3"
                pos.txtItemGiaBan.Text = "25000"
                pos.btnAddDonHang.PerformClick()
                Assert.Equal(3, pos.dgw.Rows.Count)
                ' 110,000 + 18,000 + 25,000
                Assert.Equal("153,000", pos.lblTotalCost.Text)
                ' And 10% off the whole order, for a customer added from the sale.
                Answering(Sub() pos.btnDiscount.PerformClick(), DialogResult.Yes, input:="10")
                Assert.Equal("137,700", pos.lblTotalCost.Text)
                pos.btnAddKhachHang.PerformClick()
                Global.RenraVo.My.MyProject.Forms.frmCustomer.txtCustName.Text = "Chị Lan"
                ' The customer added here becomes number 1 and is stored on the order next to the
                ' 10% discount.
                Answering(Sub() Global.RenraVo.My.MyProject.Forms.frmCustomer.btnSave.PerformClick())
                ' Cash of 150,000 covers the 137,700 due.
                Assert.True(PrintsOnePdf(Sub() Checkout(pos, "150000", DialogResult.Yes)), "no receipt was printed")
                Assert.Equal({10.0, 1L}, Query("SELECT Posgiamgia, CustomerNo FROM POS").Single())
                ' The next sale starts for the walk-in customer, taking codes into its cart.
                Assert.Equal({"0", "Khách vãng lai"}, {pos.lblCustomerNo.Text, pos.lblCustomerName.Text})
                Assert.True(pos.TextBox1.Enabled AndAlso pos.dgw.Enabled, "the next sale cannot take a code")
                ' Only the bundle line stores "bộ" in gopgia.
                Assert.Equal({"", "", "bộ"}, Query("SELECT gopgia FROM POSDetail ORDER BY POSDetailNo").Select(Function(r) r(0)))
                ' The 10% line discount is stored on Trà's line.
                Assert.Equal(10.0, Query("SELECT Discount FROM POSDetail WHERE ItemNo = 2").Single()(0))
                ' The bundle takes 3 off Bánh's stock: 6 − 3 leaves 3.
                Assert.Equal(3L, Query("SELECT StocksOnHand FROM Item WHERE ItemNo = 3").Single()(0))
            End Sub)
    End Sub
End Class
