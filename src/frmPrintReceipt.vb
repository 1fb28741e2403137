' Loads one saved order from the database into this form's labels and grid, prints it as a receipt
' on load, then closes and resets the POS form for the next sale. On load the invoice number comes
' from frmPOS or frmLoadInvoid, as checkPrintForm says. Four loaders then run in a set order:
' order header, payment, line items, shop details. LoadInforDonHang must run before LoadReceipt
' because LoadReceipt needs the discount percent, and GetThanhtoan must run before it because
' LoadReceipt needs the amount paid. BeginPrint splits the grid into page blocks, and PrintPage
' draws the header labels, those blocks and a footer whose offsets the discount sets.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO

Public Class frmPrintReceipt
    ''' <summary>
    ''' Shared between the loaders: getGiamgiaFull is the whole-order discount percent, getTienthu
    ''' the amount paid, getTongcongtien the discounted total, and getTralai the total minus the
    ''' amount paid.
    ''' </summary>
    Dim getGiamgiaFull, getTongcongtien, getTienthu, getTralai, getQuantity As Double
    ''' <summary>
    ''' Extra vertical offset of the discount line in the printed footer: 0 without a discount, 20
    ''' with one.
    ''' </summary>
    Dim dieukienTp As Integer
    ''' <summary>
    ''' Says where the invoice number comes from when the form loads: 1 takes it from frmPOS, 2 from
    ''' frmLoadInvoid. Closing sets it back to 0, so a caller must set it before every showing.
    ''' </summary>
    Public checkPrintForm As Integer

    ''' <summary>
    ''' One printed page's block of the grid: the columns beginning at startCol and the rows
    ''' beginning at startRow.
    ''' </summary>
    Private Structure pageDetails
        Dim columns As Integer
        Dim rows As Integer
        Dim startCol As Integer
        Dim startRow As Integer
    End Structure
    ''' <summary>
    ''' Vertical offset of the totals block in the footer, kept 20 below the discount line: 20
    ''' without a discount, 40 with one.
    ''' </summary>
    Private dieukienTpSub As Integer
    ''' <summary>
    ''' X positions of the printed header captions (TopLable), the header values (TopLableInfor) and
    ''' the footer captions (BottomLable).
    ''' </summary>
    Dim TopLable As Integer = 4
    Dim TopLableInfor As Integer = 71
    Dim BottomLable As Integer = 4
    ''' <summary>
    ''' Vertical shift added to every header line in PrintPage: 0 when no logo is drawn, otherwise
    ''' the picture box height plus 2.
    ''' </summary>
    Dim heightLogo As Integer
    Dim BottomLableInfor As Integer
    Dim model As ModelPos = New ModelPos
    Dim modelCuahang As ModelCuaHang = New ModelCuaHang
    ''' <summary>
    ''' Fills the customer, invoice, date-time and employee labels from the order's header row, and
    ''' sets the footer offsets from the discount.
    ''' </summary>
    Private Sub LoadInforDonHang()
        sqL = model.LoadInforDonHang(lblInvoice.Text)
        cmd = New OleDb.OleDbCommand(sqL, conn)
        dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        If dr.Read Then
            lblCustomer.Text = dr.Item("CustName")
            lblInvoice.Text = dr.Item("InvoiceNo")
            lblTimeDate.Text = dr.Item("POSDate") & "-" & dr.Item("POSTime")
            lblEmpName.Text = dr.Item("Fullname")
            getGiamgiaFull = dr.Item("Posgiamgia")
            ' With no discount the discount line prints as empty text, and the totals move up 20
            ' pixels, from 40 to 20.
            If getGiamgiaFull = 0 Then
                lbGiamGiaFull.Text = ""
                dieukienTp = 0
                dieukienTpSub = 20
            Else
                lbGiamGiaFull.Text = "(Tổng hóa đơn được giảm giá: " & getGiamgiaFull & "%)"
                dieukienTp = 20
                dieukienTpSub = 40
            End If
        Else
            MsgBox("Không tìm thấy đơn hàng nào!!", vbCritical, "Thông báo!")
        End If
    End Sub
    ''' <summary>
    ''' Reads the amount paid for the invoice into getTienthu; LoadReceipt later compares it with
    ''' the total.
    ''' </summary>
    Private Sub GetThanhtoan()
        sqL1 = model.GetThanhtoan(lblInvoice.Text)
        cmd1 = New OleDb.OleDbCommand(sqL1, conn)
        dr1 = cmd1.ExecuteReader(CommandBehavior.CloseConnection)
        If dr1.Read Then
            ' A zero payment is written as a literal 0 because "#,##" would turn zero into empty
            ' text.
            If dr1.Item("Thanhtoan") = 0 Then
                getTienthu = 0
                lblCash.Text = 0
            Else
                getTienthu = dr1.Item("Thanhtoan")
                lblCash.Text = Format(getTienthu, "#,##")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads shop row 1: the logo from the avatar folder and the name, address, phone, hotline and
    ''' Zalo labels.
    ''' </summary>
    Private Sub LoadInfoCuahang()
        Dim PathAvata As String = "C:\\" & "Welmemex." & "WELLALIN" & "\avata/"
        cmd3 = New OleDb.OleDbCommand(modelCuahang.LoadInforCuaHang(1), conn)
        dr3 = cmd3.ExecuteReader(CommandBehavior.CloseConnection)
        If dr3.Read Then
            ' A null logo value, an empty file name or a missing file all fall back to the
            ' placeholder icon with heightLogo 0, so PrintPage skips the logo and the header
            ' starts at the top of the page.
            If dr3.Item("cuahang_logo").Equals(DBNull.Value) Then
                imgLogo.Image = iconImgNoImages
                heightLogo = 0
            Else
                If dr3.Item("cuahang_logo") = "" Then
                    imgLogo.Image = iconImgNoImages
                    heightLogo = 0
                Else
                    If File.Exists(PathAvata & dr3.Item("cuahang_logo")) Then
                        imgLogo.Image = Image.FromFile(IO.Path.Combine(PathAvata, dr3.Item("cuahang_logo")))
                        heightLogo = imgLogo.Height + 2
                    Else
                        imgLogo.Image = iconImgNoImages
                        heightLogo = 0
                    End If
                End If
            End If
            ' A text field is copied only when it is not null, so a null column keeps the
            ' designer's label text.
            If Not IsDBNull(dr3.Item("cuahang_name")) Then Label3.Text = dr3.Item("cuahang_name")
            If Not IsDBNull(dr3.Item("cuahang_diachi")) Then Label7.Text = dr3.Item("cuahang_diachi")
            If Not IsDBNull(dr3.Item("cuahang_dienthoai")) Then Label8.Text = dr3.Item("cuahang_dienthoai")
            If Not IsDBNull(dr3.Item("cuahang_hotline")) Then Label10.Text = dr3.Item("cuahang_hotline")
            If Not IsDBNull(dr3.Item("cuahang_Zalo")) Then Label13.Text = dr3.Item("cuahang_Zalo")

        End If
    End Sub
    ''' <summary>
    ''' Fills the grid with one row per order line plus a summary row, then works out the discounted
    ''' total, the amount in words and the payment status.
    ''' </summary>
    Private Sub LoadReceipt()
        sqL2 = model.LoadReceipt(lblInvoice.Text)
        cmd2 = New OleDb.OleDbCommand(sqL2, conn)
        dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)
        dgw.Rows.Clear()
        Dim TotalAmount As Double = 0.0
        getQuantity = 0
        While dr2.Read
            Dim gopgia As String
            ' The unit in parentheses is the gopgia value when present, otherwise the dvt value.
            If dr2.Item("gopgia") = "" Then
                gopgia = dr2.Item("iDescription") & "(" & dr2.Item("dvt") & ")"
            Else
                gopgia = dr2.Item("iDescription") & "(" & dr2.Item("gopgia") & ")"
            End If
            ' The column order here fixes which alignment PrintPage uses for each column index: 0
            ' description, 1 quantity, 2 price, 3 discount, 4 VAT, 5 line total.
            dgw.Rows.Add(gopgia, dr2.Item("Quantity"), Format(dr2.Item("ItemPrice"), "#,##"), dr2.Item("Discount"), dr2.Item("VATck"), Format(dr2.Item("TotalPrice"), "#,##"))
            ' The discounted total uses this sum of raw values, while the summary row below
            ' re-adds the formatted grid text.
            TotalAmount += dr2.Item("TotalPrice")
        End While
        Dim Total As Double
        For i As Integer = 0 To dgw.RowCount - 1 Step 1
            ' The loop also reaches the new-row placeholder, whose Nothing value adds 0, as does the
            ' empty text that "#,##" makes of a zero line total.
            Total += If(dgw.Rows(i).Cells(5).Value = "", 0, dgw.Rows(i).Cells(5).Value)
        Next
        ' This summary row is the last real row. BeginPrint stops at Rows.Count - 2, which leaves
        ' out only the new-row placeholder, so the summary row is printed.
        dgw.Rows.Add("Tổng cộng", "", "", "", "", Format(Total, "#,##"))
        ' Applies the whole-order discount percent to the sum of line totals. For example, 200,000
        ' at 10% gives 200,000 * 90 / 100 = 180,000. Rounded to whole đồng as printed, so that the
        ' amount paid compares with it.
        getTongcongtien = Math.Round(TotalAmount * (100 - getGiamgiaFull) / 100, MidpointRounding.AwayFromZero)
        lblTotal.Text = Format(getTongcongtien, "#,##")
        ' Group separators are stripped so only digits reach TienBangChu, e.g. "180,000" becomes
        ' "180000".
        lblTienBangchu.Text = "(Bằng chữ: " & Doctiente.TienBangChu(lblTotal.Text.Replace(".", "").Replace(",", "")) & " đồng)"
        ' A zero payment leaves getTralai equal to the total and counts as unpaid. That check
        ' comes first, so a total of 0 with nothing paid also shows as unpaid rather than paid in
        ' full.
        getTralai = getTongcongtien - getTienthu
        If getTralai = getTongcongtien Then
            lblChange.Text = "Chưa thanh toán!"
        Else
            If getTralai = 0 Then
                lblChange.Text = "Thanh toán đủ"
            Else
                ' A positive remainder is still owed. A negative one is an overpayment shown as a
                ' positive refund: total 180,000 and paid 200,000 give -20,000, printed as "Hoàn
                ' lại: 20,000".
                If getTralai > 0 Then
                    lblChange.Text = "Cần thu thêm: " & Format(getTralai, "#,##")
                Else
                    lblChange.Text = "Hoàn lại: " & Format(getTienthu - getTongcongtien, "#,##")
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Runs the whole job: pick the invoice, load data, print, close. Closing then triggers the POS
    ''' reset.
    ''' </summary>
    Private Sub frmPrintReceipt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillPrintableArea(PrintDocument1)
        ' The current date and time are only a placeholder; LoadInforDonHang replaces them with
        ' the order's own date and time when the order is found.
        lblTimeDate.Text = Format(Date.Now, "Short Date") & "-" & Format(Date.Now, "Long Time")
        If checkPrintForm = 1 Then
            lblInvoice.Text = frmPOS.lblInvoiceNo.Text
        End If
        If checkPrintForm = 2 Then
            lblInvoice.Text = frmLoadInvoid.IdDonHang
        End If
        ' Each loader has its own Try, so a failing step shows its short message and the later
        ' steps still run. The outer Catch reports only failures from ConnDB itself.
        Try
            ConnDB()
            Try
                LoadInforDonHang()
            Catch ex As Exception
                MsgBox("loi 1")
            End Try
            Try
                GetThanhtoan()
            Catch ex As Exception
                MsgBox("loi 2")
            End Try
            Try
                LoadReceipt()
            Catch ex As Exception
                MsgBox("loi 3")
            End Try
            Try
                LoadInfoCuahang()
            Catch ex As Exception
                MsgBox("loi 4")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
        frmPOS.TextBox1.Focus()
        ' Sizing the rows to their cells, which Mono does not do as they are added.
        dgw.AutoResizeRows()
        ' Print runs BeginPrint and every PrintPage call before it returns, so the receipt is
        ' rendered before the form is closed.
        PrintDocument1.Print()
        ' Closing raises the Closing handler, which clears frmPOS and fetches the next invoice
        ' number.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Resets the POS screen for a new sale whenever this form closes, and clears checkPrintForm.
    ''' </summary>
    Private Sub frmPrintReceipt_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        NewTransaction()
        checkPrintForm = 0
    End Sub
    ''' <summary>
    ''' Clears the POS grid, totals, discount and customer, re-enables input, loads the next invoice
    ''' number, and disables the new-transaction and discount buttons with their greyed icons.
    ''' </summary>
    Sub NewTransaction()
        frmPOS.dgw.Rows.Clear()
        frmPOS.lblTotalCost.Text = "0.00"
        frmPOS.lblDiscount.Text = 0
        frmPOS.lblCustomerNo.Text = 0
        frmPOS.lblCustomerName.Text = "Khách vãng lai"
        frmPOS.totalCost = 0
        EnableInput()
        GetInvoiceNo()
        frmPOS.lblDoctienbangchu.Text = "(Số tiền bằng chữ)"
        frmPOS.btnNewTransacation.Enabled = False
        frmPOS.btnNewTransacation.BackgroundImage = inImgRefreshCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        frmPOS.btnDiscount.Enabled = False
        frmPOS.btnDiscount.BackgroundImage = iconImgDiscountCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        frmPOS.TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' The next invoice number is Val of the first column of the query's first row plus 1. With no
    ''' row, numbering starts at 100000000.
    ''' </summary>
    Private Sub GetInvoiceNo()
        Try
            ConnDB()
            cmd = New OleDb.OleDbCommand(model.GetInvoiceNo, conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read Then
                frmPOS.lblInvoiceNo.Text = Val(dr(0)) + 1
            Else
                frmPOS.lblInvoiceNo.Text = 100000000
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Re-enables the POS item entry controls, quantity, price and add button, and shows the
    ''' discount checker again.
    ''' </summary>
    Private Sub EnableInput()
        frmPOS.TextBox1.Enabled = True
        frmPOS.dgw.Enabled = True
        frmPOS.btnSearchGiaBan.Enabled = True
        EnabledButtonnFolder(frmPOS.btnSearchGiaBan)
        frmPOS.txtQuantity.Enabled = True
        frmPOS.txtItemGiaBan.Enabled = True
        frmPOS.checkerDiscount.Visible = True
        frmPOS.btnAddDonHang.Enabled = True
        frmPOS.btnAddDonHang.BackgroundImage = IconImgAdd.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
    End Sub
    ''' <summary>
    ''' Page layout built by BeginPrint and read by PrintPage. Keys run 0, 1, 2 … row by row: page n
    ''' covers column band n Mod maxPagesWide and row band n \ maxPagesWide.
    ''' </summary>
    Dim pages As Dictionary(Of Integer, pageDetails)
    Dim maxPagesWide As Integer
    Dim maxPagesTall As Integer

    ''' <summary>
    ''' Splits the grid into page blocks: first by columns, which sets the pages of band 0, then by
    ''' rows, which repeats that column split for each further band of rows.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint

        ' calculate how many pages we will have to print
        pages = New Dictionary(Of Integer, pageDetails)

        ' Width is read from the printable area's Height, and height from its Width less 150 plus
        ' the header panel height.
        Dim printableWidth As Integer = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Height) - 0
        Dim printableHeight As Integer = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width) - 150 + PanelTop.Height
        Dim pageNo As Integer = 0

        pages.Add(pageNo, New pageDetails())

        Dim colCount As Integer

        ' cumulative width
        Dim pageWidth As Integer = dgw.RowHeadersWidth

        ' Columns are packed while the running width stays strictly under the limit. Example: row
        ' header 40, columns 100, 60, 80 and a limit of 200. 40 + 100 = 140 fits. 140 + 60 = 200
        ' does not, so page 1 starts at column 1 with width 100. 100 + 80 = 180 fits, giving page
        ' 0 one column and page 1 two.
        For j As Integer = 0 To dgw.Columns.Count - 1
            If (pageWidth + dgw.Columns(j).Width) < printableWidth Then
                ' column fits on page
                pageWidth += dgw.Columns(j).Width
                colCount += 1
            Else
                ' column doesn't fit hence new page
                pages(pageNo) = New pageDetails() With {
                    .columns = colCount,
                    .rows = 0,
                    .startCol = pages(pageNo).startCol
                }

                pageWidth = dgw.RowHeadersWidth + dgw.Columns(j).Width

                ' reset column count
                colCount = 1

                pageNo += 1
                pages.Add(pageNo, New pageDetails With {
                    .startCol = j
                })

            End If

            ' ************************************************************
            ' Final column being printed, therefore assume smaller size 
            ' ************************************************************
            If j = dgw.Columns.Count - 1 Then
                ' The last page's column count is recorded only here, because a page's count is
                ' otherwise written only when a later column overflows it.
                If pages(pageNo).columns = 0 Then
                    pages(pageNo) = New pageDetails() With {
                    .columns = colCount,
                    .rows = 0,
                    .startCol = pages(pageNo).startCol
                }
                End If
            End If
        Next

        ' Keys are added contiguously from 0, so the highest key plus 1 is the number of pages
        ' across.
        maxPagesWide = pages.Keys.Max() + 1
        pageNo = 0

        Dim rowCount As Integer
        ' cumulative height
        Dim pageHeight As Integer = dgw.ColumnHeadersHeight

        ' Rows.Count - 2 skips the new-row placeholder at the end but still includes the summary
        ' row.
        For i As Integer = 0 To dgw.Rows.Count - 2
            If (pageHeight + dgw.Rows(i).Height) < printableHeight Then
                ' row fits on page
                pageHeight += dgw.Rows(i).Height
                rowCount += 1
            Else
                ' row doesn't fit on page; therefore we need a new page
                pages(pageNo) = New pageDetails() With {
                    .columns = pages(pageNo).columns,
                    .rows = rowCount,
                    .startCol = pages(pageNo).startCol,
                    .startRow = pages(pageNo).startRow
                }


                ' populates previously added row of page definitions
                For j As Integer = 1 To maxPagesWide - 1
                    ' The other pages across the same band get the same row count and the band's
                    ' startRow, which is taken from its first page.
                    pages(pageNo + j) = New pageDetails() With {
                        .columns = pages(pageNo + j).columns,
                        .rows = rowCount,
                        .startCol = pages(pageNo + j).startCol,
                        .startRow = pages(pageNo).startRow
                    }
                Next


                ' increment page number by the number of pages across
                pageNo += maxPagesWide

                ' add new row of pages, providing height information
                For j As Integer = 0 To maxPagesWide - 1
                    ' Each new band copies columns and startCol from band 0 (keys 0 to
                    ' maxPagesWide - 1), since every band uses the same column split.
                    pages.Add(pageNo + j, New pageDetails() With {
                        .columns = pages(j).columns,
                        .rows = 0,
                        .startCol = pages(j).startCol,
                        .startRow = i
                    })

                Next

                ' The row that overflowed becomes the first row of the new band, so the count
                ' restarts at 1 with its height.
                pageHeight = dgw.ColumnHeadersHeight + dgw.Rows(i).Height

                ' reset row count
                rowCount = 1

            End If
            ' ************************************************************
            ' Final row being printed, therefore assume smaller size 
            ' ************************************************************
            If i = dgw.Rows.Count - 2 Then
                ' The last band's row count is filled in here, because counts are otherwise
                ' written only when a later row overflows.
                For j As Integer = 0 To maxPagesWide - 1
                    If pages(pageNo + j).rows = 0 Then
                        pages(pageNo + j) = New pageDetails() With {
                            .columns = pages(pageNo + j).columns,
                            .rows = rowCount,
                            .startCol = pages(pageNo + j).startCol,
                            .startRow = pages(pageNo + j).startRow
                        }
                    End If
                Next
            End If

        Next

        ' Every band holds maxPagesWide pages, so this division gives the number of bands.
        maxPagesTall = pages.Count \ maxPagesWide


    End Sub
    ''' <summary>
    ''' Draws the shop and order header, then grid page blocks from currentPage onward, and the
    ''' footer once the last block is drawn.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'Header Print
        Dim r As Rectangle = New Rectangle(0, heightLogo, PrintDocument1.DefaultPageSettings.PrintableArea.Width, PanelTop.Height)

        Dim cellFormat As StringFormat = New StringFormat()

        ' The second Alignment assignment wins, so cellFormat is left-aligned and vertically
        ' centred. cellFormat1 is centred, and cellFormat2 is right-aligned.
        With cellFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            '' Gom to vs nho cach ben trai
            .Alignment = StringAlignment.Near
        End With

        Dim cellFormat1 As StringFormat = New StringFormat()

        With cellFormat1
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
        End With

        Dim cellFormat2 As StringFormat = New StringFormat()

        With cellFormat2
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Far
        End With

        With e.Graphics
            ' The logo is drawn only when LoadInfoCuahang found a file; heightLogo 0 means the
            ' placeholder, which is not printed.
            If heightLogo <> 0 Then
                .DrawImage(imgLogo.Image, New Rectangle(90, 0, imgLogo.Width, imgLogo.Height))
            End If
            ' Header lines sit at fixed y offsets (0, 73, 109, 124, 157, 193, 212, 230, 248) plus
            ' heightLogo, so a logo pushes the whole header down by its height.
            .DrawString(Label3.Text, Label3.Font, Brushes.Black, New Rectangle(TopLable, heightLogo, PanelTop.Width, Label3.Height), cellFormat1)
            .DrawString(Label7.Text, Label7.Font, Brushes.Black, New Rectangle(TopLable, 73 + heightLogo, PanelTop.Width, Label7.Height), cellFormat1)
            .DrawString(Label5.Text, Label5.Font, Brushes.Black, New Rectangle(TopLable, 109 + heightLogo, PanelTop.Width, Label5.Height))
            .DrawString(Label8.Text, Label8.Font, Brushes.Black, New Rectangle(TopLableInfor, 109 + heightLogo, PanelTop.Width, Label8.Height))
            .DrawString(Label9.Text, Label9.Font, Brushes.Black, New Rectangle(TopLable, 124 + heightLogo, PanelTop.Width, Label9.Height))
            .DrawString(Label10.Text, Label10.Font, Brushes.Black, New Rectangle(TopLableInfor, 124 + heightLogo, PanelTop.Width, Label10.Height))
            .DrawString(Label12.Text, Label12.Font, Brushes.Black, New Rectangle(135, 124 + heightLogo, PanelTop.Width, Label12.Height))
            .DrawString(Label13.Text, Label13.Font, Brushes.Black, New Rectangle(178, 124 + heightLogo, PanelTop.Width, Label13.Height))
            .DrawString(Label1.Text, Label1.Font, Brushes.Black, New Rectangle(TopLable, 157 + heightLogo, PanelTop.Width, Label1.Height), cellFormat1)
            .DrawString(Label11.Text, Label11.Font, Brushes.Black, New Rectangle(TopLable, 193 + heightLogo, PanelTop.Width, Label4.Height))
            .DrawString(lblCustomer.Text, lblCustomer.Font, Brushes.Black, New Rectangle(TopLableInfor, 193 + heightLogo, PanelTop.Width, lblInvoice.Height))
            .DrawString(Label4.Text, Label4.Font, Brushes.Black, New Rectangle(TopLable, 212 + heightLogo, PanelTop.Width, Label4.Height))
            .DrawString(lblInvoice.Text, lblInvoice.Font, Brushes.Black, New Rectangle(TopLableInfor, 212 + heightLogo, PanelTop.Width, lblInvoice.Height))
            .DrawString(Label6.Text, Label4.Font, Brushes.Black, New Rectangle(TopLable, 230 + heightLogo, PanelTop.Width, Label6.Height))
            .DrawString(lblEmpName.Text, lblEmpName.Font, Brushes.Black, New Rectangle(TopLableInfor, 230 + heightLogo, PanelTop.Width, lblEmpName.Height))
            .DrawString(Label2.Text, Label2.Font, Brushes.Black, New Rectangle(TopLable, 248 + heightLogo, PanelTop.Width, PanelTop.Height))
            .DrawString(lblTimeDate.Text, lblTimeDate.Font, Brushes.Black, New Rectangle(TopLableInfor, 248 + heightLogo, PanelTop.Width, PanelTop.Height))
            ''End Header

        End With


        ' Column header cells are drawn 33 pixels left of the running x, and body cells 35 pixels
        ' left of it.
        Dim xpos As Integer = -5
        Dim ypos As Integer = r.Bottom
        ' Static keeps the next page index between PrintPage calls for this form; it is set back
        ' to 0 after the last page.
        Static currentPage As Integer = 0
        For x As Integer = currentPage To pages.Count - 1
            Dim rowHeader As Rectangle = New Rectangle(xpos, ypos, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)
            xpos += rowHeader.Width
            ypos = r.Bottom
            For i As Integer = pages(x).startCol To pages(x).startCol + pages(x).columns - 1

                rowHeader = New Rectangle(xpos - 33, ypos, dgw.Columns(i).Width, dgw.ColumnHeadersHeight)
                ' Background
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, rowHeader)
                e.Graphics.DrawRectangle(Pens.White, rowHeader)
                Dim format As StringFormat
                ' The first column is left-aligned in the header row, and every other header is
                ' centred.
                If i < 1 Then
                    format = cellFormat
                Else
                    format = cellFormat1
                End If
                e.Graphics.DrawString(dgw.Columns(i).HeaderCell.Value.ToString(), dgw.Font, Brushes.Black, rowHeader, format)
                xpos += dgw.Columns(i).Width
            Next
            ' Body rows start just below the column header row.
            ypos = r.Bottom + dgw.ColumnHeadersHeight

            For i As Integer = pages(x).startRow To pages(x).startRow + pages(x).rows - 1
                xpos = 0 + dgw.RowHeadersWidth
                For j As Integer = pages(x).startCol To pages(x).startCol + pages(x).columns - 1

                    Dim format As StringFormat
                    ' In body rows the description is left-aligned, quantity, discount and VAT
                    ' (columns 1, 3, 4) are centred, and price and line total are right-aligned.
                    If j < 1 Then
                        format = cellFormat
                    Else
                        If j = 1 Or j = 3 Or j = 4 Then
                            format = cellFormat1
                        Else
                            format = cellFormat2
                        End If
                    End If
                    Dim rowDetail As Rectangle = New Rectangle(xpos - 35, ypos, dgw.Columns(j).Width, dgw.Rows(i).Height)

                    e.Graphics.DrawRectangle(Pens.White, rowDetail)
                    e.Graphics.DrawString(dgw(j, i).Value.ToString(), dgw.DefaultCellStyle.Font, Brushes.Black, rowDetail, format)
                    xpos += dgw.Columns(j).Width

                Next
                ypos += dgw.Rows(i).Height
            Next

            ' When more blocks remain, the method returns early with HasMorePages set, so the
            ' footer is drawn only on the final page.
            If x <> pages.Count - 1 Then
                ' need a new page
                currentPage = x + 1
                e.HasMorePages = True
                Return
            Else
                ' resets printing loop
                currentPage = 0
            End If

        Next
        ' The footer is placed from the end of the last drawn row: FullRect.Bottom is that row's
        ' bottom plus ColumnHeadersHeight.
        Dim FullRect As Rectangle = New Rectangle(xpos, ypos, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)
        'Thanh toan
        With e.Graphics
            'Footer Print
            .DrawString(lbGiamGiaFull.Text, lbGiamGiaFull.Font, Brushes.Black, BottomLable, FullRect.Bottom + dieukienTp)
            ' Footer offsets below FullRect.Bottom: totals at dieukienTpSub, the amount in words
            ' 20 further down, cash at +60, change at +80, then the rule, a note and the thank-you
            ' line. With a discount, dieukienTpSub is 40, so the change line sits 120 below.
            .DrawString(TotalAmount.Text, TotalAmount.Font, Brushes.Black, BottomLable, FullRect.Bottom + dieukienTpSub)
            .DrawString(lblTotal.Text, lblTotal.Font, Brushes.Black, 86, FullRect.Bottom + dieukienTpSub)
            .DrawString(lblTienBangchu.Text, lblTienBangchu.Font, Brushes.Black, New Rectangle(BottomLable, FullRect.Bottom + dieukienTpSub + 20, lblTienBangchu.Width, lblTienBangchu.Height))
            .DrawString(Cash.Text, Cash.Font, Brushes.Black, BottomLable, FullRect.Bottom + dieukienTpSub + 60)
            .DrawString(lblCash.Text, lblCash.Font, Brushes.Black, 86, FullRect.Bottom + dieukienTpSub + 60)
            .DrawString(change.Text, change.Font, Brushes.Black, BottomLable, FullRect.Bottom + dieukienTpSub + 80)
            .DrawString(lblChange.Text, lblChange.Font, Brushes.Black, 86, FullRect.Bottom + dieukienTpSub + 80)
            .DrawString(lblLine.Text, lblLine.Font, Brushes.Black, 60, FullRect.Bottom + dieukienTpSub + 100)
            .DrawString(lblOR.Text, lblOR.Font, Brushes.Black, 90, FullRect.Bottom + dieukienTpSub + 126)
            .DrawString(lblThank.Text, lblThank.Font, Brushes.Black, 94, FullRect.Bottom + dieukienTpSub + 143)

            'end footer

        End With
    End Sub

End Class
