' Prints the receipt for one invoice as soon as the form loads, then closes the form and resets
' the POS screen for the next sale. Load picks the invoice number, then reads the order header,
' the amount paid, the line items and the store details over the shared connection, and fills
' labels and the grid. LoadInforDonHang and GetThanhtoan must run before LoadReceipt, because the
' discount percent and the amount paid they store feed its totals. LoadInfoCuahang must run before
' printing, because heightLogo shifts every header line. BeginPrint splits the grid into pages,
' and PrintPage draws the header, one page of grid and, on the last page, the footer.
Imports System
Imports System.CodeDom
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports GemBox.Spreadsheet
Imports MessagingToolkit.Barcode
Public Class frmPrintReceipt2
    ''' <summary>
    ''' Amounts shared between the loaders: the discount percent, the discounted total, the amount
    ''' paid, and the total minus the amount paid.
    ''' </summary>
    Dim getGiamgiaFull, getTongcongtien, getTienthu, getTralai, getQuantity As Double
    ''' <summary>
    ''' Vertical offset below the grid for the discount line: 0 when there is no discount, 20 when
    ''' there is one.
    ''' </summary>
    Dim dieukienTp As Integer
    ''' <summary>
    ''' Selects where Load takes the invoice number from: 1 from frmPOS, 2 from frmLoadInvoid. It is
    ''' reset to 0 on closing, so the caller must set it before each showing.
    ''' </summary>
    Public checkPrintForm As Integer
    ''' <summary>
    ''' Offset below the grid for the total block: 20 without a discount or 40 with one, leaving
    ''' room for the discount line above it.
    ''' </summary>
    Dim dieukienTpSub As Integer
    ''' <summary>
    ''' Left x of the printed caption labels; TopLableInfor is the x of their values.
    ''' </summary>
    Dim TopLable As Integer = 4
    Dim TopLableInfor As Integer = 71
    ''' <summary>
    ''' Left x of the footer captions; the footer values are drawn at x 86.
    ''' </summary>
    Dim BottomLable As Integer = 4
    ''' <summary>
    ''' Added to every header y position: 0 without a logo, otherwise the picture box height plus 2.
    ''' </summary>
    Dim heightLogo As Integer
    Dim BottomLableInfor As Integer
    Dim model As ModelPos = New ModelPos
    Dim modelCuahang As ModelCuaHang = New ModelCuaHang
    ''' <summary>
    ''' Reads the order header for lblInvoice. Its discount percent decides both the discount text
    ''' and the footer offsets. For example, Posgiamgia 10 gives the text "...giảm giá: 10%)" with
    ''' offsets 20 and 40.
    ''' </summary>
    Private Sub LoadInforDonHang()
        sqL = model.LoadInforDonHang(lblInvoice.Text)
        cmd = New OleDbCommand(sqL, conn)
        dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        If dr.Read() Then
            lblCustomer.Text = dr("CustName")
            lblInvoice.Text = dr("InvoiceNo")
            ' Replaces the current time set in Load with the stored order date and time.
            lblTimeDate.Text = dr("POSDate") & "-" & dr("POSTime")
            lblEmpName.Text = dr("Fullname")
            getGiamgiaFull = dr("Posgiamgia")
            If getGiamgiaFull = 0 Then
                Me.lbGiamGiaFull.Text = ""
                dieukienTp = 0
                dieukienTpSub = 20
            Else
                Me.lbGiamGiaFull.Text = "(Tổng hóa đơn được giảm giá: " & getGiamgiaFull & "%)"
                dieukienTp = 20
                dieukienTpSub = 40
            End If

        Else
            MsgBox("Không tìm thấy đơn hàng nào!!", vbCritical + vbOKOnly, "Thông báo!")
        End If
    End Sub
    ''' <summary>
    ''' Reads the amount paid. A zero is written as 0 because "#,##" would turn it into empty text.
    ''' </summary>
    Private Sub GetThanhtoan()

        sqL1 = model.GetThanhtoan(lblInvoice.Text)
        cmd1 = New OleDbCommand(sqL1, conn)
        dr1 = cmd1.ExecuteReader(CommandBehavior.CloseConnection)
        If dr1.Read() Then
            If dr1("Thanhtoan") = 0 Then
                getTienthu = 0
                Me.lblCash.Text = 0
            Else
                getTienthu = dr1("Thanhtoan")
                Me.lblCash.Text = Format(getTienthu, "#,##")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads store row 1 into the header labels and the logo. A null or empty logo name, or a
    ''' missing file, falls back to the placeholder icon with heightLogo 0, so the header is not
    ''' pushed down.
    ''' </summary>
    Private Sub LoadInfoCuahang()
        Dim PathIMG As String = "C:\\Welmemex.WELLALIN\avata/"
        Dim readerAddress As Integer = 1
        cmd3 = New OleDbCommand(modelCuahang.LoadInforCuaHang(readerAddress), conn)
        dr3 = cmd3.ExecuteReader(CommandBehavior.CloseConnection)
        If dr3.Read() Then
            If (dr3("cuahang_logo").Equals(System.DBNull.Value)) Then
                imgLogo.Image = Template.iconImgNoImages
                heightLogo = 0
            Else
                If dr3("cuahang_logo") = "" Then
                    imgLogo.Image = Template.iconImgNoImages
                    heightLogo = 0
                Else
                    If (File.Exists(PathIMG & dr3("cuahang_logo"))) Then
                        ' PathIMG ends in a separator, so Path.Combine yields the same path that
                        ' File.Exists checked.
                        imgLogo.Image = System.Drawing.Image.FromFile(System.IO.Path.Combine(PathIMG, dr3("cuahang_logo")))
                        ' Uses the picture box height rather than the image height, because the
                        ' logo is printed scaled to the box size.
                        heightLogo = imgLogo.Height + 2
                    Else
                        imgLogo.Image = Template.iconImgNoImages
                        heightLogo = 0
                    End If
                End If
            End If
            ' Each store field overwrites its label only when it is not null; otherwise the label
            ' keeps its designer text.
            If Not IsDBNull(dr3("cuahang_name")) Then
                Me.Label3.Text = dr3("cuahang_name")
            End If
            If Not IsDBNull(dr3("cuahang_diachi")) Then
                Me.Label7.Text = dr3("cuahang_diachi")
            End If
            If Not IsDBNull(dr3("cuahang_dienthoai")) Then
                Me.Label8.Text = dr3("cuahang_dienthoai")
            End If
            If Not IsDBNull(dr3("cuahang_hotline")) Then
                Me.Label10.Text = dr3("cuahang_hotline")
            End If
            If Not IsDBNull(dr3("cuahang_Zalo")) Then
                Me.Label13.Text = dr3("cuahang_Zalo")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid with one row per item. Each name is followed in brackets by the "gopgia"
    ''' text, or by the unit when that is empty. The line totals are summed into Tong for the
    ''' discounted total and the payment status.
    ''' </summary>
    Private Sub LoadReceipt()
        sqL2 = model.LoadReceipt(lblInvoice.Text)
        cmd2 = New OleDbCommand(sqL2, conn)
        dr2 = cmd2.ExecuteReader(CommandBehavior.CloseConnection)
        dgw.Rows.Clear()

        Dim Tong As Double = 0
        getQuantity = 0
        Dim baogomdvt As String

        While dr2.Read()

            If dr2("gopgia") = "" Then
                baogomdvt = dr2("iDescription") & "(" & dr2("dvt") & ")"
            Else
                baogomdvt = dr2("iDescription") & "(" & dr2("gopgia") & ")"
            End If
            dgw.Rows.Add(baogomdvt, dr2("Quantity"), Format(dr2("ItemPrice"), "#,##"), Format(dr2("TotalPrice"), "#,##"))

            Tong = Tong + dr2("TotalPrice")
        End While
        Dim BillSum As Double
        ' The loop also reaches the grid's empty new-row placeholder, whose value adds nothing, as
        ' does the empty text that "#,##" makes of a zero line total.
        ' The "Tổng cộng" row shows the sum before the discount.
        For i = 0 To dgw.RowCount - 1
            BillSum += If(dgw.Rows(i).Cells(3).Value = "", 0, dgw.Rows(i).Cells(3).Value)
        Next
        ' Added after the item rows, so pagination and printing treat it as an ordinary row.
        dgw.Rows.Add("Tổng cộng", "", "", Format(BillSum, "#,##"))

        ' Example: Tong 200,000 with Posgiamgia 10 gives 200,000 * 90 / 100 = 180,000. Rounded to
        ' whole đồng as printed, so that the amount paid compares with it.
        getTongcongtien = Math.Round(Tong * (100 - getGiamgiaFull) / 100, MidpointRounding.AwayFromZero)

        lblTotal.Text = Format(getTongcongtien, "#,##")
        ' Removes thousands separators before converting to words; for example "180,000" becomes
        ' "180000".
        lblTienBangchu.Text = "(Bằng chữ: " & Doctiente.TienBangChu(lblTotal.Text.Replace(".", "").Replace(",", "")) & " đồng)"
        ' Positive means money is still owed and negative means change is due. For example, a
        ' total of 180,000 with 200,000 paid gives -20,000, shown as "Hoàn lại: 20,000".
        getTralai = getTongcongtien - getTienthu

        ' Equal to the total only when nothing was paid; a zero total also lands here, because 0 -
        ' 0 equals 0.
        If getTralai = getTongcongtien Then
            Me.lblChange.Text = "Chưa thanh toán!"
        Else
            If getTralai = 0 Then
                Me.lblChange.Text = "Thanh toán đủ"
            Else
                If getTralai > 0 Then
                    Me.lblChange.Text = "Cần thu thêm: " & Format(getTralai, "#,##")
                Else
                    Me.lblChange.Text = "Hoàn lại: " & Format(getTienthu - getTongcongtien, "#,##")
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the whole job: pick the invoice, load the data, size the rows, print, then close, which
    ''' resets frmPOS.
    ''' </summary>
    Private Sub frmPrintReceipt2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillPrintableArea(PrintDocument1)
        Me.lblTimeDate.Text = Format(Date.Now, "Short Date") & "-" & Format(System.DateTime.Now, "Long Time")
        If checkPrintForm = 1 Then
            Me.lblInvoice.Text = frmPOS.lblInvoiceNo.Text
        End If
        'Thanh toán lại
        If checkPrintForm = 2 Then
            Me.lblInvoice.Text = frmLoadInvoid.IdDonHang
        End If
        ' Each loader has its own Try, so a failure in one still lets the others fill what they
        ' can before printing.
        Try
            ConnDB()
            Try 'Load Information receipt
                LoadInforDonHang()
            Catch ex As Exception
                MsgBox("loi 1")
            End Try
            Try 'Load Information Payment
                GetThanhtoan()
            Catch ex As Exception
                MsgBox("loi 2")
            End Try
            Try 'lOAD ret
                LoadReceipt()
            Catch ex As Exception
                MsgBox("loi 3")
            End Try
            Try 'Load Information Company
                LoadInfoCuahang()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' cmd here is the command left by the last loader that assigned it; conn is closed
            ' whatever happened.
            cmd.Dispose()
            conn.Close()
        End Try
        frmPOS.TextBox1.Focus()
        ' Sizing the rows to their cells, which Mono does not do as they are added.
        dgw.AutoResizeRows()

        ' Raises BeginPrint and then PrintPage for each page before returning, so Close runs only
        ' after the document has been produced.
        PrintDocument1.Print()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closing resets frmPOS for the next sale and clears checkPrintForm, so the form cannot be
    ''' reopened with a stale mode.
    ''' </summary>
    Private Sub frmPrintReceipt2_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        NewTransaction()
        checkPrintForm = 0
    End Sub
    ''' <summary>
    ''' Clears the sale on frmPOS, re-enables item entry, fetches the next invoice number, and
    ''' disables the new-transaction and discount buttons until a new sale starts.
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
        'Don tien bc
        frmPOS.lblDoctienbangchu.Text = "(Số tiền bằng chữ)"

        frmPOS.btnNewTransacation.Enabled = False
        frmPOS.btnNewTransacation.BackgroundImage = Template.inImgRefreshCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        frmPOS.btnDiscount.Enabled = False
        frmPOS.btnDiscount.BackgroundImage = Template.iconImgDiscountCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

        frmPOS.TextBox1.Focus()
    End Sub
    ''' <summary>
    ''' Sets frmPOS's invoice number to one more than the value in the first column of the query
    ''' result, or to 100000000 when the query returns no row.
    ''' </summary>
    Private Sub GetInvoiceNo()
        'xu ly lay invoice 
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetInvoiceNo, conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read() Then
                frmPOS.lblInvoiceNo.Text = Val(dr.Item(0)) + 1
            Else
                'no record, start fresh
                frmPOS.lblInvoiceNo.Text = 100000000
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    Private Sub EnableInput()
        frmPOS.TextBox1.Enabled = True
        frmPOS.dgw.Enabled = True
        frmPOS.btnSearchGiaBan.Enabled = True
        Template.EnabledButtonnFolder(frmPOS.btnSearchGiaBan)
        frmPOS.txtQuantity.Enabled = True
        frmPOS.txtItemGiaBan.Enabled = True
        frmPOS.checkerDiscount.Visible = True
        frmPOS.btnAddDonHang.Enabled = True
        frmPOS.btnAddDonHang.BackgroundImage = Template.IconImgAdd.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

    End Sub
    ''' <summary>
    ''' Maps page index to the grid block it prints. Indexes run band by band: page = vertical band
    ''' * maxPagesWide + column set.
    ''' </summary>
    Dim pages As Dictionary(Of Integer, pageDetails)
    Dim maxPagesWide As Integer
    Dim maxPagesTall As Integer

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        pages = New Dictionary(Of Integer, pageDetails)

        ' The width limit is taken from the printable area's height. The height limit is taken
        ' from its width, less 150, plus the header panel height.
        Dim printableWidth As Integer = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Height) - 0
        Dim printableHeight As Integer = CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width) - 150 + PanelTop.Height
        Dim pageNumber As Integer = 0

        'Figure out which columns will print on what page horizontally
        pages.Add(pageNumber, New pageDetails)

        Dim columnsOnPage As Integer = 0
        Dim width As Integer = dgw.RowHeadersWidth

        ' Packs the columns left to right until the next one would reach printableWidth. For
        ' example, with a row header of 40, columns of 100, 60, 80 and 90, and a limit of 250: 140
        ' and 200 fit, and 280 breaks. Page 0 gets 2 columns, and page 1 starts at column 2 with
        ' 120 then 210, so maxPagesWide is 2.
        For i As Integer = 0 To dgw.Columns.Count - 1

            'if this page is full
            If width + dgw.Columns(i).Width >= printableWidth Then
                'Record number of columns on page
                pages.Item(pageNumber) = New pageDetails With {
                    .columns = columnsOnPage,
                    .rows = 0,
                    .startCol = pages(pageNumber).startCol
                }

                width = dgw.RowHeadersWidth + dgw.Columns(i).Width
                columnsOnPage = 1
                pageNumber += 1

                'Start a new set of pages horizontally
                pages.Add(pageNumber, New pageDetails With {
                    .startCol = i
                })
            Else
                'increase size of field
                width += dgw.Columns(i).Width

                'increase the number of columns on this page
                columnsOnPage += 1
            End If

            If i = dgw.Columns.Count - 1 Then
                'We ran out of columns, so if the columns field hasn't been set yet
                'fill in the number of columns so far on this page
                If pages.Item(pageNumber).columns = 0 Then
                    pages.Item(pageNumber) = New pageDetails With {
                        .columns = columnsOnPage,
                        .rows = 0,
                        .startCol = pages(pageNumber).startCol
                    }
                End If
            End If

        Next

        maxPagesWide = pages.Keys.Max + 1

        pageNumber = 0

        'Now figure out which rows will print on what page vertically
        'Repeat for each set of column pages
        Dim rowsOnPage As Integer = 0
        Dim height As Integer = dgw.ColumnHeadersHeight
        ' Stops one row early to skip the grid's empty new-row placeholder. Rows are stacked below
        ' the column header height in the same way as the columns.
        For i As Integer = 0 To dgw.Rows.Count - 2
            'if this page is full
            If height + dgw.Rows(i).Height >= printableHeight Then
                ' The band is full: record its row count on the first page of the band and on
                ' every other column-set page in it.
                pages.Item(pageNumber) = New pageDetails With {
                    .columns = pages(pageNumber).columns,
                    .rows = rowsOnPage,
                    .startCol = pages(pageNumber).startCol,
                    .startRow = pages(pageNumber).startRow
                }
                For j As Integer = 1 To maxPagesWide - 1
                    pages.Item(pageNumber + j) = New pageDetails With {
                        .columns = pages(pageNumber + j).columns,
                        .rows = rowsOnPage,
                        .startCol = pages(pageNumber + j).startCol,
                        .startRow = pages(pageNumber).startRow
                    }
                Next
                ' Moves to the first page of the next vertical band.
                pageNumber += maxPagesWide

                'Start a new set of pages vertically
                For j As Integer = 0 To maxPagesWide - 1
                    ' Each new band page copies its column range from the matching page of the
                    ' first band and starts at row i.
                    pages.Add(pageNumber + j, New pageDetails With {
                        .columns = pages(j).columns,
                        .rows = 0,
                        .startCol = pages(j).startCol,
                        .startRow = i
                    })
                Next

                height = dgw.ColumnHeadersHeight + dgw.Rows(i).Height
                rowsOnPage = 1
            Else
                'increase size of field
                height += dgw.Rows(i).Height

                'increase the number of rows on this page
                rowsOnPage += 1
            End If

            ' On the last data row, gives a row count to any page of the current band that was not
            ' closed by a break.
            If i = dgw.Rows.Count - 2 Then
                For j As Integer = 0 To maxPagesWide - 1
                    If pages.Item(pageNumber + j).rows = 0 Then
                        'We ran out of rows, so if the rows field hasn't been set yet
                        'fill in the number of rows so far on this page
                        pages.Item(pageNumber + j) = New pageDetails With {
                            .columns = pages(pageNumber + j).columns,
                            .rows = rowsOnPage,
                            .startCol = pages(pageNumber + j).startCol,
                            .startRow = pages(pageNumber + j).startRow
                        }
                    End If
                Next
            End If
        Next

        ' The page count is always a whole multiple of maxPagesWide, because every band adds
        ' maxPagesWide pages.
        maxPagesTall = pages.Count \ maxPagesWide
    End Sub

    'Holds what will print on what page
    Private Structure pageDetails
        Public columns As Integer
        Public rows As Integer
        Public startCol As Integer
        Public startRow As Integer
    End Structure

    ''' <summary>
    ''' Called once per sheet. The header is drawn on every sheet, and the grid block starts below
    ''' it at heightLogo + PanelTop.Height. Only the last sheet gets the footer, because earlier
    ''' sheets exit with HasMorePages set.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim printArea As Rectangle = New Rectangle(0, heightLogo, CInt(PrintDocument1.DefaultPageSettings.PrintableArea.Width), PanelTop.Height)
        Dim cellFormat As StringFormat

        'Left align text in grid cells
        Dim leftAlignFormat As StringFormat = New StringFormat
        ' The later Alignment wins, so text is left-aligned and centred vertically.
        With leftAlignFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Near
        End With

        'Center text in grid cells
        Dim centerFormat As StringFormat = New StringFormat
        With centerFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
        End With

        'Right align text in grid cells
        Dim rightAlignFormat As StringFormat = New StringFormat
        With rightAlignFormat
            .Alignment = StringAlignment.Center
            .LineAlignment = StringAlignment.Center
            .Alignment = StringAlignment.Far
        End With

        'header

        Dim G As Graphics = e.Graphics

        've Logo header ( neu co)
        If heightLogo <> 0 Then
            ' Drawn at x 90, scaled to the picture box size, and skipped when no logo was loaded.
            G.DrawImage(imgLogo.Image, New Rectangle(90, 0, imgLogo.Width, imgLogo.Height))
        End If
        'Ve ten cua hang
        G.DrawString(Me.Label3.Text, Me.Label3.Font, Brushes.Black, New Rectangle(TopLable, heightLogo, PanelTop.Width, Me.Label3.Height), centerFormat)
        ' Header lines sit at fixed offsets of 73 to 248 below the logo. Captions are drawn at
        ' TopLable and their values at TopLableInfor.
        G.DrawString(Me.Label7.Text, Me.Label7.Font, Brushes.Black, New Rectangle(TopLable, 73 + heightLogo, PanelTop.Width, Me.Label7.Height), centerFormat)
        G.DrawString(Me.Label5.Text, Me.Label5.Font, Brushes.Black, New Rectangle(TopLable, 109 + heightLogo, PanelTop.Width, Me.Label5.Height))
        G.DrawString(Me.Label8.Text, Me.Label8.Font, Brushes.Black, New Rectangle(TopLableInfor, 109 + heightLogo, PanelTop.Width, Me.Label8.Height))
        G.DrawString(Me.Label9.Text, Me.Label9.Font, Brushes.Black, New Rectangle(TopLable, 124 + heightLogo, PanelTop.Width, Me.Label9.Height))
        G.DrawString(Me.Label10.Text, Me.Label10.Font, Brushes.Black, New Rectangle(TopLableInfor, 124 + heightLogo, PanelTop.Width, Me.Label10.Height))
        G.DrawString(Me.Label12.Text, Me.Label12.Font, Brushes.Black, New Rectangle(135, 124 + heightLogo, PanelTop.Width, Me.Label12.Height))
        G.DrawString(Me.Label13.Text, Me.Label13.Font, Brushes.Black, New Rectangle(178, 124 + heightLogo, PanelTop.Width, Me.Label13.Height))
        'Ve title cua truyen
        G.DrawString(Me.Label1.Text, Me.Label1.Font, Brushes.Black, New Rectangle(TopLable, 157 + heightLogo, PanelTop.Width, Me.Label1.Height), centerFormat)

        G.DrawString(Me.Label11.Text, Me.Label11.Font, Brushes.Black, New Rectangle(TopLable, 193 + heightLogo, PanelTop.Width, Me.Label4.Height))
        G.DrawString(Me.lblCustomer.Text, Me.lblCustomer.Font, Brushes.Black, New Rectangle(TopLableInfor, 193 + heightLogo, PanelTop.Width, Me.lblInvoice.Height))
        'new line
        G.DrawString(Me.Label4.Text, Me.Label4.Font, Brushes.Black, New Rectangle(TopLable, 212 + heightLogo, PanelTop.Width, Me.Label4.Height))
        G.DrawString(Me.lblInvoice.Text, Me.lblInvoice.Font, Brushes.Black, New Rectangle(TopLableInfor, 212 + heightLogo, PanelTop.Width, Me.lblInvoice.Height))
        G.DrawString(Me.Label6.Text, Me.Label4.Font, Brushes.Black, New Rectangle(TopLable, 230 + heightLogo, PanelTop.Width, Me.Label6.Height))
        G.DrawString(Me.lblEmpName.Text, Me.lblEmpName.Font, Brushes.Black, New Rectangle(TopLableInfor, 230 + heightLogo, PanelTop.Width, Me.lblEmpName.Height))
        G.DrawString(Me.Label2.Text, Me.Label2.Font, Brushes.Black, New Rectangle(TopLable, 248 + heightLogo, PanelTop.Width, PanelTop.Height))
        G.DrawString(Me.lblTimeDate.Text, Me.lblTimeDate.Font, Brushes.Black, New Rectangle(TopLableInfor, 248 + heightLogo, PanelTop.Width, PanelTop.Height))

        'giai phong bo nho
        G = Nothing

        ' Starts at -5 so that, after the row header width is added, the column headers line up
        ' near the cells. The row headers themselves are not printed.
        Dim xpos As Integer = -5
        Dim ypos As Integer = printArea.Bottom

        ' Static, so the page to print next survives between PrintPage calls. It is reset to 0
        ' after the last page so the next print job starts from the beginning.
        Static pageNumber As Integer = 0

        'Print each page until there are no more pages
        For p As Integer = pageNumber To pages.Count - 1

            'Draw row header for this set of pages
            Dim nextArea As Rectangle = New Rectangle(xpos, ypos, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)
            xpos += nextArea.Width
            ypos = printArea.Bottom

            For j As Integer = pages(p).startCol To pages(p).startCol + pages(p).columns - 1
                ' Headers are drawn at xpos - 33, and cells at xpos - 35 from a start of
                ' RowHeadersWidth. Headers therefore sit 3 px left of the cells beneath them.
                nextArea = New Rectangle(xpos - 33, ypos, dgw.Columns(j).Width, dgw.ColumnHeadersHeight)
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, nextArea)
                e.Graphics.DrawRectangle(Pens.White, nextArea)

                ' Only the first column header is left-aligned; the others are centred.
                If j < 1 Then
                    cellFormat = leftAlignFormat
                Else
                    cellFormat = centerFormat
                End If

                e.Graphics.DrawString(Me.dgw.Columns(j).HeaderCell.Value.ToString, Me.dgw.Font, Brushes.Black, nextArea, cellFormat)
                xpos += dgw.Columns(j).Width
            Next

            ypos = printArea.Bottom + dgw.ColumnHeadersHeight
            For i As Integer = pages(p).startRow To pages(p).startRow + pages(p).rows - 1
                xpos = 0 + dgw.RowHeadersWidth

                For j As Integer = pages(p).startCol To pages(p).startCol + pages(p).columns - 1

                    'Align format is used for text in cells
                    If j < 1 Then
                        cellFormat = leftAlignFormat
                    Else
                        If j = 1 Or j = 3 Then
                            cellFormat = centerFormat
                        Else
                            cellFormat = rightAlignFormat
                        End If

                    End If

                    'cell bounds
                    nextArea = New Rectangle(xpos - 35, ypos, dgw.Columns(j).Width, dgw.Rows(i).Height)
                    e.Graphics.DrawRectangle(Pens.White, nextArea)

                    'contents of cell

                    e.Graphics.DrawString(Me.dgw(j, i).Value.ToString(), Me.dgw.DefaultCellStyle.Font, Brushes.Black, nextArea, cellFormat)
                    xpos += dgw.Columns(j).Width
                Next
                ypos += Me.dgw.Rows(i).Height
            Next

            ' Each call prints a single page and returns here, so the footer below the loop is
            ' reached only after the last page.
            If p <> pages.Count - 1 Then
                'increment the page number so it goes on the next sheet of paper
                pageNumber = p + 1

                'indicates there are more pages to print, so this function will be
                'called again
                e.HasMorePages = True
                Exit Sub
            Else
                'reset page number for next printing
                pageNumber = 0
            End If

        Next
        'Draw bottom
        Dim bottomArea As Rectangle = New Rectangle(xpos, ypos, dgw.RowHeadersWidth, dgw.ColumnHeadersHeight)
        G = e.Graphics

        ' Without a discount the discount text is empty and the total sits at +20. With a discount
        ' the discount text is at +20 and the total at +40, so every later line moves down by 20.
        G.DrawString(Me.lbGiamGiaFull.Text, Me.lbGiamGiaFull.Font, Brushes.Black, BottomLable, bottomArea.Bottom + dieukienTp)
        G.DrawString(Me.TotalAmount.Text, Me.TotalAmount.Font, Brushes.Black, BottomLable, bottomArea.Bottom + dieukienTpSub)
        G.DrawString(Me.lblTotal.Text, Me.lblTotal.Font, Brushes.Black, 86, bottomArea.Bottom + dieukienTpSub)
        ' The amount in words is wrapped inside the label's own width and height.
        G.DrawString(Me.lblTienBangchu.Text, Me.lblTienBangchu.Font, Brushes.Black, New Rectangle(BottomLable, bottomArea.Bottom + dieukienTpSub + 20, lblTienBangchu.Width, lblTienBangchu.Height))
        ' The paid amount, the change status and the closing lines follow at fixed steps of +60,
        ' +80, +100, +126 and +143 below the total's offset.
        G.DrawString(Me.Cash.Text, Me.Cash.Font, Brushes.Black, BottomLable, bottomArea.Bottom + dieukienTpSub + 60)
        G.DrawString(Me.lblCash.Text, Me.lblCash.Font, Brushes.Black, 86, bottomArea.Bottom + dieukienTpSub + 60)
        G.DrawString(Me.change.Text, Me.change.Font, Brushes.Black, BottomLable, bottomArea.Bottom + dieukienTpSub + 80)
        G.DrawString(Me.lblChange.Text, Me.lblChange.Font, Brushes.Black, 86, bottomArea.Bottom + dieukienTpSub + 80)
        G.DrawString(Me.lblLine.Text, Me.lblLine.Font, Brushes.Black, 60, bottomArea.Bottom + dieukienTpSub + 100)
        G.DrawString(Me.lblOR.Text, Me.lblOR.Font, Brushes.Black, 90, bottomArea.Bottom + dieukienTpSub + 126)
        G.DrawString(Me.lblThank.Text, Me.lblThank.Font, Brushes.Black, 94, bottomArea.Bottom + dieukienTpSub + 143)

        G = Nothing

    End Sub
End Class
