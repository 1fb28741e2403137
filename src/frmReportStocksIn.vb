Imports System.Data.OleDb

''' <summary>
''' Form that lists stock-in records in dgw, totals them into labels, and lets a user delete a row
''' whose column 11 reads "Yes".
''' </summary>
Public Class frmReportStocksIn
    ''' <summary>
    ''' model only builds SQL text for each query; the form runs the strings it returns on the
    ''' shared connection.
    ''' </summary>
    Private model As New ModelItem
    ''' <summary>
    ''' Rebuilds the grid from the query that model.LoadStocksIn builds from the search text, the
    ''' two period checkboxes and a date, then refreshes the totals. Any error shows its message,
    ''' and Finally disposes the command and closes the connection.
    ''' </summary>
    Private Sub LoadStocksIn(ByVal InvoiceNoS As String, ByVal chkDaily1 As Object, ByVal chkMonthly1 As Object, ByVal Dttime As Object)
        Try

            ConnDB()
            cmd = New OleDbCommand(sqL, conn)

            cmd = New OleDb.OleDbCommand(model.LoadStocksIn(InvoiceNoS, chkDaily1, chkMonthly1, Dttime), conn)

            ' CloseConnection makes closing the reader also close conn; conn.Close in Finally
            ' covers the error path.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Clearing first makes every load replace the grid instead of appending to it.
            dgw.Rows.Clear()
            Dim SoLuongNhap As Double = 0
            Dim GhichuVAT As Double
            Dim OPrice As Double
            Dim dgwlenght As Double = 0
            While dr.Read
                ' The shown quantity falls back to ItemQuantity when SLNhapHang is null or zero,
                ' e.g. SLNhapHang 0 and ItemQuantity 5 give 5.
                If dr("SLNhapHang").Equals(DBNull.Value) Then
                    SoLuongNhap = dr("ItemQuantity")
                ElseIf dr("SLNhapHang") = 0 Then
                    SoLuongNhap = dr("ItemQuantity")
                Else
                    SoLuongNhap = dr("SLNhapHang")
                End If
                ' CurrentPrice is treated as VAT-inclusive, and OPrice strips the percentage:
                ' CurrentPrice 110 with CurrentVATck 10 gives GhichuVAT 0.1 and OPrice 100.
                If Not dr("CurrentVATck").Equals(DBNull.Value) Then
                    GhichuVAT = dr("CurrentVATck") / 100
                    OPrice = dr("CurrentPrice") / (1 + GhichuVAT)
                Else
                    GhichuVAT = 0
                    If Not dr("CurrentPrice").Equals(DBNull.Value) Then
                        OPrice = dr("CurrentPrice") / (1 + GhichuVAT)
                    Else
                        OPrice = 0
                    End If

                End If
                Dim GhiChuDel As String
                Dim Colimg As Image
                ' The "Yes" text becomes cell 11, which dgw_CellClick checks before allowing a
                ' delete; the image fills cell 13.
                If dr("TrangThaiDel") = 1 Then
                    GhiChuDel = "Yes"
                    Colimg = inImgDel
                Else
                    GhiChuDel = "No"
                    Colimg = inImgDelNo
                End If
                ' A record with no price counts at 0.
                Dim CurrentPrice As Double = If(dr("CurrentPrice").Equals(DBNull.Value), 0, dr("CurrentPrice"))
                ' The cell order must match the grid's columns, since other handlers read cells 1,
                ' 11 and 12 by index. With OPrice 100, price 110 and quantity 5, the row gets 50
                ' (550 − 500), then 500, then 550.
                dgw.Rows.Add(dr("SIDate"), dr("IDescription"), OPrice, dr("CurrentVATck"), SoLuongNhap, CurrentPrice * SoLuongNhap - OPrice * SoLuongNhap, OPrice * SoLuongNhap, CurrentPrice * SoLuongNhap, dr("StocksInNo"), dr("ItemNo"), dr("CurrentPrice"), GhiChuDel, dr("MoTaThem"), Colimg, dr("ItemQuantity"))
            End While


            ' Totals are summed from the grid itself, so they match the rows just loaded.
            TotalLabel()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmReportStocksInPrint.Show()
    End Sub
    ''' <summary>
    ''' Returns soluongSp from the first row of the model's count query for ItemNo, or 0 when no row
    ''' comes back; errors show in a message box.
    ''' </summary>
    Function CountOneDescStocksIn(ByVal ItemNo As String) As Integer
        Try
            ConnDB()
            cmd = New OleDbCommand(model.CountOneDescStocksIn(ItemNo), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read Then
                Return dr("soluongSp")
            Else
                Return 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The last computed totals, reset at the start of every TotalLabel call.
    ''' </summary>
    Dim TongSLNhap As Integer
    Dim TongTienVAT, TongTienMua, TongTienChi As Double
    ''' <summary>
    ''' Sums four named columns over every grid row and writes them to the labels. The cell values
    ''' are added with VB's implicit conversion.
    ''' </summary>
    Private Sub TotalLabel()
        TongSLNhap = 0
        TongTienMua = 0
        TongTienVAT = 0
        TongTienChi = 0
        For Each dr As DataGridViewRow In dgw.Rows
            TongSLNhap += dr.Cells("SLNhap").Value
            TongTienMua += dr.Cells("Tongcongtien").Value
            TongTienVAT += dr.Cells("TienVAT").Value
            TongTienChi += dr.Cells("Thanhtien").Value
        Next
        lblSumNhap.Text = TongSLNhap
        lblSumMua.Text = TongTienMua
        lblSumVAT.Text = TongTienVAT
        lblSumMuaVAT.Text = TongTienChi
        ' Format with "#,##" turns zero into an empty string, so zero totals are written as 0
        ' directly. Other totals get group separators, e.g. 1234567 becomes 1,234,567 under a
        ' culture that uses commas.
        If TongTienMua = 0 Then
            lblSumMua.Text = 0
        Else
            lblSumMua.Text = Format(TongTienMua, "#,##")
        End If
        If TongTienVAT = 0 Then
            lblSumVAT.Text = 0
        Else
            lblSumVAT.Text = Format(TongTienVAT, "#,##")
        End If
        If TongTienChi = 0 Then
            lblSumMuaVAT.Text = 0
        Else
            lblSumMuaVAT.Text = Format(TongTienChi, "#,##")
        End If
    End Sub

    Private Sub frmReportStocksIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the box was unchecked, checking it runs chkMonthly_CheckedChanged, which clears
        ' chkDaily and TextBox1 before the first load.
        chkMonthly.Checked = True

        btnRefresh.BackgroundImage = inImgRefresh.GetThumbnailImage(50, 50, Nothing, System.IntPtr.Zero)
        Button3.BackgroundImage = IconImgSearch.GetThumbnailImage(50, 50, Nothing, System.IntPtr.Zero)
        LoadStocksIn(TextBox1.Text, chkDaily, chkMonthly, Date.Now)
        btnXuatExcel.BackgroundImage = IconImgExcel.GetThumbnailImage(50, 50, Nothing, System.IntPtr.Zero)
        Button1.BackgroundImage = IconImgPrint.GetThumbnailImage(50, 50, Nothing, System.IntPtr.Zero)
        Button3.BackgroundImage = IconImgSearch.GetThumbnailImage(50, 50, Nothing, System.IntPtr.Zero)
    End Sub
    ''' <summary>
    ''' Shows cell 12 as the tooltip of the description cell. A header row (index -1) or a null
    ''' value throws, and that exception is swallowed.
    ''' </summary>
    Private Sub dgw_CellMouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgw.CellMouseEnter

        If e.ColumnIndex = 1 Then
            If dgw.RowCount > 0 Then
                Try
                    dgw.Rows(e.RowIndex).Cells(1).ToolTipText = dgw.Rows(e.RowIndex).Cells(12).Value.ToString()
                Catch ex As Exception

                End Try
            End If
        End If

    End Sub
    ''' <summary>
    ''' The delete runs in this order. First it reads the item's stock-in number, price and VAT by
    ''' ItemNo. Next it deletes the row's record by StocksInNo. If that removed something, it may
    ''' set TrangThaiDel 1 on the record read first. Then it passes the row's quantity and the saved
    ''' price and VAT to UpdateItemStocksInDel, and finally reloads the grid.
    ''' </summary>
    Private Sub dgw_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgw.CellClick
        If dgw.Columns(e.ColumnIndex).Name.ToString = "btnDel" Then

            If Not e.RowIndex = -1 Then

                If dgw.Rows(e.RowIndex).Cells(11).Value = "Yes" Then
                    Select Case MsgBox("Bạn có muốn xóa Sản phẩm: " & dgw.Rows(e.RowIndex).Cells(1).Value & " không ?", MsgBoxStyle.YesNo, "Delete")
                        Case MsgBoxResult.Yes
                            Try
                                Dim StocksInNoS As String = ""
                                Dim CurrentPriceS As String = ""
                                Dim CurrentVATckS As String = ""

                                ConnDB()


                                Try
                                    'Select StocksInNo Value
                                    cmd3 = New OleDbCommand(model.SelectOneDescStocksIn(dgw.Rows(e.RowIndex).Cells("ItemNo").Value), conn)
                                    dr3 = cmd3.ExecuteReader(CommandBehavior.CloseConnection)
                                    If dr3.Read Then
                                        ' If no row is found, the three strings stay empty and are
                                        ' passed on as they are.
                                        StocksInNoS = dr3("StocksInNo")
                                        CurrentPriceS = dr3("CurrentPrice")
                                        CurrentVATckS = dr3("CurrentVATck")
                                    End If

                                Catch ex As Exception
                                    ' Leaving here means no delete or update is attempted.
                                    MsgBox("loi1111")
                                    Exit Sub
                                End Try
                                sqL = model.DeleteItemStickIn(dgw.Rows(e.RowIndex).Cells("StocksInNo").Value)
                                cmd = New OleDbCommand(sqL, conn)
                                Dim i As Integer = cmd.ExecuteNonQuery
                                If i > 0 Then
                                    ' The count is taken after the delete, so more than 1 means at
                                    ' least two records still exist for this item.
                                    If CountOneDescStocksIn(CStr(dgw.Rows(e.RowIndex).Cells("ItemNo").Value)) > 1 Then

                                        cmd1 = New OleDbCommand(model.UpdateStocksInOptionmain(StocksInNoS, "TrangThaiDel", 1), conn)
                                        cmd1.ExecuteNonQuery()
                                    End If
                                    cmd2 = New OleDbCommand(model.UpdateItemStocksInDel(dgw.Rows(e.RowIndex).Cells("ItemNo").Value, dgw.Rows(e.RowIndex).Cells("ItemQuantity").Value, CurrentPriceS, CurrentVATckS), conn)
                                    cmd2.ExecuteNonQuery()
                                    MsgBox("Đã xóa lịch sử sản phẩm sản phẩm: " & dgw.Rows(e.RowIndex).Cells(1).Value, MsgBoxStyle.Information, "Xóa lịch sử")
                                End If

                                ' The reload forces the monthly view, as Refresh does.
                                chkMonthly.Checked = True
                                LoadStocksIn(TextBox1.Text, chkDaily, chkMonthly, Date.Now)
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            Finally
                                cmd.Dispose()
                                conn.Close()
                            End Try
                        Case MsgBoxResult.No

                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        chkMonthly.Checked = True
        LoadStocksIn(TextBox1.Text, chkDaily, chkMonthly, Date.Now)
    End Sub

    ''' <summary>
    ''' Checking daily unchecks monthly and clears the search text. Unchecking changes nothing, so
    ''' both boxes can end up off.
    ''' </summary>
    Private Sub chkDaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDaily.CheckedChanged
        If chkDaily.CheckState = CheckState.Checked Then
            chkMonthly.CheckState = CheckState.Unchecked
            TextBox1.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Mirror of chkDaily_CheckedChanged: the two period boxes exclude each other, and checking
    ''' either clears the search text.
    ''' </summary>
    Private Sub chkMonthly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMonthly.CheckedChanged
        If chkMonthly.CheckState = CheckState.Checked Then
            chkDaily.CheckState = CheckState.Unchecked
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Emptied by a period being checked, the search keeps that period.
        If TextBox1.Text = "" Then Exit Sub
        ' Typed search text turns off both periods, so LoadStocksIn receives the text with both
        ' boxes unchecked.
        chkDaily.CheckState = CheckState.Unchecked
        chkMonthly.CheckState = CheckState.Unchecked
    End Sub

    ''' <summary>
    ''' Only this search passes the picker's date; load, refresh and delete pass Date.Now.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        LoadStocksIn(TextBox1.Text, chkDaily, chkMonthly, DateTimePicker1.Value)
    End Sub

End Class
