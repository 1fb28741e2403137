Imports System.Data.OleDb
Public Class frmAvailableStocks
    ''' <summary>
    ''' Running totals of the three quantity columns, reset and rebuilt by TotalLabel after every
    ''' grid reload.
    ''' </summary>
    Dim TongSLNhap As Integer
    Dim TongSLBan As Integer
    Dim TongSLTon As Integer
    ''' <summary>
    ''' Supplies the SQL text for both queries; the form only executes it.
    ''' </summary>
    Private model As New ModelItem
    ''' <summary>
    ''' Fills the grid with every item's stock figures, putting each reader row's six values into
    ''' the grid columns by position, then recomputes the totals.
    ''' </summary>
    Private Sub LoadItems()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.LoadItemsStocks(), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Clearing before reading keeps rows from piling up across refreshes.
            dgw.Rows.Clear()
            While dr.Read
                dgw.Rows.Add(dr("ItemCode"), dr("IDescription"), dr("tongSLNhap"), dr("TongSLBan"), dr("StocksOnHand"), dr("UnitPrice"))
            End While
            TotalLabel()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Works like LoadItems, but the query is built from the search box text, so only matching
    ''' items and their totals appear.
    ''' </summary>
    Private Sub SearchLoadItems()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.SearchLoadItemsStocks(TextBox1.Text), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            dgw.Rows.Clear()
            While dr.Read
                dgw.Rows.Add(dr("ItemCode"), dr("IDescription"), dr("tongSLNhap"), dr("TongSLBan"), dr("StocksOnHand"), dr("UnitPrice"))
            End While
            TotalLabel()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    Private Sub frmAvailableStocks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Scales the images to 50 by 50 pixels for the button backgrounds.
        btnRefresh.BackgroundImage = Template.inImgRefresh.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Button3.BackgroundImage = Template.IconImgSearch.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        LoadItems()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        SearchLoadItems()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        LoadItems()
    End Sub

    ''' <summary>
    ''' Sums the quantity cells by column name. With two rows holding 5 and 3 in SLNhap, lblSumNhap
    ''' shows 8, and an empty grid shows zeros.
    ''' </summary>
    Private Sub TotalLabel()
        TongSLNhap = 0
        TongSLBan = 0
        TongSLTon = 0
        For Each row As DataGridViewRow In dgw.Rows
            TongSLNhap += row.Cells("SLNhap").Value
            TongSLBan += row.Cells("SLBan").Value
            TongSLTon += row.Cells("SLTon").Value
        Next
        lblSumNhap.Text = TongSLNhap
        lblSumBan.Text = TongSLBan
        lblSumTon.Text = TongSLTon
    End Sub
End Class
