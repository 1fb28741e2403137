Imports RenraVo.ModConVar
Imports USB_Barcode_Scanner
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Management

''' <summary>
''' Point-of-sale form: items come in through the scanner box or lookup dialogs and are added to the
''' dgw grid as priced lines. On payment, the order, its lines, the stock changes and the payment
''' are written together in one database transaction.
''' </summary>
Public Class frmPOS
    Dim itemQuantity As Integer
    Dim productCode, itemDesc As String
    Public itemNo As String
    Dim itemPrice As Double
    ''' <summary>
    ''' Price of the line being added before its per-line discount: quantity times the VAT-inclusive
    ''' unit price, or a single VAT-inclusive unit price when ckGopTinh is checked.
    ''' </summary>
    Dim totalPrice As Double
    ''' <summary>
    ''' Despite its name, holds the line total after the per-line discount is taken off. This is the
    ''' value that goes into grid column 6 and into totalCost.
    ''' </summary>
    Private totalDiscount As Double
    ''' <summary>
    ''' Running sum of grid column 6. btnDiscount shows the order-level discount on lblTotalCost but
    ''' leaves this value unchanged, and dgw_CellClick rebuilds it from the grid after a delete.
    ''' </summary>
    Public totalCost As Double
    ''' <summary>
    ''' Per-line discount as a fraction, e.g. "5%" gives 0.05; AddPOSDetail multiplies it back by
    ''' 100 before saving.
    ''' </summary>
    Private disAmount As Double
    ' The transaction that Ghi nhận saves the order in.
    Private saveTransaction As OleDb.OleDbTransaction
    Public checkPrintHoadon As Boolean
    ''' <summary>
    ''' Set True just before the matching dialog opens (posSearch in btnSearch_Click,
    ''' posSearchGiaBan in btnSearchGiaBan_Click); this form never reads them back.
    ''' </summary>
    Public posSearch As Boolean
    Public posSearchGiaBan As Boolean
    Public isSearchCust As Boolean
    Public isDiscount As Boolean
    ''' <summary>
    ''' Set by btnSearch_Click to the searched item number when the cart already holds all of its
    ''' stock, and to 0 otherwise.
    ''' </summary>
    Public CheckIdItemNo As Integer
    Public isSearchAddCust As Boolean
    Public checkdemSlDgw As Boolean
    ''' <summary>
    ''' When True, btnPayment_Click saves the order instead of opening frmPayment; ClearBtnTinhtien
    ''' and a finished save set it back to False.
    ''' </summary>
    Public checkthemAllDonHang As Boolean
    Private NumDiscount As Double
    ''' <summary>
    ''' VAT percentage read from the VATck column of the current item; AddDgw adds it on top of the
    ''' unit price and stores Vatsp / 100 in the grid.
    ''' </summary>
    Private Vatsp As Double
    Dim ctrolTiente As New Doctiente
    Dim model As New ModelPos
    Dim modelItemGiaBan As New ModelItemGiaBan
    ' Get Getmax idSanPham
    Private Sub GetInvoiceNo()
        Try
            Call ConnDB()
            cmd = New OleDb.OleDbCommand(model.GetInvoiceNo, conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read() Then
                ' The next number is the first column plus one, e.g. 100000123 gives 100000124;
                ' with no row, numbering starts at 100000000.
                lblInvoiceNo.Text = Val(dr(0)) + 1
            Else
                lblInvoiceNo.Text = 100000000
            End If
        Catch ex As Exception
            MsgBox("loi 1")
        Finally
            cmd.Dispose()
            conn.close()
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the item whose number is in lblSearchHangHoa and fills the description, code,
    ''' itemNo and Vatsp. It then puts the item's saved selling price into txtItemGiaBan, or 0 when
    ''' none is found.
    ''' </summary>
    Private Sub GetItemInfo()
        Try
            Call ConnDB()
            cmd = New OleDb.OleDbCommand(model.GetItemInfo(Val(lblSearchHangHoa.Text)), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read() Then
                txtSearch.Text = dr("IDescription")
                lbltemCode.Text = dr("ItemCode")
                itemNo = dr("itemNo")
                ' Show giá bán
                Vatsp = dr("VATck")
                Try
                    ' The price lookup uses the itemNo just read, so it has to run after the first
                    ' reader has given its row.
                    cmd1 = New OleDb.OleDbCommand(modelItemGiaBan.GetItemDescGiaBan(itemNo), conn)
                    dr1 = cmd1.ExecuteReader(CommandBehavior.CloseConnection)

                    If dr1.Read() Then
                        txtItemGiaBan.Text = dr1("GiaBan")
                    Else
                        txtItemGiaBan.Text = 0
                    End If
                Catch ex As Exception
                    MsgBox("loi abc")
                End Try


            End If
        Catch ex As Exception
            MsgBox("loi 2")
        Finally
            cmd.Dispose()
            conn.close()
        End Try
    End Sub
    ''' <summary>
    ''' Same fill as GetItemInfo, but keyed on the code typed or scanned into TextBox1, which is
    ''' bound as a command parameter. A failed price lookup here sets the price to 0 instead of
    ''' showing a message.
    ''' </summary>
    Private Sub GetItemCodeInfo()
        Try
            Call ConnDB()
            sqL = model.GetItemCodeInfo()
            cmd = New OleDb.OleDbCommand(sqL, conn)
            cmd.Parameters.AddWithValue("?", TextBox1.Text)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read() Then
                txtSearch.Text = dr("IDescription")
                lbltemCode.Text = dr("ItemCode")
                itemNo = dr("itemNo")
                Vatsp = dr("VATck")
                Try
                    sqL1 = modelItemGiaBan.GetItemDescGiaBan(itemNo)
                    cmd1 = New OleDb.OleDbCommand(sqL1, conn)
                    dr1 = cmd1.ExecuteReader(CommandBehavior.CloseConnection)

                    If dr1.Read() Then
                        txtItemGiaBan.Text = dr1("GiaBan")
                    Else
                        txtItemGiaBan.Text = 0
                    End If
                Catch ex As Exception
                    txtItemGiaBan.Text = 0
                End Try
            End If
        Catch ex As Exception
            MsgBox("loi 3")
        Finally
            cmd.Dispose()
            conn.close()
        End Try
    End Sub
    Private Sub ClearTxt()
        lblSearchHangHoa.Text = ""
        txtSearch.Text = ""
        ClearTxtCustom()
    End Sub
    ''' <summary>
    ''' Resets the per-line inputs to quantity 0 and discount "0%"; setting txtQuantity.Text raises
    ''' txtQuantity_TextChanged, which runs its stock check with 0.
    ''' </summary>
    Public Sub ClearTxtCustom()
        txtQuantity.Text = 0
        txtQuantity.BackColor = Color.White
        txtGiamGiaSp.Text = "0%"
    End Sub
    ''' <summary>
    ''' Builds one grid line from the current inputs. Example without ckGopTinh: price 10,000, VAT
    ''' 10 and quantity 3 give totalPrice 3 × 11,000 = 33,000. A "5%" discount then gives disAmount
    ''' 0.05 and totalDiscount 95 / 100 × 33,000 = 31,350, which is added to totalCost.
    ''' </summary>
    Private Sub AddDgw()
        ' Số lượng sản phẩm
        itemQuantity = CInt(txtQuantity.Text)
        ' Separators are stripped so the "#,##" text written by txtItemGiaBan_TextChanged parses
        ' back to a plain number, e.g. "12,500" becomes 12500.
        itemPrice = CDbl(txtItemGiaBan.Text.Replace(".", "").Replace(",", ""))
        productCode = lbltemCode.Text
        Dim ckgop As String
        Dim Dvt As String
        'Xử lý mã sản phẩm và tên sản phẩm  
        If ckGopTinh.Checked Then
            If cmbDvt.DataSource Is Nothing Then
                Dvt = ""
                itemDesc = txtSearch.Text + "(" + txtGoptinh.Text + ")"
            Else
                itemDesc = txtSearch.Text + "(" + cmbDvt.Text + ")"
                Dvt = cmbDvt.Text
            End If
            ' With ckGopTinh checked, the quantity is not multiplied in: the line total is one
            ' VAT-inclusive unit price, e.g. 10,000 with VAT 10 gives 11,000.
            totalPrice = itemPrice + (itemPrice * Vatsp / 100)
            ckgop = txtGoptinh.Text
        Else
            Dvt = cmbDvt.Text
            itemDesc = txtSearch.Text + "(" + cmbDvt.Text + ")"
            ckgop = ""
            totalPrice = (itemQuantity * (itemPrice + (itemPrice * Vatsp / 100)))
        End If
        ' Both values come from the same text with every "%" removed, so "5%" and "5" read the
        ' same.
        disAmount = CDbl(txtGiamGiaSp.Text.Replace("%", "")) / 100 ' phần trăm giảm giá
        totalDiscount = (100 - Double.Parse(txtGiamGiaSp.Text.Replace("%", ""))) / 100 * totalPrice

        'Check xem đơn hàng đã tồn tại chưa, nếu có đơn hàng rồi
        Dim foundRows = dgw.Rows.Cast(Of DataGridViewRow)().Where(Function(T) Not T.IsNewRow And T.Cells("ItemCode").Value.ToString() = productCode And T.Cells("Quantity").Value.ToString() = itemQuantity And T.Cells("UnitPrice").Value.ToString() = itemPrice).FirstOrDefault()
        'Check xem đơn hàng đã tồn tại chưa, nếu có đơn hàng rồi
        Dim foundRows1 = dgw.Rows.Cast(Of DataGridViewRow)().Where(Function(T1) Not T1.IsNewRow And T1.Cells("ItemCode").Value.ToString() = productCode).FirstOrDefault()
        ' An identical line (same code, quantity and unit price) is refused. A line with the same
        ' code but a different quantity or price only gets a warning and is still added, and
        ' checktrungIdBack then highlights it.
        If foundRows IsNot Nothing Then
            MsgBox("Bạn đã tính mặt hàng: '" & itemDesc & "' - SL: " & itemQuantity & " - Giá bán: " & Format(itemPrice, "#,##") & " rồi! vui lòng xóa rồi thêm lại !!!", vbCritical, "Thông báo")
        Else
            'Nếu không có thì check xem có tồn tại mã sản phẩm chưa, thì thông báo là đã thêm lại
            If foundRows1 IsNot Nothing Then
                MsgBox("Lưu ý, bạn đã tính mặt hàng: '" & itemDesc & "' rồi !!!", MsgBoxStyle.Information, "Thông báo")
            End If
            ' Thêm mới mà chưa tồn tại sẽ add luôn
            dgw.Rows.Add(productCode, itemDesc, itemQuantity, itemPrice, disAmount, Vatsp / 100, totalDiscount, Template.inImgDel, itemNo, ckgop, Dvt)
            totalCost += totalDiscount
            lblTotalCost.Text = Format(totalCost, "#,##")
        End If

        'Xử lý key OK check nếu trùng thì hiện ra màu đỏ
        checktrungIdBack()
    End Sub
    ''' <summary>
    ''' Paints a row light pink when a compared row has the same code in column 0, and white
    ''' otherwise. Once a match is found the inner loop stops, so the pink is not overwritten by a
    ''' later mismatch.
    ''' </summary>
    Private Sub checktrungIdBack()
        For i = 0 To dgw.Rows.Count - 1
            Dim IDSearch As String
            IDSearch = dgw.Rows(i).Cells(0).Value.ToString
            For j As Integer = 0 To (dgw.Rows.Count - 1) - 1
                Dim PosTrung As String
                PosTrung = dgw.Rows(j).Cells(0).Value.ToString
                If i <> j Then
                    If IDSearch = PosTrung Then
                        dgw.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                        Exit For
                    Else
                        dgw.Rows(i).DefaultCellStyle.BackColor = Color.White
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Writes one detail row per grid line under the invoice in lblInvoiceNo. It uses
    ''' saveTransaction on the shared conn, so it belongs inside the transaction opened in
    ''' btnPayment_Click.
    ''' </summary>
    Private Sub AddPOSDetail()
        For Each dr As DataGridViewRow In dgw.Rows
            ' GiamGia holds the fraction set in AddDgw, so × 100 turns 0.05 back into 5.
            sqL1 = model.sqLAddAllPosDetail(lblInvoiceNo.Text, dr.Cells("GetItemNo").Value, dr.Cells("UnitPrice").Value, dr.Cells("Quantity").Value, dr.Cells("GiamGia").Value * 100, dr.Cells("ckGop").Value, dr.Cells("dvt").Value)
            cmd1 = New OleDb.OleDbCommand(sqL1, conn)
            cmd1.Transaction = saveTransaction
            cmd1.ExecuteNonQuery()
        Next
    End Sub
    ''' <summary>
    ''' Runs one stock update per grid line with its quantity and item number, under the same
    ''' transaction as the order, so a failure here rolls back the order rows as well.
    ''' </summary>
    Private Sub UpdateStocksOnHandList()
        For Each drres As DataGridViewRow In dgw.Rows
            sqL2 = model.sqLUpdatePostStocksOnHand(drres.Cells("Quantity").Value, drres.Cells("GetItemNo").Value)
            cmd2 = New OleDb.OleDbCommand(sqL2, conn)
            cmd2.Transaction = saveTransaction
            cmd2.ExecuteNonQuery()
        Next
    End Sub
    'Tạo mới giao dịch

    Public Sub NewTransaction()
        lblXNTT.Visible = False
        dgw.Rows.Clear()
        lblTotalCost.Text = "0.00"
        lblDiscount.Text = 0
        lblCustomerNo.Text = 0
        lblCustomerName.Text = "Khách vãng lai"
        totalCost = 0
        EnableInput()
        GetInvoiceNo()
        lblDoctienbangchu.Text = "(Số tiền bằng chữ)"
        btnDiscount.Enabled = False
        btnDiscount.BackgroundImage = Template.iconImgDiscountCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        btnNewTransacation.Enabled = False
        btnNewTransacation.BackgroundImage = Template.inImgRefreshCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        btnPayment.Enabled = False
        btnPayment.BackgroundImage = Template.iconImgCalculatorCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        TextBox1.Focus()
        txtQuantity.Enabled = True
        txtQuantity.BackColor = Color.White
        btnSearch.Enabled = True
        Template.EnabledButtonnFolder(btnSearch)
        dgw.Enabled = True
    End Sub
    ''' <summary>
    ''' Inserts the order header with the invoice number, the customer number (Val gives 0 for the
    ''' walk-in default), the employee number shown on frmMain and the order discount text.
    ''' btnPayment_Click runs it first, on saveTransaction.
    ''' </summary>
    Public Sub AddPOS()
        Dim txtDiscount As Double
        ' An empty or "0" discount gives 0; otherwise a percentage such as 10 becomes 0.1.
        If lblDiscount.Text.Equals("") Or lblDiscount.Text.Equals("0") Then
            txtDiscount = 0
        Else
            txtDiscount = CDbl(lblDiscount.Text) / 100
        End If

        sqL = model.AddPOS(lblInvoiceNo.Text, Val(lblCustomerNo.Text), frmMain.lblEmployeeNo.Text, lblDiscount.Text)
        cmd = New OleDb.OleDbCommand(sqL, conn)
        cmd.Transaction = saveTransaction
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Refreshes lblTime on each tick; addDonhangTuychon combines lblTime with lbldate as the
    ''' timestamp of a saved price.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lblTime.Text = Format(Date.Now, "Long Time")
    End Sub
    ''' <summary>
    ''' Records the amount in lblCast as paid for this invoice, with separators stripped first, e.g.
    ''' "250.000" becomes 250000.
    ''' </summary>
    Private Sub AddPayment()
        Dim totalPaid As Double = CDbl(lblCast.Text.Replace(".", "").Replace(",", ""))
        sqL3 = model.AddPAYMENT(lblInvoiceNo.Text, totalPaid)
        cmd3 = New OleDb.OleDbCommand(sqL3, conn)
        cmd3.Transaction = saveTransaction
        cmd3.ExecuteNonQuery()
    End Sub
    Private Sub designcheckbox()
        txtSearch.Size = New Size(213, 29)
        btnAddDonHang.Location = New Point(578, 24)
    End Sub
    ''' <summary>
    ''' Sets up the layout, unit list and scanner, shows the employee's full name and takes the next
    ''' invoice number. Line inputs stay off until an item is chosen, and a failed name lookup is
    ''' ignored.
    ''' </summary>
    Private Sub frmPOS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        designcheckbox()
        LoadcmbDonvitinh()
        ClearBtnTinhtien()
        ' The scanner is tied to TextBox1, and barcodeScanner_BarcodeScanned writes each scan
        ' there, which starts the item lookup.
        barcodeScanner = New BarcodeScanner(TextBox1)
        TextBox1.Select()
        Button3.BackgroundImage = Template.IconImgSearch.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Template.EnabledButtonnFolder(btnSearch)
        Template.EnabledButtonnFolder(btnSearchGiaBan)
        Template.EnabledButtonnFolder(btnSearchKhachHang)
        lbldate.Text = Date.Today.ToString("dd/MM/yyyy")
        Try
            Call ConnDB()
            cmd = New OleDb.OleDbCommand(model.GetFullName(Convert.ToInt32(frmMain.lblEmployeeNo.Text)), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read() Then
                lblIdNameUser.Text = dr("Fullname")
            Else
                lblIdNameUser.Text = "Loading ..."
            End If
        Catch ex As Exception
        Finally
            conn.close()
        End Try
        GetInvoiceNo()
        DisableInput()
        TextBox1.Focus()
        Dinhnghiaso()
        If dgw.RowCount > 0 Then
            EnableButtonPost()
        Else
            DisableButtonPost()
        End If
    End Sub
    'Disable Button Post
    Private Sub DisableButtonPost()
        btnDiscount.Enabled = False
        btnDiscount.BackgroundImage = Template.iconImgDiscountCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        btnNewTransacation.Enabled = False
        btnNewTransacation.BackgroundImage = Template.inImgRefreshCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        btnPayment.Enabled = False
        btnPayment.BackgroundImage = Template.iconImgCalculatorCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
    End Sub
    'Enable Button post
    Private Sub EnableButtonPost()
        btnNewTransacation.Enabled = True
        btnNewTransacation.BackgroundImage = Template.inImgRefresh.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

        btnDiscount.Enabled = True
        btnDiscount.BackgroundImage = Template.iconImgDiscount.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

        btnPayment.Enabled = True
        btnPayment.BackgroundImage = Template.iconImgCalculator.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' Locks the line inputs so nothing can be added until an item is loaded; EnableInput reverses
    ''' this, and both swap the button images to match.
    ''' </summary>
    Private Sub DisableInput()
        btnSearchGiaBan.Enabled = False
        Template.DisabledButtonFolder(btnSearchGiaBan)
        txtQuantity.Enabled = False
        txtItemGiaBan.Enabled = False
        checkerDiscount.Visible = False
        ckGopTinh.Visible = False
        btnAddDonHang.Enabled = False
        btnAddDonHang.BackgroundImage = Template.IconImgAddCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        cmbDvt.Enabled = False
        Button2.Enabled = False
    End Sub
    Private Sub EnableInput()
        TextBox1.Enabled = True
        Button2.Enabled = True
        cmbDvt.Enabled = True
        btnSearchGiaBan.Enabled = True
        Template.EnabledButtonnFolder(btnSearchGiaBan)
        txtQuantity.Enabled = True
        txtItemGiaBan.Enabled = True
        checkerDiscount.Visible = True
        ckGopTinh.Visible = True
        btnAddDonHang.Enabled = True
        btnAddDonHang.BackgroundImage = Template.IconImgAdd.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Closes the cart for an order-level discount: the grid and inputs are locked, and the input
    ''' box is asked again until a number is given. An empty answer, which Cancel also returns,
    ''' unlocks everything and leaves the discount as it was.
    ''' </summary>
    Private Sub btnDiscount_Click(sender As Object, e As EventArgs) Handles btnDiscount.Click
        If dgw.RowCount > 0 Then
            Select Case MsgBox("Bạn đồng ý chốt đơn hàng: " & lblInvoiceNo.Text & " chưa ?", MsgBoxStyle.YesNo, "Thông báo")
                Case vbYes
                    ' Vô hiệu hóa hết input
                    dgw.Enabled = False
                    DisableInput()
                    txtQuantity.Focus()
                    TextBox1.Enabled = False
                    txtQuantity.Text = 0
                    txtItemGiaBan.Text = 0
                    txtGiamGiaSp.Text = "0%"
                    Dim tam As String
                    Dim resultPram As Boolean
                    isDiscount = True
                    While resultPram = False
                        tam = InputBox("Nhập số phần trăm miễn giảm", "Phần trăm")
                        If tam <> "" Then
                            If IsNumeric(tam) = True Then
                                lblDiscount.Text = Val(tam)
                                If lblDiscount.Text = "0" Then
                                    NumDiscount = 0
                                Else
                                    NumDiscount = CDbl(lblDiscount.Text)
                                End If
                                ' Only the displayed total is discounted and totalCost keeps the
                                ' full sum, e.g. totalCost 200,000 with 10 shows 180,000.
                                lblTotalCost.Text = Format(totalCost * (100 - NumDiscount) / 100, "#,##")
                                ' Vô hiệu hóa nút discount
                                btnDiscount.Enabled = False
                                btnDiscount.BackgroundImage = Template.iconImgDiscountCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
                                resultPram = True
                            Else
                                MsgBox("Bạn nhập không đúng, vui lòng nhập lại!", MsgBoxStyle.Critical, "Thông báo!")
                                resultPram = False
                            End If
                            txtQuantity.Focus()
                        Else
                            dgw.Enabled = True
                            EnableInput()
                            GoTo stop1
                        End If
                    End While
                Case vbNo
            End Select
' Target of the GoTo, reached when the discount prompt is left empty.
stop1:
        Else
            MsgBox("Chưa có hàng hóa nào trong đơn hàng!", MsgBoxStyle.Critical, "Thông báo!")
            TextBox1.Focus()
        End If
    End Sub
    'New Transaction
    Private Sub btnNewTransacation_Click(sender As Object, e As EventArgs) Handles btnNewTransacation.Click
        ' Yes discards the whole cart and resets the cash amount; nothing is written to the
        ' database.
        Select Case MsgBox("Bạn chắc chắn muốn xóa tất cả đơn hàng: " & lblInvoiceNo.Text & " không ?", MsgBoxStyle.YesNo, "Xóa All")
            Case vbYes
                NewTransaction()
                ClearBtnTinhtien()
            Case vbNo
        End Select
    End Sub
    ''' <summary>
    ''' Works in two stages: with items in the cart, the first click opens frmPayment. Once
    ''' checkthemAllDonHang is True, the next click saves the header, lines, stock and payment in
    ''' one transaction and then offers printing.
    ''' </summary>
    Private Sub btnPayment_Click(sender As Object, e As EventArgs) Handles btnPayment.Click
        If checkthemAllDonHang = True Then

            Try
                Call ConnDB()
                ' The order, its lines, the stock and the payment are kept together or not at all.
                saveTransaction = conn.BeginTransaction()
                AddPOS()
                AddPOSDetail()
                UpdateStocksOnHandList()
                AddPayment()
                saveTransaction.Commit()
            Catch ex As Exception
                ' On any failure none of the order is kept, and Exit Sub skips the success message
                ' and printing; Finally still runs.
                If saveTransaction IsNot Nothing Then saveTransaction.Rollback()
                MsgBox("loi 5")
                Exit Sub
            Finally
                ' Cleared so the finished transaction is not reused by the next save.
                saveTransaction = Nothing
                cmd.Dispose()
                conn.close()
            End Try

            MsgBox("Ghi nhận đơn hàng " & lblInvoiceNo.Text & " thành công! ", MsgBoxStyle.Information, "Thông báo")
            Select Case MsgBox("Bạn có muốn In Đơn hàng:  " & lblInvoiceNo.Text & "  này không ?", MsgBoxStyle.YesNo, "Print")
                Case vbYes
                    ' My.Settings.MauBill picks one of three receipt forms; any other value only
                    ' shows a message.
                    If My.Settings.MauBill = 1 Then
                        frmPrintReceipt.checkPrintForm = 1
                        frmPrintReceipt.ShowDialog()
                    ElseIf My.Settings.MauBill = 2 Then
                        frmPrintReceipt1.checkPrintForm = 1
                        frmPrintReceipt1.ShowDialog()
                    ElseIf My.Settings.MauBill = 3 Then
                        frmPrintReceipt2.checkPrintForm = 1
                        frmPrintReceipt2.ShowDialog()
                    Else
                        MsgBox("Vui lòng chọn mẫu máy in Bill")
                    End If
                ' Declining to print starts the next order at once; Exit Sub skips the resets
                ' below, whose work NewTransaction and ClearBtnTinhtien already cover.
                Case vbNo
                    NewTransaction()
                    ClearBtnTinhtien()
                    Exit Sub
            End Select
            ' Sets the flag back so the next click opens frmPayment again.
            checkthemAllDonHang = False

            btnPayment.Enabled = False
            btnPayment.BackgroundImage = Template.iconImgCalculatorCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
            TextBox1.Focus()
        Else
            If dgw.RowCount > 0 Then
                frmPayment.ShowDialog()
            Else
                MsgBox("Chưa có hàng hóa nào trong đơn hàng!", MsgBoxStyle.Critical, "Thông báo!")
                TextBox1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks the customer search as started from this form, then opens frmLoadCustomer without
    ''' blocking; btnAddKhachHang_Click does the same for frmCustomer.
    ''' </summary>
    Private Sub btnSearchKhachHang_Click(sender As Object, e As EventArgs) Handles btnSearchKhachHang.Click
        isSearchCust = True
        frmLoadCustomer.Show()
    End Sub

    ''' <summary>
    ''' Resets the paid amount to 0 and the save flag, so any later change to the cart needs
    ''' frmPayment again before it can be saved.
    ''' </summary>
    Private Sub ClearBtnTinhtien()
        lblCast.Text = 0
        checkthemAllDonHang = False
        TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Shared by the add button and the Enter key in each line input. It checks that quantity and
    ''' price are non-zero, adds the line, remembers the price used and resets the inputs.
    ''' </summary>
    Private Sub addDonhangTuychon()
        ' When both are zero, one combined message is shown rather than two.
        If CDbl(txtQuantity.Text) = 0 And CDbl(txtItemGiaBan.Text) = 0 Then
            MsgBox("Bạn chưa nhập số lượng và đơn giá hàng", MsgBoxStyle.Critical, "Thông báo!")
            Exit Sub
        End If
        If CDbl(txtQuantity.Text) = 0 Then
            MsgBox("Số lượng phải lớn hơn 0", MsgBoxStyle.Critical, "Thông báo!")
            Exit Sub
        End If
        If CDbl(txtItemGiaBan.Text) = 0 Then
            MsgBox("Đơn giá phải lớn hơn 0", MsgBoxStyle.Critical, "Thông báo!")
            Exit Sub
        End If
        AddDgw()
        ' Add tự động lưu giá bán gợi ý
        Try
            ' Errors while saving the price are ignored, and the grid line added above stays.
            Call ConnDB()
            sqL = ""
            ' Counts saved prices for this item at this price. A price is saved only when the
            ' query gives no row or a soItemNo below 1, so an item–price pair already on record is
            ' not saved again.
            cmd = New OleDb.OleDbCommand(modelItemGiaBan.GetItemCOUNTGiaBan(Val(itemNo), txtItemGiaBan.Text.Replace(".", "").Replace(",", "")), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If Not dr.Read() Then
                ' Thêm mới
                sqL = modelItemGiaBan.AddGiaBan(Val(itemNo), txtQuantity.Text, txtItemGiaBan.Text.Replace(".", "").Replace(",", ""), lbldate.Text & " - " & lblTime.Text)
            Else
                If dr("soItemNo") < 1 Then
                    sqL = modelItemGiaBan.AddGiaBan(Val(itemNo), txtQuantity.Text, txtItemGiaBan.Text.Replace(".", "").Replace(",", ""), lbldate.Text & " - " & lblTime.Text)
                End If
            End If
            If sqL <> "" Then
                cmd1 = New OleDb.OleDbCommand(sqL, conn)
                cmd1.ExecuteNonQuery()
            End If
        Catch ex As Exception
        Finally
            cmd.Dispose()
            conn.close()
        End Try

        ckGopTinh.Checked = False
        checkerDiscount.Checked = False

        ' Resets lblCast and the save flag, so adding a line after frmPayment means payment must
        ' be entered again.
        ClearBtnTinhtien()
        ClearTxtCustom()
        btnDiscount.Enabled = True
        btnDiscount.BackgroundImage = Template.iconImgDiscount.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        If dgw.RowCount > 0 Then
            EnableButtonPost()
        Else
            DisableButtonPost()
        End If
    End Sub
    'Add Đơn hàng click 
    Private Sub btnAddDonHang_Click(sender As Object, e As EventArgs) Handles btnAddDonHang.Click
        addDonhangTuychon()
    End Sub

    ''' <summary>
    ''' A new item number in lblSearchHangHoa loads that item and, if a description came back,
    ''' enables the line inputs.
    ''' </summary>
    Private Sub lblSearchHangHoa_TextChanged(sender As Object, e As EventArgs) Handles lblSearchHangHoa.TextChanged
        Call GetItemInfo()
        If txtSearch.Text <> "" Then
            Call EnableInput()
        End If
    End Sub

    Private Sub btnAddKhachHang_Click(sender As Object, e As EventArgs) Handles btnAddKhachHang.Click
        isSearchAddCust = True
        frmCustomer.Show()
    End Sub
    Private Sub Dinhnghiaso()
        txtGiamGiaSp.Text = "0%"
        txtQuantity.Text = 0
        txtItemGiaBan.Text = 0
    End Sub
    Private Sub dgw_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgw.CellClick
        ' Acts only on clicks on a data row in the Del column; header clicks give RowIndex −1.
        If e.RowIndex >= 0 AndAlso dgw.Columns(e.ColumnIndex).Name.ToString = "Del" Then
            Select Case MsgBox("Bạn chắc chắn muốn xóa hàng hóa: " & dgw.Rows(e.RowIndex).Cells(1).Value & " không ?", MsgBoxStyle.YesNo, "Delete")
                Case vbYes
                    Dim index As Integer
                    index = dgw.CurrentCell.RowIndex
                    dgw.Rows.RemoveAt(index)
                    Dim sumtotal As Double
                    sumtotal = 0
                    If dgw.RowCount > 0 Then
                        EnableButtonPost()
                        For i As Integer = 0 To dgw.RowCount - 1
                            ' The total is rebuilt from column 6, each line's discounted total,
                            ' e.g. lines of 31,350 and 11,000 give 42,350.
                            sumtotal += Convert.ToDouble(dgw.Rows(i).Cells(6).Value)
                        Next
                        lblTotalCost.Text = Format(sumtotal, "#,##")
                        totalCost = sumtotal
                    Else
                        lblTotalCost.Text = "0.00"
                        totalCost = 0
                        'Nếu không có giá trị nào
                        DisableButtonPost()
                    End If
                Case vbNo
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Writes the total in words through Doctiente.TienBangChu, using the digits only. "0.00", set
    ''' when the cart is emptied, shows the placeholder instead.
    ''' </summary>
    Private Sub lblTotalCost_TextChanged(sender As Object, e As EventArgs) Handles lblTotalCost.TextChanged
        If lblTotalCost.Text.Equals("0.00") = False Then
            lblDoctienbangchu.Text = Doctiente.TienBangChu(lblTotalCost.Text.Replace(".", "").Replace(",", ""))
        Else
            lblDoctienbangchu.Text = "(Số tiền bằng chữ)"
        End If
    End Sub
    ''' <summary>
    ''' Draws a white border around the panel; the other Panel Paint handlers do the same for their
    ''' own panels.
    ''' </summary>
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint
        Windows.Forms.ControlPaint.DrawBorder(e.Graphics, Me.Panel1.ClientRectangle, Color.White, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint
        Windows.Forms.ControlPaint.DrawBorder(e.Graphics, Me.Panel3.ClientRectangle, Color.White, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs) Handles Panel4.Paint
        Windows.Forms.ControlPaint.DrawBorder(e.Graphics, Me.Panel4.ClientRectangle, Color.White, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs) Handles Panel5.Paint
        Windows.Forms.ControlPaint.DrawBorder(e.Graphics, Me.Panel5.ClientRectangle, Color.White, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel6_Paint(sender As Object, e As PaintEventArgs) Handles Panel6.Paint
        Windows.Forms.ControlPaint.DrawBorder(e.Graphics, Me.Panel6.ClientRectangle, Color.White, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel7_Paint(sender As Object, e As PaintEventArgs) Handles Panel7.Paint
        Windows.Forms.ControlPaint.DrawBorder(e.Graphics, Me.Panel7.ClientRectangle, Color.White, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel8_Paint(sender As Object, e As PaintEventArgs) Handles Panel8.Paint
        Windows.Forms.ControlPaint.DrawBorder(e.Graphics, Me.Panel8.ClientRectangle, Color.White, ButtonBorderStyle.Solid)
    End Sub
    Private WithEvents barcodeScanner As BarcodeScanner
    ''' <summary>
    ''' Puts the scanned code into TextBox1, whose TextChanged then runs GetItemCodeInfo.
    ''' </summary>
    Private Sub barcodeScanner_BarcodeScanned(ByVal sender As Object, ByVal e As BarcodeScannerEventArgs) Handles barcodeScanner.BarcodeScanned
        'Set the qrcode to the Textbox
        Me.TextBox1.Text = e.Barcode
    End Sub

    ''' <summary>
    ''' Every text change runs a code lookup, and the inputs are enabled when a description is
    ''' found.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

        Call GetItemCodeInfo()
        If txtSearch.Text <> "" Then
            Call EnableInput()
        End If
    End Sub

    ''' <summary>
    ''' Sends focus back to TextBox1 so the next scan or typed code lands there; the other
    ''' PreviewKeyDown handlers do the same.
    ''' </summary>
    Private Sub btnAddDonHang_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles btnAddDonHang.PreviewKeyDown
        TextBox1.Focus()
    End Sub

    Private Sub btnAddKhachHang_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles btnAddKhachHang.PreviewKeyDown
        TextBox1.Focus()
    End Sub

    Private Sub btnSearchKhachHang_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles btnSearchKhachHang.PreviewKeyDown
        TextBox1.Focus()
    End Sub

    Private Sub btnDiscount_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles btnDiscount.PreviewKeyDown
        TextBox1.Focus()
    End Sub

    Private Sub btnNewTransacation_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles btnNewTransacation.PreviewKeyDown
        TextBox1.Focus()
    End Sub

    Private Sub btnPayment_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles btnPayment.PreviewKeyDown
        TextBox1.Focus()
    End Sub

    Private Sub Button3_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles Button3.PreviewKeyDown
        TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Disposing the default instance first makes VB create a fresh frmLoadInvoid for the dialog;
    ''' Button2_Click does the same with frmPosDvt.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        frmLoadInvoid.Dispose()
        frmLoadInvoid.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sums the quantity of the searched item already in the cart (column 8 item number, column 2
    ''' quantity) and compares it with stock, then opens frmItemGiaBan. Example: stock 5 with lines
    ''' of 2 and 3 sets CheckIdItemNo to the item number; stock 8 sets it to 0.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click


        Dim countitem As Integer = 0
        ' Nếu mà lần đầu tìm kiếm sl tồn = 0 thì giữ nguyên
        If dgw.RowCount > 0 Then
            Dim i As Integer
            For i = 0 To dgw.RowCount - 1
                If dgw.Rows(i).Cells(8).Value = lblSearchHangHoa.Text Then
                    countitem = countitem + Integer.Parse(dgw.Rows(i).Cells(2).Value)
                End If
            Next
        End If
        Try
            Call ConnDB()
            cmd = New OleDb.OleDbCommand(model.GetQuantity(Val(lblSearchHangHoa.Text)), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read() Then

                If countitem = dr(0) Then
                    ' Giữ nguyên
                    CheckIdItemNo = lblSearchHangHoa.Text
                Else
                    ' Nếu mà đây là lần đâu tìm kiếm thì cho phép tìm kiếm
                    CheckIdItemNo = 0
                End If

            End If
        Catch ex As Exception
            MsgBox("loi 6")
        Finally
            cmd.Dispose()
            conn.close()
        End Try
        posSearch = True
        frmItemGiaBan.ShowDialog()
    End Sub
    'Giá Bán Click
    Private Sub btnSearchGiaBan_Click(sender As Object, e As EventArgs) Handles btnSearchGiaBan.Click
        posSearchGiaBan = True
        frmItemGiaBanShow.ShowDialog()
    End Sub

    ''' <summary>
    ''' When checked, a free-text unit box starting at "bộ" replaces the unit list, which is
    ''' emptied. When unchecked, the box is hidden and the list is reloaded; AddDgw reads the unit
    ''' from whichever applies.
    ''' </summary>
    Private Sub ckGopTinh_CheckStateChanged(sender As Object, e As EventArgs) Handles ckGopTinh.CheckStateChanged
        If ckGopTinh.Checked Then
            txtGoptinh.Visible = True
            txtSearch.Size = New Size(153, 29)
            txtGoptinh.Text = "bộ"
            cmbDvt.Text = Nothing
            cmbDvt.Items.Clear()
            Button2.Visible = False
        Else
            txtGoptinh.Text = ""
            txtGoptinh.Visible = False
            txtSearch.Size = New Size(213, 29)
            ' Get Combo bo nhớ đơn vị tính
            LoadcmbDonvitinh()
            Button2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Returns the tendvt of the first unit row, or "cái" when there is no row or the query fails.
    ''' </summary>
    Private Function getcmbDonvitinh()
        Dim tendvt As String = "cái"


        Try
            Call ConnDB()
            cmd5 = New OleDb.OleDbCommand(model.loadDovitinh(), conn)
            dr5 = cmd5.ExecuteReader(CommandBehavior.CloseConnection)
            If dr5.Read() Then
                tendvt = dr5("tendvt")
            Else
                tendvt = "cái"
            End If
            dr5.Close()
        Catch ex As Exception

        End Try


        Return tendvt

    End Function

    ''' <summary>
    ''' Fills cmbDvt with one entry per unit row, shown by tendvt and valued by sttdvt, and sets its
    ''' text to the first unit as the default. Failures are ignored.
    ''' </summary>
    Public Sub LoadcmbDonvitinh()

        Try
            Call ConnDB()
            cmd4 = New OleDb.OleDbCommand(model.loadDovitinh(), conn)
            dr4 = cmd4.ExecuteReader(CommandBehavior.CloseConnection)
            cmbDvt.Items.Clear()
            cmbDvt.Text = getcmbDonvitinh()
            cmbDvt.DisplayMember = "Text"
            cmbDvt.ValueMember = "Value"
            Do While dr4.Read()
                cmbDvt.Items.Add(New With {.Text = dr4("tendvt"), .Value = dr4("sttdvt")})
            Loop
            dr4.Close()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Shows the per-line discount box and shifts the add button right to make room. Unchecking
    ''' resets the discount to "0%", so a hidden value is not applied.
    ''' </summary>
    Private Sub checkerDiscount_CheckStateChanged(sender As Object, e As EventArgs) Handles checkerDiscount.CheckStateChanged
        If checkerDiscount.Checked Then
            txtGiamGiaSp.Visible = True
            Label8.Visible = True
            btnAddDonHang.Location = New Point(657, 24)
        Else
            txtGiamGiaSp.Text = "0%"
            txtGiamGiaSp.Visible = False
            Label8.Visible = False
            btnAddDonHang.Location = New Point(578, 24)
        End If
    End Sub

    ''' <summary>
    ''' An empty grouped unit falls back to "bộ" when focus leaves the box.
    ''' </summary>
    Private Sub txtGoptinh_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtGoptinh.Validating
        If txtGoptinh.Text.Trim() = "" Then
            txtGoptinh.Text = "bộ"
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        frmPosDvt.Dispose()
        frmPosDvt.ShowDialog()
    End Sub

    ''' <summary>
    ''' Blocks typing, so the unit can only be picked from the list.
    ''' </summary>
    Private Sub cmbDvt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbDvt.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Key filtering is left to ctrolTiente.pNumDecOnly.
    ''' </summary>
    Private Sub txtQuantity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantity.KeyPress
        ctrolTiente.pNumDecOnly(e)
    End Sub

    'Event OnChange
    Private Sub txtQuantity_TextChanged(sender As Object, e As EventArgs) Handles txtQuantity.TextChanged
        ' An empty box becomes 0, which raises this handler again and runs the check below with 0.
        If txtQuantity.Text = "" Then
            txtQuantity.Text = 0
            Exit Sub
        End If
        ' Baạn giỏ hàng
        Dim countitem As Integer = 0
        ' Nếu mà lần đầu tìm kiếm sl tồn = 0 thì giữ nguyên
        If dgw.RowCount > 0 Then
            Dim i As Integer
            For i = 0 To dgw.RowCount - 1
                If dgw.Rows(i).Cells(8).Value = itemNo Then
                    countitem = countitem + Integer.Parse(dgw.Rows(i).Cells(2).Value)
                End If
            Next
        End If
        Try
            Call ConnDB()
            cmd = New OleDb.OleDbCommand(model.GetQuantity(Val(itemNo)), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read() Then

                ' Example with stock 10 and 7 in the cart: 12 fails the first check, 4 fails the
                ' second since 4 + 7 > 10, and 3 passes. With 10 already in the cart, any entry is
                ' reset to 0 and the field is locked and greyed.
                If Val(txtQuantity.Text) > dr(0) Then
                    MsgBox("(" & txtSearch.Text & ") Tồn kho chỉ còn số lượng: " & dr(0), MsgBoxStyle.Critical, "Kiểm tra lại tồn kho")
                    txtQuantity.Text = 0
                Else
                    If Val(txtQuantity.Text) + countitem > dr(0) Then
                        MsgBox("(" & txtSearch.Text & ") Bạn đã chọn tổng số lượng sử dụng, lớn hơn tổng số lượng hiện có trong kho", MsgBoxStyle.Critical, "Kiểm tra lại tồn kho")
                        txtQuantity.Text = 0
                    Else
                        If countitem = dr(0) Then
                            txtQuantity.Text = 0
                            txtQuantity.Enabled = False
                            txtQuantity.BackColor = Color.LightGray
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.close()
        End Try
    End Sub

    ''' <summary>
    ''' An empty box becomes 0. Otherwise the price is regrouped for display, e.g. 12500 shows as
    ''' "12,500" with the current culture's separator, and the caret stays at the end; setting Text
    ''' raises this handler again.
    ''' </summary>
    Private Sub txtItemGiaBan_TextChanged(sender As Object, e As EventArgs) Handles txtItemGiaBan.TextChanged
        If txtItemGiaBan.Text = "" Then
            txtItemGiaBan.Text = 0
            Exit Sub
        End If

        If CDbl(txtItemGiaBan.Text) = 0 Then
            'do nothing
        Else
            Dim number As Double = Convert.ToDouble(txtItemGiaBan.Text)
            txtItemGiaBan.Text = number.ToString("#,##")
            txtItemGiaBan.SelectionStart = txtItemGiaBan.Text.Length
        End If
    End Sub

    Private Sub txtItemGiaBan_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtItemGiaBan.KeyPress
        ctrolTiente.pNumDecOnlyTienTe(e)
    End Sub

    Private Sub txtGiamGiaSp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtGiamGiaSp.KeyPress
        ctrolTiente.pNumDecOnly(e)
    End Sub

    ''' <summary>
    ''' On leaving the box, empty becomes "0%", and any other value except "0%" gets a "%" appended,
    ''' e.g. "5" becomes "5%".
    ''' </summary>
    Private Sub txtGiamGiaSp_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtGiamGiaSp.Validating
        If txtGiamGiaSp.Text = "" Then
            txtGiamGiaSp.Text = "0%"
        ElseIf txtGiamGiaSp.Text = "0%" Then
            'do nothing
        Else
            txtGiamGiaSp.Text = txtGiamGiaSp.Text + "%"
        End If
    End Sub

    Private Sub btnSearch_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles btnSearch.PreviewKeyDown
        TextBox1.Focus()
    End Sub

    Private Sub Button2_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles Button2.PreviewKeyDown
        TextBox1.Focus()
    End Sub
    Private Sub btnSearchGiaBan_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles btnSearchGiaBan.PreviewKeyDown
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Enter in any of the line inputs adds the line the same way as btnAddDonHang.
    ''' </summary>
    Private Sub txtQuantity_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantity.KeyDown
        If e.KeyCode = Keys.Enter Then
            addDonhangTuychon()
        End If
    End Sub

    Private Sub txtItemGiaBan_KeyDown(sender As Object, e As KeyEventArgs) Handles txtItemGiaBan.KeyDown
        If e.KeyCode = Keys.Enter Then
            addDonhangTuychon()
        End If
    End Sub

    Private Sub txtGiamGiaSp_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGiamGiaSp.KeyDown
        If e.KeyCode = Keys.Enter Then
            addDonhangTuychon()
        End If
    End Sub

    Private Sub txtGoptinh_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGoptinh.KeyDown
        If e.KeyCode = Keys.Enter Then
            addDonhangTuychon()
        End If
    End Sub
End Class
