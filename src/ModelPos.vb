Imports System.Data.OleDb
Imports MessagingToolkit.Barcode
Imports GemBox.Spreadsheet
Imports Usb.Barcode.USBBarcode
Imports Newtonsoft.Json
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net.Mail

''' <summary>
''' Every method here builds SQL text and runs nothing. Most also store the text in sqL before
''' returning it, so sqL then holds the last statement built by one of them.
''' </summary>
Public Class ModelPos

    '----------------------------------- BEGIN MODEL POS -----------------------------------

    Function GetQuantity(ItemNo As String) As String
        ' ItemNo is placed without quotes, so it must be numeric text. An empty string leaves
        ' "ItemNo = " with nothing after it, and the statement then fails to parse.
        sqL = "SELECT StocksOnhand FROM Item WHERE ItemNo = " & ItemNo & ""
        Return sqL
    End Function

    Function GetFullName(StaffID As String) As String
        sqL = "SELECT * FROM Staff WHERE StaffID = " & StaffID
        Return sqL
    End Function

    Function GetInvoiceNo() As String
        ' The descending order puts the largest InvoiceNo in the first row. An empty POS table
        ' gives no rows.
        sqL = "SELECT InvoiceNo FROm POS Order By InvoiceNo desc"
        Return sqL
    End Function
    Function loadDovitinh() As String
        sqL = "SELECT * FROm POS_dvt Order By sttdvt desc"
        Return sqL
    End Function
    ' Customers and units of measure; the values go in as parameters, in the order of the ?.
    Function LoadCustomer() As String
        Return "SELECT CustomerNo, CustName FROM Customer WHERE CustName LIKE ? ORDER BY CustName"
    End Function
    Function GetCustomerNo() As String
        Return "SELECT CustomerNo FROM Customer ORDER BY CustomerNo DESC"
    End Function
    Function AddCustomer() As String
        Return "INSERT INTO Customer(CustomerNo, CustName) VALUES(?, ?)"
    End Function
    Function AddDovitinh() As String
        Return "INSERT INTO POS_dvt(tendvt) VALUES(?)"
    End Function
    Function DeleteDovitinh() As String
        Return "DELETE FROM POS_dvt WHERE sttdvt = ?"
    End Function
    Function GetItemInfo(ItemNo As String) As String
        ' Returns the same four columns as GetItemCodeInfo but matches on ItemNo, which is placed
        ' unquoted and must be numeric text.
        sqL = "SELECT ItemCode, IDescription, itemNo,VATck FROM ITEM Where ItemNo = " & ItemNo & ""
        Return sqL
    End Function

    ' The item code goes in as a parameter.
    Function GetItemCodeInfo() As String
        sqL = "SELECT ItemCode, IDescription, itemNo,VATck FROM ITEM Where ItemCode = ?"
        Return sqL
    End Function

    Function AddPOS(InvoiceNo As String, CustomerNo As String, StaffID As String, Posgiamgia As String) As String
        ' POSDate and POSTime come from the clock at build time and are written as text in the
        ' current culture's short date and long time formats. StaffID and Posgiamgia are unquoted,
        ' so they must be numeric text.
        sqL = "INSERT INTO POS(InvoiceNo, POSDate, POSTime, CustomerNo,StaffID,Posgiamgia) VALUES('" & InvoiceNo & "', '" & Format(Date.Now, "Short Date") & "', '" & Format(Date.Now, "Long Time") & "', '" & CustomerNo & "'," & StaffID & "," & Posgiamgia & ")"
        Return sqL
    End Function

    Function sqLAddAllPosDetail(InvoiceNo As String, ItemNo As String, itemPrice As String, Quantity As String, Discount As String, gopgia As String, dvt As String) As String
        ' Every value is written as a quoted literal, numbers included. The receipt and report
        ' queries take a gopgia of '' as the case where price is multiplied by quantity.
        sqL = "INSERT INTO POSDetail(InvoiceNo, ItemNo, itemPrice, Quantity, Discount,gopgia,dvt) Values('" & InvoiceNo & "', '" & ItemNo & "', '" & itemPrice & "', '" & Quantity & "', '" & Discount & "', '" & gopgia & "', '" & dvt & "')"
        Return sqL
    End Function

    Function sqLUpdatePostStocksOnHand(StocksOnHand As String, ItemNo As String) As String
        ' Subtracts the amount from the stored value in one statement, so no prior read is needed.
        ' Nothing stops the result going below zero, and a negative amount adds stock.
        sqL = "Update Item SET StocksOnHand = stocksOnHand - '" & StocksOnHand & "' WHERE ItemNo = " & ItemNo
        Return sqL
    End Function

    Function AddPAYMENT(InvoiceNo As String, Thanhtoan As String) As String
        sqL = "INSERT INTO PAYMENT(InvoiceNo,[Thanhtoan]) VALUES('" & InvoiceNo & "','" & Thanhtoan & "')"
        Return sqL
    End Function

    Function LoadInforDonHang(InvoiceNo As String) As String
        sqL = "SELECT Customer.CustName, Staff.Fullname, POS.POSDate, POS.POSTime, POS.Posgiamgia, POS.InvoiceNo
                FROM Staff INNER JOIN (Customer INNER JOIN POS ON Customer.CustomerNo = POS.CustomerNo) ON Staff.StaffID = POS.StaffID
                WHERE POS.InvoiceNo = '" & InvoiceNo & "'"
        Return sqL
    End Function

    Function GetThanhtoan(InvoiceNo As String) As String
        sqL = "SELECT * FROM Payment WHERE InvoiceNo = '" & InvoiceNo & "'"
        Return sqL
    End Function

    Function sqLUpdatePayment(InvoiceNo As String, Thanhtoan As String) As String
        ' Unlike AddPAYMENT, Thanhtoan is placed unquoted here, so it must be numeric text. Every
        ' Payment row with this InvoiceNo is changed.
        sqL = "Update Payment SET Thanhtoan = " & Thanhtoan & " WHERE InvoiceNo = '" & InvoiceNo & "'"
        Return sqL
    End Function

    Function LoadReceipt(InvoiceNo As String) As String
        ' TotalPrice has two branches. When gopgia = '' it is
        ' price*(qty+qty*VAT/100)*(100-discount)/100, so price 10, qty 3, VATck 10 and discount 5
        ' give 10*3.3*0.95 = 31.35. Otherwise quantity is left out, giving (10+1)*0.95 = 10.45.
        sqL = "SELECT Item.IDescription, POSDetail.Quantity, POSDetail.ItemPrice, POSDetail.Discount, POSDetail.InvoiceNo,Item.VATck,POSDetail.gopgia,POSDetail.dvt,
