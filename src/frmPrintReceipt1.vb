' Prints a sales receipt for one invoice and resets the point-of-sale form for the next sale. On
' load, the invoice number comes from frmPOS or frmLoadInvoid, depending on checkPrintForm. The
' order header, the payment, the line items and the store details are then read over the shared
' conn into labels and the grid dgw. The receipt prints at once and the form closes. The order of
' loading matters: LoadReceipt needs the discount from LoadInforDonHang and the amount paid from
' GetThanhtoan, and PrintPage needs heightLogo from LoadInfoCuahang. BeginPrint divides the grid
' into page slices in pages, which PrintPage then draws, adding the totals after the last slice.
Imports System.Drawing.Printing
Imports System.IO
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing
Public Class frmPrintReceipt1
    ''' <summary>
    ''' Whole-invoice discount as a percentage, read from Posgiamgia. It stays 0 when the order is
    ''' not found.
    ''' </summary>
    Private getGiamgiaFull As Double
    Private getTongcongtien As Double
    Private getTienthu As Double
    Private getTralai As Double
    Private getQuantity As Double
    ''' <summary>
    ''' Vertical offset of the discount line in the receipt footer: 0 without a discount, 20 with
    ''' one. dieukienTpSub does the same for the total and the lines below it (20 or 40), so the
    ''' footer moves up when the discount text is empty.
    ''' </summary>
    Private dieukienTp As Integer

    ''' <summary>
    ''' 1 takes the invoice number from frmPOS, 2 from frmLoadInvoid; any other value leaves
    ''' lblInvoice as it is. Reset to 0 on closing.
    ''' </summary>
    Public checkPrintForm As Integer

    Private dieukienTpSub As Integer
    ''' <summary>
    ''' Left x of caption labels on the printed header; TopLableInfor is the x of their values.
    ''' </summary>
    Private TopLable As Integer = 4
    Private TopLableInfor As Integer = 71
    Private BottomLable As Integer = 4
    ''' <summary>
    ''' Extra downward shift for all header text: 0 when no logo is drawn, otherwise the logo
    ''' control's height plus 2.
    ''' </summary>
    Private heightLogo As Integer
    Private BottomLableInfor As Integer
    Dim model As New ModelPos
    Dim modelCuahang As New ModelCuaHang


    Private Sub LoadInforDonHang()
        ' Only the first returned row is used. If none is found, the discount and both footer
        ' offsets keep their previous values.
        sqL = model.LoadInforDonHang(lblInvoice.Text)
        cmd = New OleDbCommand(sqL, conn)
        dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        If dr.Read Then
            lblCustomer.Text = dr("CustName")
            lblInvoice.Text = dr("InvoiceNo")
            ' Replaces the current date and time that the Load handler put here, so the receipt
            ' shows when the order was made.
            lblTimeDate.Text = dr("POSDate") & "-" & dr("POSTime")
            lblEmpName.Text = dr("Fullname")
            getGiamgiaFull = dr("Posgiamgia")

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
            MsgBox("Không tìm thấy đơn hàng nào!!", MsgBoxStyle.Critical, "Thông báo!")
        End If
    End Sub

    Private Sub GetThanhtoan()
        sqL1 = model.GetThanhtoan(lblInvoice.Text)
        cmd1 = New OleDbCommand(sqL1, conn)
        dr1 = cmd1.ExecuteReader(CommandBehavior.CloseConnection)
        If dr1.Read Then
            ' A zero payment is set as the literal 0, because "#,##" formats zero as empty text
            ' and the Cash line would print blank.
            If dr1("Thanhtoan") = 0 Then
                getTienthu = 0
                lblCash.Text = 0
            Else
                getTienthu = dr1("Thanhtoan")
                lblCash.Text = Format(getTienthu, "#,##")
            End If

        End If
    End Sub

    Private Sub LoadInfoCuahang()
        ' The existence check joins this folder and the file name by plain concatenation, while
        ' the load uses Path.Combine.
        Dim URL As String = "C:\\Welmemex.WELLALIN\avata/"
        Dim sqL As String = modelCuahang.LoadInforCuaHang(1)
        cmd3 = New OleDbCommand(sqL, conn)
        dr3 = cmd3.ExecuteReader(CommandBehavior.CloseConnection)
        If dr3.Read() Then
            ' A null or empty logo name, or a file that does not exist, all lead to the
            ' placeholder with heightLogo 0. PrintPage then skips the image and the header text
            ' does not move down.
            If dr3("cuahang_logo").Equals(DBNull.Value) Then
                imgLogo.Image = Template.iconImgNoImages
                heightLogo = 0
            Else
                If dr3("cuahang_logo") = "" Then
                    imgLogo.Image = Template.iconImgNoImages
                    heightLogo = 0
                Else
                    If IO.File.Exists(URL + dr3("cuahang_logo")) = True Then
                        imgLogo.Image = Image.FromFile(IO.Path.Combine(URL, dr3("cuahang_logo")))
                        heightLogo = imgLogo.Height + 2
                    Else
                        imgLogo.Image = Template.iconImgNoImages
                        heightLogo = 0
                    End If
                End If

            End If
            ' A null column leaves the label with the text it already had.
            If dr3("cuahang_name").Equals(DBNull.Value) = False Then Label3.Text = (dr3("cuahang_name"))
            If dr3("cuahang_diachi").Equals(DBNull.Value) = False Then Label7.Text = (dr3("cuahang_diachi"))
            If dr3("cuahang_dienthoai").Equals(DBNull.Value) = False Then Label8.Text = (dr3("cuahang_dienthoai"))
            If dr3("cuahang_hotline").Equals(DBNull.Value) = False Then Label10.Text = (dr3("cuahang_hotline"))
            If dr3("cuahang_Zalo").Equals(DBNull.Value) = False Then Label13.Text = (dr3("cuahang_Zalo"))
        End If
    End Sub

    Private Sub LoadReceipt()
        sqL2 = model.LoadReceipt(lblInvoice.Text)
        cmd2 = New OleDbCommand(sqL2, conn)
        dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)
        dgw.Rows.Clear()
        Dim tpgia As String
        Dim TongcongtienT As Double = 0
        getQuantity = 0
        Dim tempTully As Double
        While dr2.Read
            ' The unit shown after the item name is gopgia when it is present, otherwise dvt.
            If dr2("gopgia") = "" Then
                tpgia = dr2("iDescription") & "(" & dr2("dvt") & ")"
            Else
                tpgia = dr2("iDescription") & "(" & dr2("gopgia") & ")"
            End If
            ' Grid columns by index: 0 name, 1 quantity, 2 unit price, 3 discount, 4 line total.
            ' PrintPage aligns its cells by these indices.
            dgw.Rows.Add(New Object() {tpgia, dr2("Quantity"), Format(dr2("ItemPrice"), "#,##"), dr2("Discount"), Format(dr2("TotalPrice"), "#,##")})
            ' The raw TotalPrice is summed for the discount calculation, while tempTully below
            ' sums the displayed column 4 for the grid's summary row.
            TongcongtienT += dr2("TotalPrice")
        End While
        For i As Integer = 0 To dgw.RowCount - 1
            ' A zero line total is empty text under "#,##"; it adds 0.
            tempTully += If(dgw.Rows.Item(i).Cells(4).Value = "", 0, dgw.Rows.Item(i).Cells(4).Value)
        Next

        dgw.Rows.Add(New Object() {"Tổng cộng", "", "", "", Format(tempTully, "#,##")})
        ' The whole-invoice discount applies here and nowhere else. For example, 500,000 at 10%
        ' gives 450,000. The summary row above still shows the undiscounted sum. getGiamgiaFull
        ' must already be set, so LoadInforDonHang has to run before this. Rounded to whole đồng as
        ' printed, so that the amount paid compares with it.
        getTongcongtien = Math.Round(TongcongtienT * (100 - getGiamgiaFull) / 100, MidpointRounding.AwayFromZero)

        lblTotal.Text = Format(getTongcongtien, "#,##")

        lblTienBangchu.Text = "(Bằng chữ: " & Doctiente.TienBangChu(lblTotal.Text.Replace(".", "").Replace(",", "")) & " đồng)"

        ' Positive means the customer still owes money, negative means change is due. With a total
        ' of 450,000: paid 0 gives 450,000; paid 400,000 gives 50,000; paid 500,000 gives -50,000.
        getTralai = getTongcongtien - getTienthu

        ' Tested first, so a total of 0 with no payment gives 0 = 0 here and reads as unpaid, not
        ' as paid in full.
        If getTralai = getTongcongtien Then
            lblChange.Text = "Chưa thanh toán!"
        Else
            If getTralai = 0 Then
                lblChange.Text = "Thanh toán đủ"
            Else
                If getTralai > 0 Then
                    lblChange.Text = "Cần thu thêm: " & Format(getTralai, "#,##")
                Else
                    ' Shown as paid minus total, so the refund is positive: 500,000 - 450,000
                    ' prints 50,000.
                    lblChange.Text = "Hoàn lại: " & Format(getTienthu - getTongcongtien, "#,##")
                End If
            End If
        End If
    End Sub

    Private Sub frmPrintReceipt1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the current time first; LoadInforDonHang overwrites it when the order is found.
        FillPrintableArea(PrintDocument1)
        lblTimeDate.Text = Format(Date.Now, "Short Date") & "-" & Format(Date.Now, "Long Time")
        If checkPrintForm = 1 Then
            lblInvoice.Text = frmPOS.lblInvoiceNo.Text
        End If
        If checkPrintForm = 2 Then
            lblInvoice.Text = frmLoadInvoid.IdDonHang
        End If

        ' Each load step has its own Try, so a failure in one still lets the later steps run and
        ' printing go ahead with whatever was filled.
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
        'Print
        PrintDocument1.Print()
        Me.Close()
    End Sub

    Private Sub frmPrintReceipt1_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The POS screen is reset each time this form closes, so a printed sale always ends the
        ' transaction on frmPOS.
        NewTransaction()
        checkPrintForm = 0
    End Sub

    ''' <summary>
    ''' Clears the POS grid and totals and sets the walk-in customer default. It then re-enables
    ''' input, gets the next invoice number, and disables the new-transaction and discount buttons,
    ''' showing their inactive icons as 50x50 thumbnails.
    ''' </summary>
    Sub NewTransaction()
        With frmPOS
            .dgw.Rows.Clear()
            .lblTotalCost.Text = "0.00"
            .lblDiscount.Text = 0
            .lblCustomerNo.Text = 0
            .lblCustomerName.Text = "Khách vãng lai"
            .totalCost = 0
        End With
        EnableInput()
        GetInvoiceNo()
        frmPOS.lblDoctienbangchu.Text = "(Số tiền bằng chữ)"
        frmPOS.btnNewTransacation.Enabled = False
        frmPOS.btnNewTransacation.BackgroundImage = Template.inImgRefreshCancel.GetThumbnailImage(50, 50, Nothing, New System.IntPtr)
        frmPOS.btnDiscount.Enabled = False
        frmPOS.btnDiscount.BackgroundImage = Template.iconImgDiscountCancel.GetThumbnailImage(50, 50, Nothing, New System.IntPtr)
        frmPOS.TextBox1.Focus()
    End Sub

    Private Sub GetInvoiceNo()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetInvoiceNo(), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read() Then
                ' The next number is one more than the value in the first column, so 100000123
                ' becomes 100000124. Val gives 0 for text that is not numeric, which would give 1.
                frmPOS.lblInvoiceNo.Text = Val(dr(0)) + 1
            Else
                ' When no row comes back, numbering starts at 100000000.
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
    ''' Makes item entry and the add-order button on frmPOS usable again for the next sale.
    ''' </summary>
    Private Sub EnableInput()
        frmPOS.TextBox1.Enabled = True
        frmPOS.dgw.Enabled = True
        frmPOS.btnSearchGiaBan.Enabled = True
        Template.EnabledButtonnFolder(frmPOS.btnSearchGiaBan)
        frmPOS.txtQuantity.Enabled = True
        frmPOS.txtItemGiaBan.Enabled = True
        frmPOS.checkerDiscount.Visible = True
        frmPOS.btnAddDonHang.Enabled = True
        frmPOS.btnAddDonHang.BackgroundImage = Template.IconImgAdd.GetThumbnailImage(50, 50, Nothing, New System.IntPtr)
    End Sub

    ''' <summary>
    ''' One printed slice of the grid: how many columns and rows it holds and the column and row it
    ''' starts at.
    ''' </summary>
    Private Structure pageDetails
        Dim columns As Integer
        Dim rows As Integer
        Dim startCol As Integer
        Dim startRow As Integer
    End Structure

    ''' <summary>
    ''' Page slices by index, in bands: each band of rows takes maxPagesWide consecutive keys, one
    ''' for each horizontal slice of columns.
    ''' </summary>
    Private pages As Dictionary(Of Integer, pageDetails)
    Private maxPagesWide As Integer
    Private maxPagesTall As Integer

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        'Dependant on number of columns and rows in data, paper size and margins
        'Calculations determine the maximum data columns that will fit in reduced width set by printer margins. The DataGridView is page-sliced into a Dictionary structure
        'which will provide information on how many data columns and data rows can be printed per-page and what offset (data starting point).

        'Create a new Dictionary in which to store page slice information
        pages = New Dictionary(Of Integer, pageDetails)

        'Set these values to reduce printing area.
        'You might prefer to bump up the values a bit to allow for paper-feed error and/or skewing of printing as it comes out of printer 
        'or to create a bigger margin. It's also possible to have different values for each margin if needed.
        Dim printableWidth As Integer = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Height) - 0
        ' The grid's limits come from the printable area, less 150 and plus the header panel
        ' height for the vertical limit.
        Dim printableHeight As Integer = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width) - 150 + PanelTop.Height

        Dim page As Integer
        page = 0

        'Add first page to Dictionary
        pages.Add(page, New pageDetails)

        'Calculate the number of data columns visible in a page width
        Dim w As Integer
        w = 0
        Dim x As Integer
        ' Starting x position is the width of the datagridview row header
        x = dgw.RowHeadersWidth
        'Loop thru columns
        For col = 0 To dgw.Columns.Count - 1
            'Calculate whether the next column will fit on a page, record maximum data columns on page
            If (x + dgw.Columns(col).Width) < printableWidth Then
                x += dgw.Columns(col).Width
                w = w + 1
            Else
                '# columns won't fit so inc page and start position
                pages(page) = New pageDetails With {.columns = w, .rows = 0, .startCol = pages(page).startCol}

                x = dgw.RowHeadersWidth + dgw.Columns(col).Width
                w = 1
                page = page + 1
                pages.Add(page, New pageDetails With {.startCol = col})
            End If

            'Final column add possible increase to maximum pages required
            If col = dgw.Columns.Count - 1 Then
                ' Only the last slice still has columns = 0 here, because earlier slices got their
                ' count when they overflowed.
                If pages(page).columns = 0 Then
                    pages(page) = New pageDetails With {.columns = w, .rows = 0, .startCol = pages(page).startCol}
                End If
            End If
        Next col

        'Maximum number of pages required to get data across in one row, 1 or more
        maxPagesWide = pages.Keys.Max + 1

        'Now if required, calculate page division for data rows
        'Reset page and position variables
        page = 0
        Dim r As Integer
        r = 0
        Dim y As Integer
        y = dgw.ColumnHeadersHeight
        'loop thru rows
        For row = 0 To dgw.Rows.Count - 2
            'Calculate whether the next row will fit on a page, record maximum data rows on page
            If (y + dgw.Rows(row).Height) < printableHeight Then
                y += dgw.Rows(row).Height
                r = r + 1
            Else
                'Page doesn't have room for all rows so inc page and start position
                pages(page) = New pageDetails With {.columns = pages(page).columns, .rows = r, .startCol = pages(page).startCol, .startRow = pages(page).startRow}
                For i = 1 To maxPagesWide - 1
                    pages(page + i) = New pageDetails With {.columns = pages(page + i).columns, .rows = r, .startCol = pages(page + i).startCol, .startRow = pages(page).startRow}
                Next
                page = page + maxPagesWide
                For j = 0 To maxPagesWide - 1
                    pages.Add(page + j, New pageDetails With {.columns = pages(j).columns, .rows = 0, .startCol = pages(j).startCol, .startRow = row})
                Next
                y = dgw.ColumnHeadersHeight + dgw.Rows(row).Height
                r = 1
            End If
            'Final row add 
            If row = dgw.Rows.Count - 2 Then
                For j = 0 To maxPagesWide - 1
                    If pages(page + j).rows = 0 Then
                        pages(page + j) = New pageDetails With {.columns = pages(page + j).columns, .rows = r, .startCol = pages(page + j).startCol, .startRow = pages(page + j).startRow}
                    End If
                Next
            End If

        Next row

        'Maximum number of pages required to get rows down page
        maxPagesTall = pages.Count \ maxPagesWide
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim pageRec As New Rectangle(0, heightLogo, PrintDocument1.DefaultPageSettings.PrintableArea.Width, PanelTop.Height)
        Dim sfTop = New StringFormat
        ' Alignment is set twice, so the last value applies: sfTop is left-aligned and vertically
        ' centered. sfBottom below is right-aligned the same way.
        With sfTop
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Near
        End With
        Dim sfTopCenter = New StringFormat
        With sfTopCenter
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
        End With

        Dim sfBottom = New StringFormat
        With sfBottom
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Far
        End With

        ''Start printing code
        Dim g As Graphics = e.Graphics

        ' Store details, invoice, customer, staff and date are drawn at fixed offsets plus
        ' heightLogo. Because this comes before the slice loop, it is repeated on every page.
        If heightLogo <> 0 Then
            g.DrawImage(imgLogo.Image, New Rectangle(90, 0, imgLogo.Width, imgLogo.Height))
        End If
        g.DrawString(Label3.Text, Label3.Font, Brushes.Black, New Rectangle(TopLable, heightLogo, PanelTop.Width, Label3.Height), sfTopCenter)
        g.DrawString(Label7.Text, Label7.Font, Brushes.Black, New Rectangle(TopLable, 73 + heightLogo, PanelTop.Width, Label7.Height), sfTopCenter)
        g.DrawString(Label5.Text, Label5.Font, Brushes.Black, New Rectangle(TopLable, 109 + heightLogo, PanelTop.Width, Label5.Height))
        g.DrawString(Label8.Text, Label8.Font, Brushes.Black, New Rectangle(TopLableInfor, 109 + heightLogo, PanelTop.Width, Label8.Height))
        g.DrawString(Label9.Text, Label9.Font, Brushes.Black, New Rectangle(TopLable, 124 + heightLogo, PanelTop.Width, Label9.Height))
        g.DrawString(Label10.Text, Label10.Font, Brushes.Black, New Rectangle(TopLableInfor, 124 + heightLogo, PanelTop.Width, Label10.Height))
        g.DrawString(Label12.Text, Label12.Font, Brushes.Black, New Rectangle(135, 124 + heightLogo, PanelTop.Width, Label12.Height))
        g.DrawString(Label13.Text, Label13.Font, Brushes.Black, New Rectangle(178, 124 + heightLogo, PanelTop.Width, Label13.Height))
        g.DrawString(Label1.Text, Label1.Font, Brushes.Black, New Rectangle(TopLable, 157 + heightLogo, PanelTop.Width, Label1.Height), sfTopCenter)
        g.DrawString(Label11.Text, Label11.Font, Brushes.Black, New Rectangle(TopLable, 193 + heightLogo, PanelTop.Width, Label4.Height))
        g.DrawString(lblCustomer.Text, lblCustomer.Font, Brushes.Black, New Rectangle(TopLableInfor, 193 + heightLogo, PanelTop.Width, lblInvoice.Height))
        g.DrawString(Label4.Text, Label4.Font, Brushes.Black, New Rectangle(TopLable, 212 + heightLogo, PanelTop.Width, Label4.Height))
        g.DrawString(lblInvoice.Text, lblInvoice.Font, Brushes.Black, New Rectangle(TopLableInfor, 212 + heightLogo, PanelTop.Width, lblInvoice.Height))
        g.DrawString(Label6.Text, Label4.Font, Brushes.Black, New Rectangle(TopLable, 230 + heightLogo, PanelTop.Width, Label6.Height))
        g.DrawString(lblEmpName.Text, lblEmpName.Font, Brushes.Black, New Rectangle(TopLableInfor, 230 + heightLogo, PanelTop.Width, lblEmpName.Height))
        g.DrawString(Label2.Text, Label2.Font, Brushes.Black, New Rectangle(TopLable, 248 + heightLogo, PanelTop.Width, PanelTop.Height))
        g.DrawString(lblTimeDate.Text, lblTimeDate.Font, Brushes.Black, New Rectangle(TopLableInfor, 248 + heightLogo, PanelTop.Width, PanelTop.Height))

        g = Nothing
        Dim xpos As Integer = -5
        ' pageRec.Bottom is heightLogo plus the header panel height, where the grid's column
        ' headers start.
        Dim ypos As Integer = pageRec.Bottom
        ' Static, so the next slice index carries over between PrintPage calls. It is reset to 0
        ' after the last slice, so the next print job starts from the first slice.
        Static pageNo As Integer = 0

        For p As Integer = pageNo To pages.Count - 1
            Dim rect As Rectangle = New Rectangle(xpos, ypos, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)

            xpos += rect.Width
            ypos = pageRec.Bottom

            For n As Integer = pages(p).startCol To pages(p).startCol + pages(p).columns - 1

                rect = New Rectangle(xpos - 33, ypos, dgw.Columns(n).Width, dgw.ColumnHeadersHeight)
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, rect)
                e.Graphics.DrawRectangle(Pens.White, rect)

                Dim sf As StringFormat
                ' Header of column 0 is left-aligned; the other headers are centered.
                If n < 1 Then
                    sf = sfTop
                Else
                    sf = sfTopCenter
                End If

                e.Graphics.DrawString(dgw.Columns(n).HeaderCell.Value.ToString, dgw.Font, Brushes.Black, rect, sf)
                xpos += dgw.Columns(n).Width
            Next n

            ypos = pageRec.Bottom + dgw.ColumnHeadersHeight

            For r As Integer = pages(p).startRow To pages(p).startRow + pages(p).rows - 1
                ' Each data row starts again at the row-header width.
                xpos = 0 + dgw.RowHeadersWidth
                For c As Integer = pages(p).startCol To pages(p).startCol + pages(p).columns - 1

                    Dim sf As StringFormat
                    If c < 1 Then
                        sf = sfTop
                    Else
                        ' Quantity (1) and discount (3) are centered; the name is left-aligned and
                        ' the money columns are right-aligned.
                        If c = 1 Or c = 3 Then
                            sf = sfTopCenter
                        Else
                            sf = sfBottom
                        End If
                    End If

                    rect = New Rectangle(xpos - 35, ypos, dgw.Columns(c).Width, dgw.Rows(r).Height)
                    e.Graphics.DrawRectangle(Pens.White, rect)
                    e.Graphics.DrawString(dgw.Item(c, r).Value.ToString, dgw.DefaultCellStyle.Font, Brushes.Black, rect, sf)
                    xpos += dgw.Columns(c).Width
                Next c
                ypos = ypos + dgw.Rows(r).Height
            Next r

            ' Leaving early on intermediate pages means the footer below is drawn only after the
            ' final slice.
            If p <> pages.Count - 1 Then
                pageNo = p + 1
                e.HasMorePages = True
                Exit Sub
            Else
                pageNo = 0
            End If
        Next p

        ' Its Bottom, ypos plus the column-header height, is the base line for the footer.
        Dim bottomRect As Rectangle = New Rectangle(xpos, ypos, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)

        With e.Graphics
            ' Without a discount: the empty discount text is at Bottom + 0 and the total at Bottom
            ' + 20. With one: the discount is at Bottom + 20 and the total at Bottom + 40. The
            ' amount in words, cash and change lines follow 20, 60 and 80 below the total, with
            ' values at x = 86.
            .DrawString(lbGiamGiaFull.Text, lbGiamGiaFull.Font, Brushes.Black, BottomLable, bottomRect.Bottom + dieukienTp)
            .DrawString(TotalAmount.Text, TotalAmount.Font, Brushes.Black, BottomLable, bottomRect.Bottom + dieukienTpSub)
            .DrawString(lblTotal.Text, lblTotal.Font, Brushes.Black, 86, bottomRect.Bottom + dieukienTpSub)
            .DrawString(lblTienBangchu.Text, lblTienBangchu.Font, Brushes.Black, New Rectangle(BottomLable, bottomRect.Bottom + dieukienTpSub + 20, lblTienBangchu.Width, lblTienBangchu.Height))
            .DrawString(Cash.Text, Cash.Font, Brushes.Black, BottomLable, bottomRect.Bottom + dieukienTpSub + 60)
            .DrawString(lblCash.Text, lblCash.Font, Brushes.Black, 86, bottomRect.Bottom + dieukienTpSub + 60)
            .DrawString(change.Text, change.Font, Brushes.Black, BottomLable, bottomRect.Bottom + dieukienTpSub + 80)
            .DrawString(lblChange.Text, lblChange.Font, Brushes.Black, 86, bottomRect.Bottom + dieukienTpSub + 80)
            ' The closing lines are at fixed steps below the total, 100, 126 and 143, at their own
            ' x positions.
            .DrawString(lblLine.Text, lblLine.Font, Brushes.Black, 60, bottomRect.Bottom + dieukienTpSub + 100)
            .DrawString(lblOR.Text, lblOR.Font, Brushes.Black, 90, bottomRect.Bottom + dieukienTpSub + 126)
            .DrawString(lblThank.Text, lblThank.Font, Brushes.Black, 94, bottomRect.Bottom + dieukienTpSub + 143)
        End With


    End Sub
End Class
