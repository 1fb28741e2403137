' Builds SQL text for the Item and StocksIn tables, and for their links to ItemGiaBan and
' POSDetail. No method opens a connection or runs a query, so the caller executes the returned
' string. Most methods also store the text in the shared sqL variable before returning it, so each
' call overwrites the query left there by the previous call. String ids are reduced to numbers
' with Val, and text values pass through SqlText. The stock queries compare Item.StocksOnHand with
' the SLNhapHang quantities summed from StocksIn to get the amount sold.
Imports System.Data.OleDb
Imports RenraVo.ModConVar
Public Class ModelItem
    'Tra du lieu 
    Public Function GetQuantity(ItemNo As String) As String
        ' Val reads only the leading number, so "12" gives 12, "12abc" gives 12, and an empty
        ' string gives 0, which matches ItemNo = 0.
        sqL = "SELECT StocksOnhand FROM Item WHERE ItemNo = " & CStr(Val(ItemNo)) & ""
        Return sqL
    End Function
    'gia nhap hang
    Public Function LoadItemsStocks() As String
        ' tongSLNhap sums every StocksIn.SLNhapHang row for the item, and TongSLBan subtracts what
        ' is still on hand. For example, 50 received with 12 on hand gives 38. An item with no
        ' StocksIn rows gets a Null sum, so both derived columns are Null.
        sqL = " SELECT Item.IDescription,Item.ItemCode, Item.StocksOnHand, Item.UnitPrice,
        (SELECT  sum(StocksIn.SLNhapHang)
        FROM StocksIn where StocksIn.ItemNo=Item.ItemNo) as tongSLNhap,(tongSLNhap-StocksOnHand) as TongSLBan
        FROM Item"
        Return sqL
    End Function
    Public Function SearchLoadItemsStocks(ByVal product_name As String) As String
        ' This is the same derived-quantity query as LoadItemsStocks, filtered by a prefix match
        ' on either description or code. An empty search text becomes LIKE '%' and returns every
        ' item.
        sqL = " SELECT Item.ItemCode,Item.IDescription, Item.StocksOnHand, Item.UnitPrice,
        (SELECT  sum(StocksIn.SLNhapHang)
        FROM StocksIn where StocksIn.ItemNo=Item.ItemNo) as tongSLNhap,(tongSLNhap-StocksOnHand) as TongSLBan
        FROM Item where Item.IDescription LIKE '" & SqlText(product_name) & "%' OR Item.ItemCode LIKE '" & SqlText(product_name) & "%'"
        Return sqL
    End Function
    'Lay so ma vat tu cuoi cung
    Public Function GetMaItemNo() As String
        ' Sorting descending puts the highest ItemNo in the first row, which the caller reads as
        ' the last number used.
        sqL = "SELECT ItemNo from Item Order By ItemNo desc"
        Return sqL
    End Function
    'them hoac cap nhap nhan hang vao bang stocksin
    Public Function AddStocksInUpdating(ByVal ItemNo As String, ByVal StocksIn As String, ByVal CurrentPrice As String, ByVal CurrentVATck As String, ByVal SLNhapHang As String, ByVal TrangThaiDel As String) As String
        ' The StocksIn argument fills the ItemQuantity column. SIDate is written as quoted text in
        ' the current culture's "General Date" form, so its layout depends on the machine's
        ' regional settings.
        sqL = "INSERT INTO StocksIn(ItemNo, ItemQuantity, SIDate, CurrentPrice,CurrentVATck,SLNhapHang,TrangThaiDel) VALUES('" & SqlText(ItemNo) & "', '" & SqlText(StocksIn) & "', '" & Format(Date.Now, "General Date") & "', '" & SqlText(CurrentPrice) & "', '" & SqlText(CurrentVATck) & "', '" & SqlText(SLNhapHang) & "', '" & SqlText(TrangThaiDel) & "')"
        Return sqL
    End Function
    Public Function GetNumRowStocksIn(ByVal ItemNo As String) As String
        ' This counts the receipt rows of one item, with no TrangThaiDel filter, so rows with any
        ' TrangThaiDel value are included.
        sqL = "SELECT COUNT(ItemNo) as soItemNo FROM StocksIn WHERE ItemNo = " & CStr(Val(ItemNo))
        Return sqL
    End Function
    Public Function AddStocksInAdding(ByVal ItemNo As String, ByVal SLNhapHang As String, ByVal CurrentPrice As String, ByVal CurrentVATck As String, ByVal ItemQuantity As String, ByVal TrangThaiDel As String) As String
        ' This inserts the same columns as AddStocksInUpdating, but the parameters come in a
        ' different order. Callers must match this signature, not the column list.
        sqL = "INSERT INTO StocksIn(ItemNo,ItemQuantity, SLNhapHang, SIDate,CurrentPrice,CurrentVATck,TrangThaiDel) VALUES('" & SqlText(ItemNo) & "', '" & SqlText(ItemQuantity) & "', '" & SqlText(SLNhapHang) & "', '" & Format(Date.Now, "General Date") & "', '" & SqlText(CurrentPrice) & "', '" & SqlText(CurrentVATck) & "', '" & SqlText(TrangThaiDel) & "')"
        Return sqL
    End Function
    Public Function UpdateStocksInOption(ByVal ItemNo As String, ByVal bienEdit As String, ByVal GiatriEdit As String) As String
        ' bienEdit is placed in the statement exactly as given, as the column name. Only the value
        ' is quoted. The WHERE clause on ItemNo updates every StocksIn row of that item at once.
        sqL = "UPDATE StocksIn SET " & bienEdit & " = '" & SqlText(GiatriEdit) & "' WHERE ItemNo = " & CStr(Val(ItemNo)) & ""
        Return sqL
    End Function
    Public Function UpdateStocksInOptionmain(ByVal StocksInNo As String, ByVal bienEdit As String, ByVal GiatriEdit As String) As String
        ' This works like UpdateStocksInOption, but it targets the single StocksIn row identified
        ' by StocksInNo.
        sqL = "UPDATE StocksIn SET " & bienEdit & " = '" & SqlText(GiatriEdit) & "' WHERE StocksInNo = " & CStr(Val(StocksInNo)) & ""
        Return sqL
    End Function
    'kiem tra thay doi gia va cap nhap gia hang
    Public Function GetItemNo() As String
        sqL = "SELECT ItemNo From Item Order By ItemNo desc"
        Return sqL
    End Function
    Public Function AddItem(ByVal ItemNo As String, ByVal ItemCode As String, ByVal Description As String, ByVal Quantity As String, ByVal UnitPrice As String, ByVal VATck As String, ByVal MoTaThem As String) As String
        ' Every value, including the numeric ItemNo, StocksOnHand and UnitPrice, is sent as a
        ' quoted literal. The statement relies on the database converting the text to the column
        ' types.
        sqL = "Insert Into Item(ItemNo,ItemCode, iDescription, StocksOnHand, UnitPrice,VATck,MoTaThem) VALUES('" & SqlText(ItemNo) & "','" & SqlText(ItemCode) & "', '" & SqlText(Description) & "', '" & SqlText(Quantity) & "', '" & SqlText(UnitPrice) & "', '" & SqlText(VATck) & "', '" & SqlText(MoTaThem) & "')"
        Return sqL
    End Function
    Public Function UpdateItem(ByVal ItemCode As String, ByVal Description As String, ByVal Quantity As String, ByVal UnitPrice As String, ByVal ItemNo As String, ByVal VATck As String, ByVal MoTaThem As String) As String
        ' This rewrites all editable Item columns of one row. ItemNo is only used to find the row
        ' and is never changed.
        sqL = "UPDATE Item SET ItemCode = '" & SqlText(ItemCode) & "', iDescription = '" & SqlText(Description) & "', StocksOnHand = '" & SqlText(Quantity) & "', UnitPrice = '" & SqlText(UnitPrice) & "', VATck = '" & SqlText(VATck) & "',MoTaThem = '" & SqlText(MoTaThem) & "' WHERE ItemNo = " & CStr(Val(ItemNo)) & ""
        Return sqL
    End Function
    Public Function UpdateItemStocksInQuantity(ByVal ItemNo As String, ByVal Quantity As String) As String
        ' This sets the on-hand figure to the caller's value, not an increment. The caller
        ' computes the new total before calling.
        sqL = "UPDATE Item SET StocksOnHand = '" & SqlText(Quantity) & "' WHERE ItemNo = " & CStr(Val(ItemNo)) & ""
        Return sqL
    End Function
    Public Function UpdateItemStocksInDel(ByVal ItemNo As String, ByVal Quantity As String, ByVal UnitPrice As String, ByVal VATck As String) As String
        sqL = "UPDATE Item SET StocksOnHand = '" & SqlText(Quantity) & "', UnitPrice = '" & SqlText(UnitPrice) & "', VATck = '" & SqlText(VATck) & "' WHERE ItemNo = " & CStr(Val(ItemNo)) & ""
        Return sqL
    End Function
    Public Function UpdateItemStocksInUnitPrice(ByVal ItemNo As String, ByVal UnitPrice As String, ByVal VATck As String) As String
        sqL = "UPDATE Item SET UnitPrice = '" & SqlText(UnitPrice) & "', VATck = '" & SqlText(VATck) & "' WHERE ItemNo = " & CStr(Val(ItemNo)) & ""
        Return sqL
    End Function
    'Xoa hang trong bang hang
    Public Function DeleteItem(ByVal IdValue As Integer) As String
        ' This removes the Item row only. The item's ItemGiaBan and StocksIn rows are removed by
        ' DeleteItem1 and DeleteItemStocks, which take the same id.
        sqL = "DELETE FROM Item WHERE ItemNo = " & CStr(IdValue)
        Return sqL
    End Function
    Public Function DeleteItem1(ByVal IdValue As Integer) As String
        ' This removes every sale price row of the item. DeleteItemBanHangShow in ModelItemGiaBan
        ' removes a single price row instead.
        sqL = "DELETE FROM ItemGiaBan WHERE ItemNo = " & CStr(IdValue)
        Return sqL
    End Function
    Public Function DeleteItemStocks(ByVal IdValue As Integer) As String
        sqL = "DELETE FROM StocksIn WHERE ItemNo = " & CStr(IdValue)
        Return sqL
    End Function
    'Nhap hang vao
    Public Function GetItemRecord(ByVal ItemNo As String) As String
        sqL = "SELECT ItemCode, iDescription, StocksOnHand, UnitPrice,VATck,MoTaThem FROM Item Where ItemNo = " & CStr(Val(ItemNo)) & ""
        Return sqL
    End Function
    'Kiem tra du lieu
    Public Function GetNumRowItem(ByVal ItemNo As String) As String
        ' This counts the item's price rows in ItemGiaBan, not in Item. Zero means no sale price
        ' has been recorded.
        sqL = "SELECT COUNT(ItemNo) as soItemNo FROM ItemGiaBan WHERE ItemNo = " & CStr(Val(ItemNo))
        Return sqL
    End Function
    Public Function GetNumRowItemPOS(ByVal ItemNo As String) As String
        ' This counts invoice lines that use the item. Zero means the item has never been sold.
        sqL = "SELECT COUNT(ItemNo) as soItemNo FROM POSDetail WHERE ItemNo = " & CStr(Val(ItemNo))
        Return sqL
    End Function
    Public Function LoadItemBarcode() As String
        sqL = "SELECT ItemNo, itemCode,iDescription FROM Item Order By iDescription"
        Return sqL
    End Function
    Public Function LoadItem() As String
        sqL = "SELECT ItemNo, itemCode, iDescription, StocksOnHand,UnitPrice,VATck FROM Item Order By iDescription"
        Return sqL
    End Function
    Public Function SearchItemBarcode(ByVal iDescription As String) As String
        sqL = "SELECT ItemNo, itemCode, iDescription FROM Item WHERE iDescription LIKE '" & SqlText(iDescription) & "%' OR itemCode LIKE '" & SqlText(iDescription) & "%' Order By iDescription"
        Return sqL
    End Function
    Public Function SearchLoadItem(ByVal iDescription As String) As String
        sqL = "SELECT ItemNo, itemCode, iDescription, StocksOnHand,UnitPrice,VATck FROM Item WHERE iDescription LIKE '" & SqlText(iDescription) & "%' OR itemCode LIKE '" & SqlText(iDescription) & "%' Order By iDescription"
        Return sqL
    End Function
    'Nhap hang dang chinh
    Public Function DeleteItemStickIn(ByVal IdValue As Integer) As String
        ' This deletes one receipt row by its own key. DeleteItemStocks deletes all receipt rows
        ' of an item.
        sqL = "DELETE FROM StocksIn WHERE StocksInNo = " & CStr(IdValue) & ""
        Return sqL
    End Function
    'Update so luong Stocksin
    Public Function SelectOneDescStocksIn(ByVal product_id As Integer) As String
        ' Only rows with TrangThaiDel = 0 are returned, newest receipt first by StocksInNo. The
        ' integer id is concatenated directly, without Val.
        Return "SELECT StocksInNo,ItemNo, ItemQuantity, CurrentPrice, CurrentVATck, SLNhapHang FROM StocksIn WHERE ItemNo = " & product_id & " and TrangThaiDel=0 ORDER by StocksInNo desc"
    End Function
    'Đếm số đơn hàng nhập kho
    Public Function CountOneDescStocksIn(ByVal product_id As Integer) As String
        ' This counts the same rows that SelectOneDescStocksIn returns, so the count matches that
        ' result set.
        Return "SELECT count(StocksInNo) as soluongSp FROM StocksIn WHERE ItemNo = " & product_id & " and TrangThaiDel=0"
    End Function
    Public Function CheckdelStocksIn() As String
        sqL = "SELECT TrangThaiDel FROM StocksIn"
        Return sqL
    End Function
    Public Function LoadItemsPrintAvailableStocks() As String
        ' Items with zero or negative stock are left out.
        sqL = "SELECT IDescription, UnitPrice, StocksOnHand FROM ITEM Where StocksOnHand > 0 Order By IDescription"
        Return sqL
    End Function
    'Bao cao doanh thu
    Public Function LoadStocksIn(ByVal InvoiceNo As String, ByVal chkDaily As Object, ByVal chkMonthly As Object, Dttime As Object) As String
        ' The base query ends with a WHERE clause that is always present, so each optional filter
        ' can simply be appended starting with AND.
        Dim sqlBasic As String = "
            SELECT  Item.ItemCode,StocksIn.StocksInNo,StocksIn.TrangThaiDel,StocksIn.ItemNo,StocksIn.SIDate,Item.MoTaThem, Item.IDescription,Item.IDescription,StocksIn.CurrentPrice,StocksIn.SLNhapHang,StocksIn.CurrentVATck, StocksIn.ItemQuantity FROM Item INNER JOIN StocksIn ON Item.ItemNo = StocksIn.ItemNo 
        WHERE  Not (Item.ItemNo = 0) "

        Dim sqlConditions As String = ""

        ' An empty search text adds no filter. Otherwise the text matches anywhere inside the code
        ' or the description.
        If InvoiceNo <> "" Then
            sqlConditions = sqlConditions & "AND (Item.ItemCode like '%" & SqlText(InvoiceNo) & "%' or Item.IDescription like '%" & SqlText(InvoiceNo) & "%')"
        End If

        ' Format with "dd" and "MM" gives two digits, so day 5 becomes 05, which the SQL reads as
        ' the number 5. chkDaily and chkMonthly may be any object with a CheckState property.
        If chkDaily.CheckState = CheckState.Checked Then
            sqlConditions = sqlConditions & "AND DAY(StocksIn.SIDate) =" & Format(Dttime, "dd") & " and MONTH(StocksIn.SIDate)=" & Format(Dttime, "MM") & " and Year(StocksIn.SIDate)=" & Format(Dttime, "yyyy")
        End If

        ' If both boxes are checked, both filters are appended and combined with AND, so the
        ' result is the daily result.
        If chkMonthly.CheckState = CheckState.Checked Then
            sqlConditions = sqlConditions & "AND MONTH(StocksIn.SIDate)=" & Format(Dttime, "MM") & " and Year(StocksIn.SIDate)=" & Format(Dttime, "yyyy")
        End If
        Dim sqlOrderBy As String = " Order By StocksIn.SIDate desc"
        Dim fullSQL As String = sqlBasic & sqlConditions & sqlOrderBy
        Return fullSQL
    End Function
    Public Function LoadStocksInBaocao(ByVal batdau, ByVal ketthuc) As String
        Dim sqlBasic As String = "
            SELECT StocksIn.StocksInNo,StocksIn.TrangThaiDel,StocksIn.ItemNo,StocksIn.SIDate,Item.MoTaThem, Item.IDescription,Item.IDescription,StocksIn.CurrentPrice,StocksIn.SLNhapHang,StocksIn.CurrentVATck, StocksIn.ItemQuantity FROM Item INNER JOIN StocksIn ON Item.ItemNo = StocksIn.ItemNo 
        WHERE Year(StocksIn.SIDate)>=" & CStr(Val(batdau)) & " and Year(StocksIn.SIDate)<=" & CStr(Val(ketthuc))
        Return sqlBasic
    End Function
    Public Function LoadSoldItems(ByVal chkDaily, ByVal chkMonthly, ByVal Dttime) As String
        ' If neither box is checked, sqL is not assigned and the method returns whatever text sqL
        ' held from the last call. If both are checked, the monthly query assigned later replaces
        ' the daily one.
        If chkDaily.CheckState = CheckState.Checked Then
            sqL = "
                    SELECT Item.IDescription, Item.VATck, POSDetail.ItemPrice, POSDetail.Quantity, POSDetail.Discount,POS.InvoiceNo,POS.POSDate,POS.POSTime,
