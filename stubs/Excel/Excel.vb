' Stand-in for Microsoft Excel driven through Microsoft.Office.Interop.Excel: the members the
' program calls, over NPOI, which reads .xls and .xlsx and writes them for real. A visible Excel
' has no window here: what it would show of a workbook it opened is written to that file, and
' opening a workbook it already shows brings that one up again, as Excel does.
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace Global.Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignCenter = -4108
    End Enum

    Public Enum XlLineStyle
        xlContinuous = 1
        xlDouble = -4119
    End Enum

    Public Enum XlBorderWeight
        xlMedium = -4138
    End Enum

    Public Enum XlColorIndex
        xlColorIndexAutomatic = -4105
    End Enum

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Friend ReadOnly Shown As New Dictionary(Of String, Workbook)
        Public Property DisplayAlerts As Boolean = True
        Public Property Visible As Boolean

        ''' <summary>
        ''' Does nothing here, while Excel's Quit ends the Excel application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly app As Application

        Friend Sub New(app As Application)
            Me.app = app
        End Sub

        ''' <summary>
        ''' template is ignored here, whereas Excel would base the new workbook on it.
        ''' </summary>
        Public Function Add(Optional template As Object = Nothing) As Workbook
            Dim book As New NPOI.XSSF.UserModel.XSSFWorkbook()
            book.CreateSheet("Sheet1")
            Return New Workbook(book, Nothing)
        End Function

        Public Function Open(fileName As String) As Workbook
            Dim path As String = System.IO.Path.GetFullPath(fileName)
            Dim book As Workbook = Nothing
            If app.Visible AndAlso app.Shown.TryGetValue(path, book) Then
                book.Changed()
                Return book
            End If
            book = New Workbook(WorkbookFactory.Create(New MemoryStream(File.ReadAllBytes(path))), If(app.Visible, path, Nothing))
            If app.Visible Then app.Shown(path) = book
            Return book
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Book As IWorkbook
        Private ReadOnly shownIn As String
        Private ReadOnly styles As New Dictionary(Of String, ICellStyle)

        Friend Sub New(book As IWorkbook, shownIn As String)
            Me.Book = book
            Me.shownIn = shownIn
        End Sub

        Public ReadOnly Property Sheets(name As String) As Worksheet
            Get
                Return New Worksheet(Me, Book.GetSheet(Enumerable.Range(0, Book.NumberOfSheets).Select(Function(i) Book.GetSheetName(i)).First(Function(n) n.Equals(name, StringComparison.OrdinalIgnoreCase))))
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return New Worksheet(Me, Book.GetSheetAt(Book.ActiveSheetIndex))
            End Get
        End Property

        ''' <summary>
        ''' Does nothing here, unlike Excel, which closes the workbook; a shown workbook stays in
        ''' Shown, so Open gives it back.
        ''' </summary>
        Public Sub Close()
        End Sub

        ' A copy of the cell's style changed by change, made once for each style and change.
        Friend Sub Restyle(cell As ICell, key As String, change As Action(Of ICellStyle))
            Dim name As String = cell.CellStyle.Index & key
            If Not styles.ContainsKey(name) Then
                Dim style As ICellStyle = Book.CreateCellStyle()
                style.CloneStyleFrom(cell.CellStyle)
                change(style)
                styles(name) = style
            End If
            cell.CellStyle = styles(name)
        End Sub

        Friend Sub Changed()
            If shownIn IsNot Nothing Then SaveAs(shownIn)
        End Sub

        ''' <summary>
        ''' DisplayAlerts is never read: an existing file is overwritten without the prompt Excel
        ''' gives when alerts are on.
        ''' </summary>
        Friend Sub SaveAs(fileName As String)
            Using file As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                Book.Write(file)
            End Using
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Workbook As Workbook
        Friend ReadOnly Sheet As ISheet

        Friend Sub New(workbook As Workbook, sheet As ISheet)
            Me.Workbook = workbook
            Me.Sheet = sheet
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, New CellRangeAddress(0, 1048575, 0, 16383))
            End Get
        End Property

        Public ReadOnly Property Range(cell1 As Object, cell2 As Object) As Range
            Get
                Dim first As New CellReference(CStr(cell1).ToUpperInvariant()), last As New CellReference(CStr(cell2).ToUpperInvariant())
                Return New Range(Me, New CellRangeAddress(first.Row, last.Row, first.Col, last.Col))
            End Get
        End Property

        Public Sub SaveAs(fileName As String)
            Workbook.SaveAs(fileName)
        End Sub
    End Class

    Public Class Range
        Private ReadOnly sheet As Worksheet
        Private ReadOnly area As CellRangeAddress

        Friend Sub New(sheet As Worksheet, area As CellRangeAddress)
            Me.sheet = sheet
            Me.area = area
        End Sub

        ''' <summary>The cell at row and column (from 1) of the range; setting it sets its value.</summary>
        Default Public Property Item(row As Integer, column As Integer) As Object
            Get
                Return New Range(sheet, New CellRangeAddress(area.FirstRow + row - 1, area.FirstRow + row - 1, area.FirstColumn + column - 1, area.FirstColumn + column - 1))
            End Get
            Set(value As Object)
                CType(Item(row, column), Range).Value = value
            End Set
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return Me
            End Get
        End Property

        Friend ReadOnly Property Book As IWorkbook
            Get
                Return sheet.Workbook.Book
            End Get
        End Property

        ''' <summary>
        ''' Reads only the first cell of the range, whereas Excel returns a two-dimensional array
        ''' for a multi-cell range.
        ''' </summary>
        Public Property Value As Object
            Get
                Dim row As IRow = sheet.Sheet.GetRow(area.FirstRow)
                Dim cell As ICell = If(row Is Nothing, Nothing, row.GetCell(area.FirstColumn))
                If cell Is Nothing Then Return Nothing
                Select Case If(cell.CellType = CellType.Formula, cell.CachedFormulaResultType, cell.CellType)
                    Case CellType.Numeric
                        Return cell.NumericCellValue
                    Case CellType.Boolean
                        Return cell.BooleanCellValue
                    Case CellType.String
                        Return cell.StringCellValue
                End Select
                Return Nothing
            End Get
            Set(value As Object)
                For Each cell In EachCell()
                    If IsNumeric(value) AndAlso Not TypeOf value Is String Then
                        cell.SetCellValue(CDbl(value))
                    Else
                        cell.SetCellValue(If(value Is Nothing, "", CStr(value)))
                    End If
                Next
                sheet.Workbook.Changed()
            End Set
        End Property

        ''' <summary>
        ''' The value is ignored and every cell is centred, where Excel applies the alignment given.
        ''' </summary>
        Public WriteOnly Property HorizontalAlignment As Object
            Set(value As Object)
                Restyle("center", Sub(style) style.Alignment = NPOI.SS.UserModel.HorizontalAlignment.Center)
            End Set
        End Property

        Public ReadOnly Property Font As RangeFont
            Get
                Return New RangeFont(Me)
            End Get
        End Property

        Public ReadOnly Property Borders As RangeBorders
            Get
                Return New RangeBorders(Me)
            End Get
        End Property

        ''' <summary>
        ''' weight, colorIndex and color are ignored, and any line style but xlDouble draws a medium
        ''' edge, where Excel uses each argument.
        ''' </summary>
        Public Sub BorderAround(lineStyle As Object, weight As Object, colorIndex As Object, color As Object)
            Dim edge As BorderStyle = If(CInt(lineStyle) = XlLineStyle.xlDouble, BorderStyle.Double, BorderStyle.Medium)
            Dim book As Workbook = sheet.Workbook
            For Each cell In EachCell()
                If cell.RowIndex = area.FirstRow Then book.Restyle(cell, "top" & edge, Sub(style) style.BorderTop = edge)
                If cell.RowIndex = area.LastRow Then book.Restyle(cell, "bottom" & edge, Sub(style) style.BorderBottom = edge)
                If cell.ColumnIndex = area.FirstColumn Then book.Restyle(cell, "left" & edge, Sub(style) style.BorderLeft = edge)
                If cell.ColumnIndex = area.LastColumn Then book.Restyle(cell, "right" & edge, Sub(style) style.BorderRight = edge)
            Next
            book.Changed()
        End Sub

        Friend Sub Restyle(key As String, change As Action(Of ICellStyle))
            For Each cell In EachCell()
                sheet.Workbook.Restyle(cell, key, change)
            Next
            sheet.Workbook.Changed()
        End Sub

        Private Iterator Function EachCell() As IEnumerable(Of ICell)
            For r As Integer = area.FirstRow To area.LastRow
                Dim row As IRow = If(sheet.Sheet.GetRow(r), sheet.Sheet.CreateRow(r))
                For c As Integer = area.FirstColumn To area.LastColumn
                    Yield If(row.GetCell(c), row.CreateCell(c))
                Next
            Next
        End Function
    End Class

    Public Class RangeFont
        Private ReadOnly range As Range

        Friend Sub New(range As Range)
            Me.range = range
        End Sub

        Public WriteOnly Property Bold As Boolean
            Set(value As Boolean)
                ' A new default font replaces the cell's font, so its name and size are reset too,
                ' where Excel changes only the weight.
                range.Restyle("bold" & value, Sub(style)
                                                  Dim font As IFont = range.Book.CreateFont()
                                                  font.IsBold = value
                                                  style.SetFont(font)
                                              End Sub)
            End Set
        End Property
    End Class

    Public Class RangeBorders
        Private ReadOnly range As Range

        Friend Sub New(range As Range)
            Me.range = range
        End Sub

        Public WriteOnly Property LineStyle As Object
            Set(value As Object)
                ' Any value but xlDouble draws thin lines, where Excel draws the style given.
                Dim line As BorderStyle = If(CInt(value) = XlLineStyle.xlDouble, BorderStyle.Double, BorderStyle.Thin)
                range.Restyle("borders" & line, Sub(style)
                                                    style.BorderTop = line
                                                    style.BorderBottom = line
                                                    style.BorderLeft = line
                                                    style.BorderRight = line
                                                End Sub)
            End Set
        End Property
    End Class

End Namespace
