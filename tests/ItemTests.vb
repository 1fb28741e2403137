Imports RenraVo

Public Class ItemTests
    Public Sub New()
        NewDatabase()
    End Sub

    ''' <summary>
    ''' Picks an item the way a user does. The search text narrows the grid, then a click on the
    ''' first row's first cell is raised through the grid's protected OnCellClick, reached by
    ''' reflection because it is not public. The name given must therefore put the wanted item first
    ''' in the filtered grid.
    ''' </summary>
    Private Shared Sub Choose(item As frmItem, name As String)
        item.txtSearch.Text = name
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item.dgw, {New DataGridViewCellEventArgs(0, 0)})
    End Sub

    <Fact>
    Public Sub ItemsAddEditSearchAndDelete()
        Run(Sub()
                Dim item = Global.RenraVo.My.MyProject.Forms.frmItem
                item.Show()
                ' Each pass adds one item through the form. The price is typed with a separator,
                ' "20,000", and the edit below shows it stored as the number 20000.
                For Each name In {"Cà phê", "Trà"}
                    item.btnAdd.PerformClick()
                    item.txtDescription.Text = name
                    item.txtMoTaThem.Text = If(name = "Trà", "Loại nhỏ", "Hộp 180ml")
                    item.txtQuantity.Text = "10"
                    item.txtUnitPrice.Text = "20,000"
                    Assert.Equal({"Đã thêm hàng hóa: " & name}, Answering(Sub() item.btnSave.PerformClick()))
                Next
                item.btnAdd.PerformClick()
                ' Saving with an empty name is refused. Cancel then drops this third, unfinished
                ' item, so only two items exist.
                Assert.Equal({"Tên hàng hóa là bắt buộc!!"}, Answering(Sub() item.btnSave.PerformClick()))
                item.btnCancel.PerformClick()
                ' Item codes follow the item number: SP1, then SP2.
                Assert.Equal({"SP1", "SP2"}, Query("SELECT ItemCode FROM Item ORDER BY ItemNo").Select(Function(r) r(0)))
                ' Adding an item with a quantity through the form also writes a stock-in row for
                ' that quantity, one row for each item.
                Assert.Equal(2, Query("SELECT * FROM StocksIn WHERE SLNhapHang = 10").Count)

                Choose(item, "Trà")
                item.btnUpdate.PerformClick()
                item.txtDescription.Text = "Trà xanh"
                item.checkerVAT.Checked = True
                item.txtVATsp.Text = "5%"
                Assert.Equal({"Đã sửa hàng hóa: Trà xanh"}, Answering(Sub() item.btnSave.PerformClick()))
                ' The edit keeps the unit price and the extra description as they were, and "5%"
                ' is stored as 5.
                Assert.Equal({"Trà xanh", 20000.0, 5.0, "Loại nhỏ"}, Query("SELECT IDescription, UnitPrice, VATck, MoTaThem FROM Item WHERE ItemNo = 2").Single())

                ' A sale line on item 1 blocks deleting Cà phê. Trà has no such line, so it can be
                ' deleted.
                Execute(New ModelPos().sqLAddAllPosDetail("100000000", "1", "20000", "1", "0", "", "cái"))
                Choose(item, "Cà")
                Assert.Equal({"Hàng hóa này đã có trong đơn hàng, không thể xóa"}, Answering(Sub() item.btnXoaHh.PerformClick()))
                Choose(item, "Trà")
                ' Deletion asks first. With Yes the item goes, together with its stock-in rows,
                ' leaving one row in the grid.
                Assert.Equal({"Bạn có muốn xóa hàng hóa: Trà xanh không ?", "Đã xóa hàng hóa: Trà xanh"}, Answering(Sub() item.btnXoaHh.PerformClick(), DialogResult.Yes))
                Assert.Empty(Query("SELECT * FROM StocksIn WHERE ItemNo = 2"))
                Assert.Equal(1, item.dgw.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub StockInRaisesOnHandAndPrice()
        ' Item 1 starts with 10 on hand and a matching stock-in row. Item 2, Gạo, starts with none
        ' on hand at a price of 30,000.
        Execute(New ModelItem().AddItem("1", "SP1", "Cà phê", "10", "100", "10", ""))
        Execute(New ModelItem().AddStocksInAdding("1", "10", "100", "10", "0", "0"))
        Execute(New ModelItem().AddItem("2", "SP2", "Gạo", "0", "30000", "0", ""))
        Run(Sub()
                Dim item = Global.RenraVo.My.MyProject.Forms.frmItem
                item.Show()
                Choose(item, "Cà")
                ' A new price is ticked and typed; unticked again, it is dropped.
                Dim receive = Function(quantity As String, price As String, untick As Boolean) As List(Of String)
                                  Dim texts As List(Of String) = Nothing
                                  Answering(Sub() item.btnStockIn.PerformClick(),
                                            screen:=Sub(f)
                                                        Dim stockIn = CType(f, frmItemStockIn)
                                                        stockIn.txtQuantity.Text = quantity
                                                        If price <> "" Then
                                                            stockIn.CheckBoxTiente.Checked = True
                                                            stockIn.txtUnitPrice.Text = price
                                                            stockIn.checkerVAT.Checked = True
                                                            stockIn.txtVATsp.Text = "5%"
                                                            If untick Then stockIn.CheckBoxTiente.Checked = False
                                                        End If
                                                        texts = Answering(Sub() stockIn.btnAdd.PerformClick(), DialogResult.Yes)
                                                        If stockIn.Visible Then stockIn.Close()
                                                    End Sub)
                                  Return texts
                              End Function
                ' A quantity of 0 leaves the stock on hand at 10.
                receive("0", "", False)
                Assert.Equal(10L, Query("SELECT StocksOnHand FROM Item WHERE ItemNo = 1").Single()(0))
                receive("5", "", False)
                Assert.Equal(15L, Query("SELECT StocksOnHand FROM Item WHERE ItemNo = 1").Single()(0))
                ' The newest stock-in row records what was on hand before the receipt (10), the
                ' quantity received (5), and TrangThaiDel as 1.
                Assert.Equal({10L, 5L, 1L}, Query("SELECT ItemQuantity, SLNhapHang, TrangThaiDel FROM StocksIn ORDER BY StocksInNo DESC").First())
                receive("2", "120", False)
                ' 15 + 2 = 17, and the ticked price 120 and VAT 5 replace the item's own price and
                ' VAT.
                Assert.Equal({17L, 120.0, 5.0}, Query("SELECT StocksOnHand, UnitPrice, VATck FROM Item WHERE ItemNo = 1").Single())
                ' Each stock-in starts from the chosen item, not from the last one's price.
                Choose(item, "Gạo")
                ' Gạo is chosen right after Cà phê's price was changed, so neither stock-in may
                ' ask to update the price, even the one where a price was typed and then unticked.
                Assert.DoesNotContain("Bạn có muốn cập nhật lại giá mới không?", receive("3", "", False))
                Assert.DoesNotContain("Bạn có muốn cập nhật lại giá mới không?", receive("4", "48000", True))
                ' Both Gạo rows keep Gạo's own price of 30,000 and VAT of 0. The typed 48,000 is
                ' dropped.
                Assert.Equal({New Object() {3L, 30000.0, 0.0}, New Object() {4L, 30000.0, 0.0}}, Query("SELECT SLNhapHang, CurrentPrice, CurrentVATck FROM StocksIn WHERE ItemNo = 2 ORDER BY StocksInNo"))
                Dim report As New frmReportStocksIn()
                report.Show()
                Assert.Equal(5, report.dgw.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ImportFromExcel()
        Dim app As New Microsoft.Office.Interop.Excel.Application()
        Dim book = app.Workbooks.Add()
        Dim sheet = book.Sheets("Sheet1")
        ' The header row matches the template the import expects. Kẹo has no quantity, so its cell
        ' is left unwritten rather than set to a value.
        Dim rows = {New Object() {"Tên sản phẩm", "Số lượng", "Đơn giá", "Vat (%)"}, New Object() {"Bánh", 5, 10000, 0}, New Object() {"Kẹo", Nothing, 2000, 10}, New Object() {"Sữa", 12, 8000, 5}}
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To 3
                If rows(r)(c) IsNot Nothing Then sheet.Cells(r + 1, c + 1) = rows(r)(c)
            Next
        Next
        ' hang.xlsx is saved with the right header. A1 is then renamed and the same sheet is saved
        ' as khac.xlsx, a file whose header does not match.
        sheet.SaveAs(IO.Path.Combine(Environment.CurrentDirectory, "hang.xlsx"))
        sheet.Cells(1, 1) = "Tên"
        sheet.SaveAs(IO.Path.Combine(Environment.CurrentDirectory, "khac.xlsx"))
        Run(Sub()
                Dim item = Global.RenraVo.My.MyProject.Forms.frmItem
                item.Show()
                ' Picks file through the import button's open dialog, presses Save in the import
                ' screen, and answers its save dialog with template, where an empty name cancels
                ' it. Returns the messages of that Save.
                Dim import = Function(file As String, template As String) As List(Of String)
                                 Dim texts As List(Of String) = Nothing
                                 Answering(Sub() item.btnImportExcel.PerformClick(), file:=IO.Path.Combine(Environment.CurrentDirectory, file),
                                           screen:=Sub(f)
                                                       texts = Answering(Sub() CType(f, frmImportExcel).btnSave.PerformClick(), file:=If(template = "", "", IO.Path.Combine(Environment.CurrentDirectory, template)))
                                                       If f.Visible Then f.Close()
                                                   End Sub)
                                 Return texts
                             End Function
                ' A wrong header is reported, and a correct template is then written to mau.xlsx.
                Assert.Equal({"Mẫu bạn chưa đúng để import CSDL lên database, vui lòng lưu mẫu dưới đây để sử dụng", "Đã tạo mẫu cho  bạn"}, import("khac.xlsx", "mau.xlsx"))
                ' The template's save dialog cancelled: nothing is saved, and no error.
                Assert.Equal({"Mẫu bạn chưa đúng để import CSDL lên database, vui lòng lưu mẫu dưới đây để sử dụng"}, import("khac.xlsx", ""))
                Dim saved = New Microsoft.Office.Interop.Excel.Application().Workbooks.Open("mau.xlsx").ActiveSheet
                ' Cell D1 of the written template carries the same VAT header that the good file
                ' uses.
                Assert.Equal("Vat (%)", saved.Cells(1, 4).Value)
                Assert.Equal({"Thêm hàng hóa thành công"}, import("hang.xlsx", "mau.xlsx"))
                ' The item screen is expected to be usable again once the import ends.
                Assert.True(item.Enabled, "the item screen stays disabled after the import")
                Assert.Equal({"Bánh", "Kẹo", "Sữa"}, Query("SELECT IDescription FROM Item ORDER BY ItemNo").Select(Function(r) r(0)))
                ' Three items are added but only two stock-in rows, matching the two spreadsheet
                ' rows that have a quantity.
                Assert.Equal(2, Query("SELECT * FROM StocksIn").Count)
                Assert.Equal(2, Query("SELECT * FROM ItemGiaBan").Count)
            End Sub)
    End Sub
End Class
