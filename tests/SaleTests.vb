Imports RenraVo

Public Class SaleTests
    Public Sub New()
        NewDatabase()
        Dim items As New ModelItem(), prices As New ModelItemGiaBan()
        Execute(items.AddItem("1", "SP1", "Cà phê", "10", "40000", "10", ""))
        Execute(items.AddItem("2", "SP2", "Trà", "5", "20000", "0", ""))
        Execute(prices.AddGiaBan("1", "1", "50000", ""))
    End Sub

    ' Sells what is in the sale screen: payment, then Ghi nhận, then the receipt (print).
    Private Shared Function Checkout(pos As frmPOS, cash As String, print As DialogResult) As List(Of String)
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
                Global.RenraVo.My.MySettings.Default.MauBill = 1
                Dim pos = Global.RenraVo.My.MyProject.Forms.frmPOS
                pos.Show()
                pos.TextBox1.Text = "SP1"
                Assert.Equal("Cà phê", pos.txtSearch.Text)
                Assert.Equal("50,000", pos.txtItemGiaBan.Text)
                pos.txtQuantity.Text = "2"
                pos.btnAddDonHang.PerformClick()
                Assert.Equal(1, pos.dgw.Rows.Count)
                Assert.Equal("110,000", pos.lblTotalCost.Text)
                Assert.Equal("Một trăm mười nghìn", pos.lblDoctienbangchu.Text)
                Dim invoice As String = pos.lblInvoiceNo.Text
                Dim texts As List(Of String) = Nothing
                Assert.True(PrintsOnePdf(Sub() texts = Checkout(pos, "200000", DialogResult.Yes)), "no receipt was printed")
                Assert.Equal("Ghi nhận đơn hàng " & invoice & " thành công! ", texts.First())
                Assert.Equal({invoice, 0L, 0L}, Query("SELECT InvoiceNo, CustomerNo, StaffID FROM POS").Single())
                Assert.Equal({2L, 50000.0, "cái"}, Query("SELECT Quantity, ItemPrice, dvt FROM POSDetail").Single())
                Assert.Equal(200000.0, Query("SELECT Thanhtoan FROM Payment").Single()(0))
                Assert.Equal(8L, Query("SELECT StocksOnHand FROM Item WHERE ItemNo = 1").Single()(0))
                Assert.Equal(0, pos.dgw.Rows.Count)
            End Sub)
    End Sub
End Class
