' Builds SQL text for invoices stored in POS, their lines in POSDetail and their payments in
' Payment. The caller executes the returned string. The search query adds up each invoice's line
' totals with the same per-line formula used for the detail lines, then applies the invoice-level
' discount Posgiamgia. Optional filters for text, day and month are appended to a base WHERE
' clause. Three separate delete statements clear an invoice from POS, Payment and POSDetail.
Imports RenraVo.ModConVar
Public Class modelLoadInvoid
    Public Function LoadInvoidSearch(ByVal InvoiceNo As String, ByVal chkDaily As Object, ByVal chkMonthly As Object, Dttime As Object) As String
        ' The subquery adds the line totals, then applies Posgiamgia as a percentage. For example,
        ' lines of 209 and 104.5 with Posgiamgia 10 give 313.5 × 0.9 = 282.15. Thanhtoantien comes
        ' from the Payment row with the same invoice number.
        Dim sqlBasic As String = "
                SELECT Customer.CustName, POS.InvoiceNo, POS.POSDate,POS.Posgiamgia,
 (SELECT sum((IIf(POSDetail.gopgia='',(POSDetail.itemPrice * (POSDetail.Quantity+(POSDetail.Quantity*Item.VATck/100)))*(100 - POSDetail.Discount)/100,0
  ))) 
  + sum((IIf(not(POSDetail.gopgia=''),
  ((POSDetail.itemPrice)+(POSDetail.itemPrice*Item.VATck/100))*(100 - POSDetail.Discount)/100
  ,0)))
   FROM Item INNER JOIN POSDetail ON Item.ItemNo = POSDetail.ItemNo WHERE POSDetail.InvoiceNo = POS.InvoiceNo)*(100-POS.Posgiamgia)/100 as TongtienTT ,
                (SELECT Payment.Thanhtoan FROM Payment WHERE Payment.InvoiceNo = POS.InvoiceNo) as Thanhtoantien
                FROM Customer INNER JOIN POS ON Customer.CustomerNo = POS.CustomerNo where not(POS.InvoiceNo = '') "

        Dim sqlConditions As String = ""
        ' An empty search text adds no filter. Otherwise it matches inside either the invoice
        ' number or the customer name.
        If InvoiceNo <> "" Then
            sqlConditions = sqlConditions & "AND (POS.InvoiceNo like '%" & SqlText(InvoiceNo) & "%' or Customer.CustName like '%" & SqlText(InvoiceNo) & "%')"
        End If

        If chkDaily.CheckState = CheckState.Checked Then
            sqlConditions = sqlConditions & "AND DAY(POS.POSDate) =" & Format(Dttime, "dd") & " and MONTH(POS.POSDate)=" & Format(Dttime, "MM") & " and Year(POS.POSDate)=" & Format(Dttime, "yyyy")
        End If

        ' If both day and month are checked, both filters apply, and the result equals the daily
        ' result.
        If chkMonthly.CheckState = CheckState.Checked Then
            sqlConditions = sqlConditions & "AND MONTH(POS.POSDate)=" & Format(Dttime, "MM") & " and Year(POS.POSDate)=" & Format(Dttime, "yyyy")
        End If
        Dim sqlOrderBy As String = " Order By POS.InvoiceNo desc"
        Dim fullSQL As String = sqlBasic & sqlConditions & sqlOrderBy
        Return fullSQL
    End Function
    ''' <summary>
    ''' This is declared without an As clause, so it returns Object holding the query string. The
    ''' first row holds the largest InvoiceNo.
    ''' </summary>
    Public Function LoadInvoidId()
        Dim query As String = "SELECT InvoiceNo from POS Order By InvoiceNo desc"
        Return query
    End Function
    Public Function LoadInvoidDetailItem(ByVal invoidno As String) As String
        ' The TotalPrice rule is the same as in ModelItem.LoadSoldItems. The invoice number is
        ' compared as quoted text, and lines are listed newest first by POSDetailNo.
        sqL = "
        SELECT Item.IDescription, POSDetail.ItemPrice, POSDetail.Quantity,Item.VATck,POSDetail.Discount,POSDetail.gopgia,POSDetail.dvt,
IIf(POSDetail.gopgia='',
((POSDetail.itemPrice * (POSDetail.Quantity+(POSDetail.Quantity*Item.VATck/100)))*(100 - POSDetail.Discount)/100),
((POSDetail.itemPrice + POSDetail.itemPrice * Item.VATck/100)*(100 - POSDetail.Discount)/100)
)as TotalPrice FROM Item INNER JOIN POSDetail ON Item.ItemNo = POSDetail.ItemNo where POSDetail.InvoiceNo='" & SqlText(invoidno) & "' Order By POSDetail.POSDetailNo desc"
        Return sqL
    End Function
    Public Function DeletePOSInvoid(ByVal IdValue As Integer) As String
        ' The integer is converted to text and quoted because InvoiceNo is compared as text. This
        ' removes the invoice header only. DeletePOSInvoid1 and DeletePOSInvoid2 clear the payment
        ' and the lines of the same invoice.
        sqL = "DELETE FROM POS WHERE InvoiceNo = '" & CStr(IdValue) & "'"
        Return sqL
    End Function
    Public Function DeletePOSInvoid1(ByVal IdValue As Integer) As String
        sqL = "DELETE FROM Payment WHERE InvoiceNo = '" & CStr(IdValue) & "'"
        Return sqL
    End Function

    Public Function DeletePOSInvoid2(ByVal IdValue As Integer) As String
        sqL = "DELETE FROM POSDetail WHERE InvoiceNo = '" & CStr(IdValue) & "'"
        Return sqL
    End Function
    Private Shared Function SqlText(ByVal value As String) As String
        ' Nothing becomes an empty string, and each single quote is doubled so the value stays
        ' inside its quoted literal.
        Return If(value, "").Replace("'", "''")
    End Function

End Class
