Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' What Mono's Windows Forms lack. Its DataGridView does not size rows to their cells
''' (AutoSizeRowsMode), and text taller than the room its row leaves is not drawn at all:
''' FitGridRows, run while the program is idle, makes the rows of each grid of the open forms tall
''' enough for their text (marks above and below Vietnamese letters measure taller than the font).
''' Printing: PageSettings.PrintableArea, by which the print screens lay
''' out their pages, is never filled: here it is the whole sheet (portrait), as on a PDF printer.
''' And on the printer's own graphics libgdiplus drops most text drawn into a rectangle, so the
''' pages are drawn on images first and the images are printed.
''' Events: a CheckBox whose Checked is set in code raises CheckedChanged but not
''' CheckStateChanged, and a dialog disposed while it is shown leaves the forms that ShowDialog
''' disabled disabled: JoinForms, also run while idle, makes up for both. It also ends a dialog
''' that closed itself while it loaded, which Mono refuses when the dialog was shown from another
''' dialog (that one is still the active form).
''' </summary>
Module MonoWinForms
    Private ReadOnly fittedGrids As New HashSet(Of DataGridView)
    Private ReadOnly joined As New HashSet(Of Control)
    Private ReadOnly closedField As FieldInfo = GetType(Form).GetField("closed", BindingFlags.NonPublic Or BindingFlags.Instance)
    Private ReadOnly closingField As FieldInfo = GetType(Form).GetField("closing", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>What the program runs while idle, from the start (My/ApplicationEvents.vb).</summary>
    Public Sub Install()
        AddHandler Application.Idle, AddressOf FitGridRows
        AddHandler Application.Idle, AddressOf JoinForms
    End Sub

    Public Sub JoinForms(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso joined.Add(f) Then
                AddHandler f.Disposed, AddressOf EnableDisabledByDialog
                ' Mono keeps a closed dialog marked closed when it is shown again (its window made anew).
                AddHandler f.HandleCreated, Sub() closedField.SetValue(f, False)
            End If
            ' Close called, the dialog neither closing nor hidden: its result ends it, as Close gives it on Windows.
            If f.Modal AndAlso f.Visible AndAlso CBool(closedField.GetValue(f)) AndAlso Not CBool(closingField.GetValue(f)) Then f.DialogResult = DialogResult.Cancel
            For Each box In FindControls(Of CheckBox)(f).Where(Function(c) joined.Add(c))
                AddHandler box.CheckedChanged, AddressOf RaiseCheckStateChanged
                AddHandler box.Disposed, Sub() joined.Remove(box)
            Next
        Next
    End Sub

    ' As Form.OnFormClosed does for a dialog that closes.
    Private Sub EnableDisabledByDialog(dialog As Object, e As EventArgs)
        joined.Remove(CType(dialog, Form))
        Dim disabled As ArrayList = GetType(Form).GetField("disabled_by_showdialog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
        For Each f As Form In disabled
            f.Enabled = True
        Next
        disabled.Clear()
    End Sub

    ' When the change came from the Checked setter, not from CheckState's (which raises both).
    Private Sub RaiseCheckStateChanged(box As Object, e As EventArgs)
        Dim setter As MethodBase = New StackTrace().GetFrames().Select(Function(frame) frame.GetMethod()).FirstOrDefault(Function(m) m.DeclaringType Is GetType(CheckBox) AndAlso (m.Name = "set_Checked" OrElse m.Name = "set_CheckState"))
        If setter IsNot Nothing AndAlso setter.Name = "set_Checked" Then GetType(CheckBox).GetMethod("OnCheckStateChanged", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
    End Sub

    Public Sub FitGridRows(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms
            For Each grid In FindControls(Of DataGridView)(f)
                If fittedGrids.Add(grid) Then
                    AddHandler grid.RowsAdded, Sub(g, added)
                                                   For i As Integer = added.RowIndex To added.RowIndex + added.RowCount - 1
                                                       FitRow(grid.Rows(i))
                                                   Next
                                               End Sub
                    AddHandler grid.Disposed, Sub() fittedGrids.Remove(grid)
                    For Each row As DataGridViewRow In grid.Rows
                        FitRow(row)
                    Next
                End If
            Next
        Next
    End Sub

    ' The text is drawn only when its measured height fits inside the cell's padding, its borders
    ' (2) and the 3 pixels that Mono keeps.
    Private Sub FitRow(row As DataGridViewRow)
        If row.DataGridView.AutoSizeRowsMode <> DataGridViewAutoSizeRowsMode.None Then row.DataGridView.AutoResizeRow(row.Index)
        Dim tallest As Integer = row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) Math.Max(c.InheritedStyle.Font.Height + 8, TextRenderer.MeasureText(If(TryCast(c.FormattedValue, String), ""), c.InheritedStyle.Font).Height + c.InheritedStyle.Padding.Vertical + 5)).DefaultIfEmpty(0).Max()
        If row.Height < tallest Then row.Height = tallest
    End Sub

    Private Function FindControls(Of T As Control)(parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) If(TypeOf c Is T, {CType(c, T)}, FindControls(Of T)(c)))
    End Function

    Public Sub FillPrintableArea(ByVal document As PrintDocument)
        Dim page As PageSettings = document.DefaultPageSettings
        If page.PrintableArea.IsEmpty Then
            Dim area As New RectangleF(0, 0, page.PaperSize.Width, page.PaperSize.Height)
            GetType(PageSettings).GetField("printableArea", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(page, area)
            document.PrintController = New ImagePrintController()
        End If
    End Sub

    ' Pages are drawn at twice the printer's 1/100 inch on images the size of the sheet.
    Private Class ImagePrintController
        Inherits PrintController
        Private ReadOnly pages As New List(Of Bitmap)

        Public Overrides Sub OnStartPrint(document As PrintDocument, e As PrintEventArgs)
            pages.Clear()
        End Sub

        Public Overrides Function OnStartPage(document As PrintDocument, e As PrintPageEventArgs) As Graphics
            Dim paper As PaperSize = document.DefaultPageSettings.PaperSize
            Dim landscape As Boolean = document.DefaultPageSettings.Landscape
            Dim image As New Bitmap(2 * If(landscape, paper.Height, paper.Width), 2 * If(landscape, paper.Width, paper.Height))
            pages.Add(image)
            Dim g As Graphics = Graphics.FromImage(image)
            g.Clear(Color.White)
            g.ScaleTransform(2, 2)
            Return g
        End Function

        Public Overrides Sub OnEndPage(document As PrintDocument, e As PrintPageEventArgs)
            e.Graphics.Dispose()
        End Sub

        Public Overrides Sub OnEndPrint(document As PrintDocument, e As PrintEventArgs)
            Dim index As Integer = 0
            Using output As New PrintDocument()
                output.PrinterSettings = document.PrinterSettings
                output.DefaultPageSettings = document.DefaultPageSettings
                output.PrintController = New StandardPrintController()
                AddHandler output.PrintPage,
                    Sub(sender, page)
                        page.Graphics.DrawImage(pages(index), 0, 0, pages(index).Width \ 2, pages(index).Height \ 2)
                        index += 1
                        page.HasMorePages = index < pages.Count
                    End Sub
                output.Print()
            End Using
        End Sub
    End Class
End Module
