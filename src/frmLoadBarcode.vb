Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports GemBox.Spreadsheet
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

''' <summary>
''' Lists items from the database in a grid with Code128 barcode images cached as PNG files in one
''' folder, lets the user filter, tick rows singly or all at once, and collects the ticked rows'
''' codes into barcodes before opening the print form. Loading generates and saves any missing
''' image, while searching only reads existing files and otherwise shows a placeholder. Both queries
''' use the shared conn, cmd and dr, and close the connection through
''' CommandBehavior.CloseConnection and their Finally blocks.
''' </summary>
Public Class frmLoadBarcode
    Private model As New ModelItem
    Dim loadImgBarcode As String = "C:\\Welmemex.WELLALIN\barcode\"
    ''' <summary>
    ''' Cleared and refilled on each print click from the ticked rows' product_idIn cells.
    ''' </summary>
    Public barcodes As New List(Of String)
    Sub LoadItemBarcode()
        Try
            ' The folder must exist before the loop, or the Save call for a missing image would
            ' throw.
            If Not Directory.Exists(loadImgBarcode) Then
                Directory.CreateDirectory(loadImgBarcode)
            End If

            ConnDB()
            cmd = New OleDbCommand(model.LoadItemBarcode(), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()

            Dim p As Bitmap
            Do While dr.Read()
                ' The file name is the folder plus the item code, so code A01 maps to A01.png in
                ' that folder.
                If File.Exists(loadImgBarcode & dr("ItemCode") & ".png") = True Then
                    p = Image.FromFile(loadImgBarcode & dr("ItemCode") & ".png")
                Else
                    ' This row keeps the placeholder; the PNG saved below only appears on a later
                    ' load.
                    p = Template.iconImgNoImages
                    GeneratorBarcode(dr("ItemCode").ToString)
                    ' If encoding failed, picBarcode.Image is still Nothing, so Save throws and
                    ' the Catch ends the load with only the rows added so far.
                    picBarcode.Image.Save(loadImgBarcode + dr("ItemCode").ToString + ".png", Imaging.ImageFormat.Png)
                    ' Disposing and clearing the image lets the next missing item start from an
                    ' empty picture box.
                    picBarcode.Image.Dispose()
                    picBarcode.Image = Nothing
                End If

                ' Column order is tick box (unticked), code, description, image, then ItemNo
                ' twice.
                dgw.Rows.Add(False, dr("ItemCode"), dr("iDescription"), p, dr("ItemNo"), dr("ItemNo"))

            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    Private Sub SearchItemBarcode()
        Try
            ConnDB()
            ' Runs on every keystroke through TextChanged, replacing the grid with the filtered
            ' rows.
            cmd = New OleDbCommand(model.SearchItemBarcode(TextBox1.Text), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            Dim p As Bitmap
            Do While dr.Read()
                If File.Exists(loadImgBarcode & dr("ItemCode") & ".png") = True Then
                    p = Image.FromFile(loadImgBarcode & dr("ItemCode") & ".png")
                Else
                    p = Template.iconImgNoImages

                End If

                dgw.Rows.Add(False, dr("ItemCode"), dr("iDescription"), p, dr("ItemNo"), dr("ItemNo"))

            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Any encoding exception is swallowed, so picBarcode.Image is simply left unchanged.
    ''' </summary>
    Private Sub GeneratorBarcode(ByVal Txt As String)
        Dim b = New MessagingToolkit.Barcode.BarcodeEncoder
        b.CustomLabel = Txt
        Try
            picBarcode.Image = New Bitmap(b.Encode(MessagingToolkit.Barcode.BarcodeFormat.Code128, Txt))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' EditedFormattedValue also counts a tick the user has made but not yet committed in the
    ''' current cell.
    ''' </summary>
    Public Function GetCheckedRows(ByVal dgv As DataGridView, ByVal col As Integer) As List(Of DataGridViewRow)
        Dim rows As List(Of DataGridViewRow) = New List(Of DataGridViewRow)
        For i As Integer = 0 To dgv.RowCount - 1
            ' Every row's column 4, the first ItemNo copy, is blanked during the scan whatever col
            ' is.
            dgv.Item(4, i).Value = Nothing
            Dim cell = TryCast(dgv.Item(col, i), DataGridViewCheckBoxCell)
            If cell.EditedFormattedValue Then
                rows.Add(dgv.Rows(i))
            End If

        Next
        Return rows
    End Function
    Private Sub frmLoadBarcode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadItemBarcode()
        printImgBarcode.BackgroundImage = Template.IconImgPrint.GetThumbnailImage(50, 50, Nothing, Nothing)
        checkAll.Checked = False
    End Sub

    Private Sub printImgBarcode_Click(sender As Object, e As EventArgs) Handles printImgBarcode.Click
        Try
            barcodes.Clear()
            For Each r As DataGridViewRow In GetCheckedRows(dgw, 0)
                With r
                    Dim txt As String = .Cells("product_idIn").Value
                    ' Copies the value into product_idOut so the row records what was sent to
                    ' printing.
                    .Cells("product_idOut").Value = txt
                    barcodes.Add(txt)
                End With
            Next

            ' With no ticked rows the print form is not opened and an error box appears.
            If barcodes.Count > 0 Then
                My.Forms.frmLoadBarcodePrint.Show()
            Else
                MsgBox("Bạn chưa chọn mặc hàng để in!!!", MsgBoxStyle.Critical, "Thông báo")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        SearchItemBarcode()
    End Sub

    Private Sub checkAll_CheckStateChanged(sender As Object, e As EventArgs) Handles checkAll.CheckStateChanged
        ' Unticking clears every row, including ticks set by hand.
        If checkAll.Checked = True Then
            For Each dr As DataGridViewRow In dgw.Rows
                dgw(0, dr.Index).Value = True
            Next
        Else
            For Each dr As DataGridViewRow In dgw.Rows
                dgw(0, dr.Index).Value = False
            Next
        End If
    End Sub
End Class