POSDetail.gopgia,POSDetail.dvt,
IIf (POSDetail.gopgia='',(POSDetail.itemPrice * (POSDetail.Quantity+(POSDetail.Quantity*Item.VATck/100)))*(100 - POSDetail.Discount)/100,
(POSDetail.itemPrice + POSDetail.itemPrice * Item.VATck/100)*(100 - POSDetail.Discount)/100) as TotalPrice
                FROM Item INNER JOIN (POS INNER JOIN POSDetail ON POS.InvoiceNo = POSDetail.InvoiceNo) ON Item.ItemNo = POSDetail.ItemNo WHERE 
                DAY(POS.POSDate) =" & Format(Dttime, "dd") & " and
                MONTH(POS.POSDate)=" & Format(Dttime, "MM") & " and
               Year(POS.POSDate)=" & Format(Dttime, "yyyy") & " Order By POS.POSDate desc"
        End If
        If chkMonthly.CheckState = CheckState.Checked Then
            sqL = "
                SELECT Item.IDescription, Item.VATck, POSDetail.ItemPrice, POSDetail.Quantity, POSDetail.Discount,POS.InvoiceNo,POS.POSDate,POS.POSTime,
                  POSDetail.gopgia,POSDetail.dvt,
IIf (POSDetail.gopgia='',(POSDetail.itemPrice * (POSDetail.Quantity+(POSDetail.Quantity*Item.VATck/100)))*(100 - POSDetail.Discount)/100,
(POSDetail.itemPrice + POSDetail.itemPrice * Item.VATck/100)*(100 - POSDetail.Discount)/100) as TotalPrice
                FROM Item INNER JOIN (POS INNER JOIN POSDetail ON POS.InvoiceNo = POSDetail.InvoiceNo) ON Item.ItemNo = POSDetail.ItemNo WHERE 
               MONTH(POS.POSDate)=" & Format(Dttime, "MM") & " and
               Year(POS.POSDate)=" & Format(Dttime, "yyyy") & "  Order By POS.POSDate desc"
        End If
        Return sqL
    End Function
    Private Shared Function SqlText(ByVal value As String) As String
        ' Nothing becomes an empty string, and each single quote is doubled so the value stays
        ' inside its quoted SQL literal. For example, O'Neil becomes O''Neil.
        Return If(value, "").Replace("'", "''")
    End Function
End Class
