Imports System.Globalization

''' <summary>
''' An amount in Indonesian words, as print_invoices prints it: "1,500,000" gives
''' "satu juta lima ratus ribu".
''' </summary>
Module mTerbilang
    Private ReadOnly Satuan() As String = {"", "satu", "dua", "tiga", "empat", "lima", "enam", "tujuh", "delapan", "sembilan", "sepuluh", "sebelas"}

    ''' <summary>
    ''' Takes the amount as text, with the group separators FormatNumber puts in; the fraction is
    ''' dropped.
    ''' </summary>
    Public Function Terbilang(ByVal angka As String) As String
        Dim nilai As Decimal = Math.Truncate(Decimal.Parse(angka, NumberStyles.Number, CultureInfo.CurrentCulture))
        If nilai = 0 Then Return "nol"
        If nilai < 0 Then Return "minus " & Kata(-nilai)
        Return Kata(nilai)
    End Function

    Private Function Kata(ByVal n As Decimal) As String
        Dim hasil As String
        If n < 12 Then
            hasil = Satuan(CInt(n))
        ElseIf n < 20 Then
            hasil = Kata(n - 10) & " belas"
        ElseIf n < 100 Then
            hasil = Kata(Math.Floor(n / 10)) & " puluh " & Kata(n Mod 10)
        ElseIf n < 200 Then
            hasil = "seratus " & Kata(n - 100)
        ElseIf n < 1000 Then
            hasil = Kata(Math.Floor(n / 100)) & " ratus " & Kata(n Mod 100)
        ElseIf n < 2000 Then
            hasil = "seribu " & Kata(n - 1000)
        ElseIf n < 1000000D Then
            hasil = Kata(Math.Floor(n / 1000)) & " ribu " & Kata(n Mod 1000)
        ElseIf n < 1000000000D Then
            hasil = Kata(Math.Floor(n / 1000000D)) & " juta " & Kata(n Mod 1000000D)
        ElseIf n < 1000000000000D Then
            hasil = Kata(Math.Floor(n / 1000000000D)) & " miliar " & Kata(n Mod 1000000000D)
        Else
            hasil = Kata(Math.Floor(n / 1000000000000D)) & " triliun " & Kata(n Mod 1000000000000D)
        End If
        Return hasil.Trim()
    End Function
End Module
