Option Explicit On

Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

''' <summary>
''' Form that builds catalog items from rows in the dgw grid, or saves a blank Excel template when
''' the grid's columns don't match the expected headers.
''' </summary>
Public Class frmImportExcel
    ''' <summary>
    ''' Item code built for the current row as "SP" followed by setItemNo, so item number 42 gets
    ''' the code "SP42".
    ''' </summary>
    Dim setItemCode As String
    ''' <summary>
    ''' Item number for the current row: the value read by SetFromDbItemNo plus one, recomputed
    ''' before each insert.
    ''' </summary>
    Dim setItemNo As Integer
    Dim model As New ModelItem
    Private Sub frmImportExcel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnSave.BackgroundImage = IconImgSave.GetThumbnailImage(50, 50, Nothing, New System.IntPtr)


    End Sub
    ''' <summary>
    ''' Creates a new workbook whose four bold header cells match, text for text, the headers
    ''' btnSave_Click checks for, draws borders on A1:D40 and asks where to save it as .xlsx.
    ''' </summary>
    Private Sub SaveMauimport()
        Try

            Dim xlapp As New Excel.Application
            Dim xlbook As Excel.Workbook
            Dim xlsheet As Excel.Worksheet
            Dim oMissing As Object = System.Reflection.Missing.Value
            xlbook = xlapp.Workbooks.Add(oMissing)
            xlsheet = xlbook.Sheets("sheet1")

            xlsheet.Cells(1, 1) = "Tên sản phẩm"
            xlsheet.Cells(1, 2) = "Số lượng"
            xlsheet.Cells(1, 3) = "Đơn giá"
            xlsheet.Cells(1, 4) = "Vat (%)"
            Dim range As Excel.Range = xlsheet.Range("a1", "d1")
            range.Font.Bold = True
            Dim range2 As Excel.Range = xlsheet.Range("a1", "d40")
            PlaceBordersOnEachCell(range2)
            Dim ranges As Excel.Range = xlsheet.Range("a1", "d40")
            ranges.BorderAround(Excel.XlLineStyle.xlDouble, Excel.XlBorderWeight.xlMedium, Excel.XlColorIndex.xlColorIndexAutomatic, System.Reflection.Missing.Value)
            Dim Save As New SaveFileDialog()
            Save.Filter = "Excel-2007|*.xlsx"
            Save.Title = "Save File"
            ' The workbook is closed and Excel quit whether or not the user picked a file; only
            ' the success message depends on the choice.
            Dim saved As Boolean = Save.ShowDialog() = DialogResult.OK
            If saved Then xlsheet.SaveAs(Save.FileName)
            xlbook.Close()
            xlapp.Quit()
            ' Each COM wrapper is released explicitly so the Excel process started above isn't
            ' kept alive by references held in .NET.
            ReleaseObject(xlapp)
            ReleaseObject(xlbook)
            ReleaseObject(xlsheet)
            If saved Then MsgBox("Đã tạo mẫu cho  bạn", MsgBoxStyle.Information, "Thông báo!")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Imports only when the grid has at least one row and its first four column headers equal the
    ''' template headers exactly; any other layout offers the template instead.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If (dgw.RowCount <= 0) Then
            MsgBox("Chưa có sản phẩm nào để thêm !", MsgBoxStyle.Critical, "Thông báo!!!")
            Exit Sub
        End If
        If (dgw.Columns.Item(0).HeaderText = "Tên sản phẩm" And dgw.Columns.Item(1).HeaderText = "Số lượng" And dgw.Columns.Item(2).HeaderText = "Đơn giá" And dgw.Columns.Item(3).HeaderText = "Vat (%)") Then
            AddSpFromExcel()
            Exit Sub

        End If
        MsgBox("Mẫu bạn chưa đúng để import CSDL lên database, vui lòng lưu mẫu dưới đây để sử dụng", MsgBoxStyle.Information, "Thông báo!")


        SaveMauimport()

    End Sub
    ''' <summary>
    ''' For every grid row this inserts an item, then a stock-in record and a selling-price record
    ''' when the quantity isn't zero; on success it clears the grid and closes the form, and on any
    ''' error it shows the message and stops at that row.
    ''' </summary>
    Private Sub AddSpFromExcel()
        Dim model2 As New ModelItemGiaBan()

        Try

            ConnDB()
            For Each row As DataGridViewRow In dgw.Rows
                ' The number is queried again for each row, so each insert in the loop gets the
                ' next number after the previous one.
                setItemNo = SetFromDbItemNo() + 1
                setItemCode = "SP" & setItemNo


                'Thêm tblitem
                Dim thsoluong As Integer
                Dim thdongia As Double

                ' Empty cells arrive as DBNull and are treated as 0; other values are converted
                ' implicitly to the declared types.
                If IsDBNull(row.Cells(1).Value) = True Then
                    thsoluong = 0
                Else
                    thsoluong = row.Cells(1).Value
                End If


                If IsDBNull(row.Cells(2).Value) = True Then
                    thdongia = 0
                Else
                    thdongia = row.Cells(2).Value
                End If
                Dim thphantram As Integer
                If IsDBNull(row.Cells(3).Value) = True Then
                    thphantram = 0
                Else
                    ' The VAT percentage is held as an Integer, so a fractional value is rounded
                    ' to a whole number here.
                    thphantram = row.Cells(3).Value
                End If
                sqL1 = model.AddItem(setItemNo, setItemCode, row.Cells(0).Value.ToString, thsoluong, thdongia, thphantram, "")
                cmd1 = New OleDb.OleDbCommand(sqL1, conn)
                cmd1.ExecuteNonQuery()


                'thêm stockInAdding
                If (Not (thsoluong = 0)) Then
                    ' A zero quantity means no stock was received, so only the item row is
                    ' written.
                    sqL2 = model.AddStocksInAdding(setItemNo, thsoluong, thdongia, thphantram, 0, 0)
                    cmd2 = New OleDb.OleDbCommand(sqL2, conn)
                    cmd2.ExecuteNonQuery()
                    '================thêm giá bán cho sản phẩm============================'
                    sqL3 = model2.AddGiaBan(setItemNo, thsoluong, thdongia, "")
                    cmd3 = New OleDb.OleDbCommand(sqL3, conn)
                    cmd3.ExecuteNonQuery()
                End If

            Next
            MsgBox("Thêm hàng hóa thành công", MsgBoxStyle.Information, "From Excel")
            dgw.Rows.Clear()
            MyBase.Dispose()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The shared connection is closed whether the loop finished or failed partway.
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Runs model.GetItemNo on the shared connection and returns the first column of its first row,
    ''' or 0 when no row comes back, so the first item imported into an empty table gets number 1.
    ''' The reader is opened with CloseConnection, so closing it also closes conn.
    ''' </summary>
    Private Function SetFromDbItemNo()

        cmd = New OleDb.OleDbCommand(model.GetItemNo(), conn)
        dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)

        If (dr.Read()) Then
            SetFromDbItemNo = CInt(dr.Item(0))
        Else
            SetFromDbItemNo = 0
        End If
    End Function

    Private Sub PlaceBordersOnEachCell(ByVal pRange As Excel.Range)
        pRange.Cells.Borders.LineStyle = Excel.XlLineStyle.xlContinuous
    End Sub
    ''' <summary>
    ''' Releases one COM reference, then forces a garbage collection.
    ''' </summary>
    Public Shared Sub ReleaseObject(ByVal obj As Object)

        Try

            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)

        Catch ex As Exception

            obj = Nothing

        Finally

            GC.Collect()

        End Try

    End Sub

    ''' <summary>
    ''' Empties the grid whenever the form closes, including the close that follows a successful
    ''' import.
    ''' </summary>
    Private Sub frmImportExcel_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        dgw.Rows.Clear()
        MyBase.Dispose()
    End Sub
End Class
