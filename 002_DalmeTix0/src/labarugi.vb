''' <summary>
''' Profit and loss: the month and year to report on; Cetak opens print_labarugi, which reads them
''' from this screen and totals the month's sales, production costs and other costs.
''' </summary>
Public Class labarugi
    Private Sub labarugi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = lebar() + 15
        Me.Height = tinggi() + 15
        Dim bulan() As String = {"Januari", "Februari", "Maret", "April", "Mei", "Juni", "Juli", "Agustus", "September", "Oktober", "Nopember", "Desember"}
        monthCmb.Items.Clear()
        For i = 0 To 11
            monthCmb.Items.Add(New DictionaryEntry(bulan(i), (i + 1).ToString("00")))
        Next
        monthCmb.SelectedIndex = Now.Month - 1
        tahun.Value = Now.Year
    End Sub

    Private Sub printbtn_Click(sender As Object, e As EventArgs) Handles printbtn.Click
        print_labarugi.ShowDialog(Me)
    End Sub
End Class