IIf (POSDetail.gopgia='',(POSDetail.itemPrice * (POSDetail.Quantity+(POSDetail.Quantity*Item.VATck/100)))*(100 - POSDetail.Discount)/100,
(POSDetail.itemPrice + POSDetail.itemPrice * Item.VATck/100)*(100 - POSDetail.Discount)/100) as TotalPrice
                FROM Item INNER JOIN POSDetail ON Item.ItemNo = POSDetail.ItemNo WHERE  POSDetail.InvoiceNo = '" & InvoiceNo & "' ORDER By Item.IDescription"
        Return sqL
    End Function
    Function LoadSoldItemsReport(InvoiceNo As String, chkDaily As Object, chkMonthly As Object, Dttime As Object) As String
        ' The fixed condition not(POS.InvoiceNo = '') gives every optional filter a clause to
        ' follow with AND. This text ends in a space so that the first filter joins it cleanly.
        ' TotalPrice is computed as in LoadReceipt.
        Dim sqL1 As String = "
        Select Item.IDescription, Item.VATck, POSDetail.ItemPrice, POSDetail.Quantity, POSDetail.Discount,POS.InvoiceNo,POS.POSDate,POS.POSTime,POSDetail.gopgia,POSDetail.dvt,
IIf (POSDetail.gopgia='',(POSDetail.itemPrice * (POSDetail.Quantity+(POSDetail.Quantity*Item.VATck/100)))*(100 - POSDetail.Discount)/100,
(POSDetail.itemPrice + POSDetail.itemPrice * Item.VATck/100)*(100 - POSDetail.Discount)/100) as TotalPrice
                FROM Customer INNER JOIN (Item INNER JOIN (POS INNER JOIN POSDetail ON POS.InvoiceNo = POSDetail.InvoiceNo) ON Item.ItemNo = POSDetail.ItemNo) ON Customer.CustomerNo = POS.CustomerNo
                where not(POS.InvoiceNo = '') "
        Dim sqL2 As String = ""
        ' The search text goes in as two parameters (invoice number, customer name), both "%text%".
        If Not InvoiceNo = "" Then sqL2 = sqL2 & "AND (POS.InvoiceNo like ? or Customer.CustName like ?)"
        ' chkDaily and chkMonthly are used late bound, so each needs a CheckState property at run
        ' time. "dd" and "MM" give digits such as 07, which SQL reads as 7. If both boxes are
        ' checked, both filters are added.
        If chkDaily.CheckState = CheckState.Checked Then sqL2 = sqL2 & "AND DAY(POS.POSDate) =" & Format(Dttime, "dd") & " and MONTH(POS.POSDate)=" & Format(Dttime, "MM") & " and Year(POS.POSDate)=" & Format(Dttime, "yyyy")
        If chkMonthly.CheckState = CheckState.Checked Then sqL2 = sqL2 & "AND MONTH(POS.POSDate)=" & Format(Dttime, "MM") & " and Year(POS.POSDate)=" & Format(Dttime, "yyyy")
        Dim sqL3 As String = " Order By POS.InvoiceNo desc"
        Dim sqLMain As String
        sqLMain = sqL1 + sqL2 + sqL3
        Return sqLMain
    End Function
    Function LoadSoldItemsReportBaocao(ByVal batdau As String, ketthuc As String) As String
        ' Year(POSDate) is compared with unquoted batdau and ketthuc, and both bounds are
        ' inclusive, so equal values select one year. This query has no optional filters and no
        ' ORDER BY, and it omits dvt.
        Dim sqL1 As String = "
        Select Item.IDescription, Item.VATck, POSDetail.ItemPrice, POSDetail.Quantity, POSDetail.Discount,POS.InvoiceNo,POS.POSDate,POS.POSTime,POSDetail.gopgia,              
IIf (POSDetail.gopgia='',(POSDetail.itemPrice * (POSDetail.Quantity+(POSDetail.Quantity*Item.VATck/100)))*(100 - POSDetail.Discount)/100,
(POSDetail.itemPrice + POSDetail.itemPrice * Item.VATck/100)*(100 - POSDetail.Discount)/100) as TotalPrice
                FROM Item INNER JOIN (POS INNER JOIN POSDetail ON POS.InvoiceNo = POSDetail.InvoiceNo) ON Item.ItemNo = POSDetail.ItemNo
                where Year(POS.POSDate)>=" & batdau & " and Year(POS.POSDate)<=" & ketthuc
        Return sqL1
    End Function

End Class
'----------------------------------- END MODEL POS -----------------------------------
