' Builds SQL text for sale prices stored in ItemGiaBan, which can hold several price rows per
' Item. The methods fill the shared sqL variable and return it, and the caller executes the
' returned string. The item-header queries read code and description from Item. The price queries
' read, count, add or delete ItemGiaBan rows, either by the item's ItemNo or by the price row's
' own GbItemNo.
Imports RenraVo.ModConVar
Public Class ModelItemGiaBan
    Public Function GetItemRecordGiaBan(ByVal IdHang As String) As String
        sqL = "SELECT itemCode, iDescription FROM Item Where ItemNo = " & CStr(Val(IdHang))
        Return sqL
    End Function
    Public Function GetItemDescGiaBan(ByVal IdHang As String) As String
        ' Sorting by GbItemNo descending puts the most recently added price first.
        sqL = "SELECT GiaBan FROM ItemGiaBan Where ItemNo = " & CStr(Val(IdHang)) & " Order By GbItemNo Desc"
        Return sqL
    End Function
    Public Function GetItemCOUNTGiaBan(ByVal ItemNo As String, ByVal GiaBan As String) As String
        ' Str always uses a period as the decimal separator and adds a leading space for
        ' non-negative numbers. For example, "15000" becomes " 15000", which the SQL accepts. The
        ' count tells the caller whether this exact price already exists for the item.
        sqL = "SELECT COUNT(ItemNo) as soItemNo FROM ItemGiaBan Where ItemNo = " & CStr(Val(ItemNo)) & " and GiaBan = " & Str(Val(GiaBan))
        Return sqL
    End Function
    Public Function AddGiaBan(ByVal IdHang As String, ByVal Soluong As String, ByVal GiaBan As String, ByVal Mota As String) As String
        ' All four values are sent as quoted text.
        sqL = "INSERT INTO ItemGiaBan(ItemNo,SoLuong,GiaBan,Mota) VALUES('" & SqlText(IdHang) & "', '" & SqlText(Soluong) & "','" & SqlText(GiaBan) & "', '" & SqlText(Mota) & "')"
        Return sqL
    End Function
    'Hien thi bo sung bang gia ban-Load Hang
    Public Function LoadItem() As String
        sqL = "SELECT ItemNo, itemCode, iDescription, StocksOnHand,UnitPrice,VATck FROM Item Order By iDescription"
        Return sqL
    End Function
    Public Function SearchLoadItem(ByVal SearchHang As String) As String
        sqL = "SELECT ItemNo, itemCode, iDescription, StocksOnHand,UnitPrice,VATck FROM Item WHERE iDescription LIKE '" & SqlText(SearchHang) & "%' OR itemCode LIKE '" & SqlText(SearchHang) & "%' Order By iDescription"
        Return sqL
    End Function
    'Hien thi bo sung bang gia ban-Load Hang
    Public Function GetItemRecordGiaBanShow(ByVal IdHang As String) As String
        ' The inner join returns nothing for an item that has no ItemGiaBan rows, even though the
        ' item exists.
        sqL = "SELECT Item.ItemCode, Item.IDescription,ItemGiaBan.GbItemNo,ItemGiaBan.SoLuong, ItemGiaBan.GiaBan, ItemGiaBan.Mota
            FROM Item INNER JOIN ItemGiaBan ON Item.ItemNo = ItemGiaBan.ItemNo
             Where ItemGiaBan.ItemNo = " & CStr(Val(IdHang)) & ""
        Return sqL
    End Function
    'Hien thi bo sung bang bang Gia Ban
    Public Function GetItemInforGiaBanShow(ByVal IdHang As String) As String
        sqL = "SELECT itemCode, iDescription FROM Item Where ItemNo = " & CStr(Val(IdHang)) & ""
        Return sqL
    End Function
    Public Function DeleteItemBanHangShow(ByVal IdValue As Integer) As String
        ' This deletes one price row by its own key, not every price row of the item.
        sqL = "DELETE FROM ItemGiaBan WHERE GbItemNo = " & CStr(IdValue) & ""
        Return sqL
    End Function
    Private Shared Function SqlText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function
End Class
