''' <summary>
''' Đọc tiền bằng chữ, and the KeyPress filters of the number and money boxes.
''' </summary>
Public Class Doctiente
    Private Shared ReadOnly ChuSo() As String = {"không", "một", "hai", "ba", "bốn", "năm", "sáu", "bảy", "tám", "chín"}
    Private Shared ReadOnly DonVi() As String = {"", " nghìn", " triệu"}

    ''' <summary>
    ''' The amount, given as digits (separators already stripped), in Vietnamese words:
    ''' "1250000" gives "Một triệu hai trăm năm mươi nghìn". Empty or zero gives "Không".
    ''' </summary>
    Public Shared Function TienBangChu(ByVal sotien As String) As String
        Dim so As String = New String(If(sotien, "").Where(Function(c) Char.IsDigit(c)).ToArray()).TrimStart("0"c)
        If so = "" Then Return "Không"
        Dim ketqua As String = ""
        Dim nhom As Integer = 0
        ' Groups of three digits from the right: đơn vị, nghìn, triệu, tỷ, then nghìn tỷ ...
        Do While so <> ""
            Dim batdau As Integer = Math.Max(0, so.Length - 3)
            Dim baSo As Integer = CInt(so.Substring(batdau))
            so = so.Substring(0, batdau)
            If baSo > 0 Then
                Dim ten As String = DonVi(nhom Mod 3) & String.Concat(Enumerable.Repeat(" tỷ", nhom \ 3))
                ketqua = DocBaSo(baSo, so <> "") & ten & If(ketqua = "", "", " " & ketqua)
            End If
            nhom += 1
        Loop
        Return Char.ToUpper(ketqua(0)) & ketqua.Substring(1)
    End Function

    ' Reads 0-999; a group that is not the leading one says its zero hundreds ("không trăm").
    Private Shared Function DocBaSo(ByVal baSo As Integer, ByVal coSoTruoc As Boolean) As String
        Dim tram As Integer = baSo \ 100, chuc As Integer = (baSo \ 10) Mod 10, donvi As Integer = baSo Mod 10
        Dim chu As New List(Of String)
        If tram > 0 OrElse coSoTruoc Then chu.Add(ChuSo(tram) & " trăm")
        If chuc = 0 Then
            If donvi > 0 AndAlso chu.Count > 0 Then chu.Add("linh")
        ElseIf chuc = 1 Then
            chu.Add("mười")
        Else
            chu.Add(ChuSo(chuc) & " mươi")
        End If
        If donvi = 1 AndAlso chuc > 1 Then
            chu.Add("mốt")
        ElseIf donvi = 5 AndAlso chuc > 0 Then
            chu.Add("lăm")
        ElseIf donvi > 0 Then
            chu.Add(ChuSo(donvi))
        End If
        Return String.Join(" ", chu)
    End Function

    ''' <summary>KeyPress filter of a number box: digits and editing keys only.</summary>
    Public Sub pNumDecOnly(ByVal e As KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>KeyPress filter of a money box: digits, editing keys and the grouping marks.</summary>
    Public Sub pNumDecOnlyTienTe(ByVal e As KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) AndAlso e.KeyChar <> "."c AndAlso e.KeyChar <> ","c Then e.Handled = True
    End Sub
End Class
