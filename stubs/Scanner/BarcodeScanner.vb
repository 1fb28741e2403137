' Stand-in for the USB_Barcode_Scanner library. A USB scanner is a keyboard: it types the code
' into the focused box and ends it with Enter. BarcodeScanned hands on what was typed into the box
' up to that Enter.
Namespace Global.USB_Barcode_Scanner

    Public Class BarcodeScannerEventArgs
        Inherits EventArgs
        Public ReadOnly Property Barcode As String

        Public Sub New(barcode As String)
            Me.Barcode = barcode
        End Sub
    End Class

    Public Class BarcodeScanner
        Public Event BarcodeScanned As EventHandler(Of BarcodeScannerEventArgs)
        Private ReadOnly typed As New Text.StringBuilder()

        Public Sub New(box As TextBox)
            AddHandler box.KeyPress, AddressOf OnKeyPress
        End Sub

        Private Sub OnKeyPress(sender As Object, e As KeyPressEventArgs)
            If e.KeyChar = ChrW(Keys.Enter) Then
                If typed.Length > 0 Then RaiseEvent BarcodeScanned(Me, New BarcodeScannerEventArgs(typed.ToString()))
                typed.Clear()
            ElseIf Not Char.IsControl(e.KeyChar) Then
                typed.Append(e.KeyChar)
            End If
        End Sub
    End Class

End Namespace
