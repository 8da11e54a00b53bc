Imports System.Data.SQLite

''' <summary>
''' The cash accounts list with each account's balance worked out by the query. Tambah and Ubah open
''' add_cash to add or rename an account, and when Timer1 is enabled its ticks reload the list
''' through Main's progress bar.
''' </summary>
Public Class Cashs
    Private Sub Cashs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Responsif(Me, lv, Label31)
        ' Kolom adds the columns only on the first load, so every row reads No, Id, Nama Kas,
        ' Saldo at sub-items 0 to 3.
        Kolom(lv, "Id", "Nama Kas", "Saldo")
        Tampil()
    End Sub

    ''' <summary>
    ''' Each account's balance: capital, transfers in, down payments and receivables received, less
    ''' transfers out, other costs and stock purchases paid from it.
    ''' </summary>
    Public Sub Tampil()
        Try
            Connect()
            ' Each IFNULL turns an account with no rows in that table into 0, because SUM over no
            ' rows is NULL and would make the whole balance NULL. Example: capital 1,000,000,
            ' transfers in 200,000 and a cost of 50,000 give 1,000,000 + 200,000 - 50,000 =
            ' 1,150,000.
            cmd = New SQLiteCommand("SELECT cashs.id, cashs.name," &
                " IFNULL((SELECT SUM(total) FROM capitals WHERE cash_id = cashs.id), 0)" &
                " + IFNULL((SELECT SUM(total) FROM switch_cashs WHERE to_cash_id = cashs.id), 0)" &
                " - IFNULL((SELECT SUM(total) FROM switch_cashs WHERE from_cash_id = cashs.id), 0)" &
                " + IFNULL((SELECT SUM(dp) FROM purchase_orders WHERE cash_id = cashs.id), 0)" &
                " + IFNULL((SELECT SUM(total) FROM receive_receivables WHERE cash_id = cashs.id), 0)" &
                " - IFNULL((SELECT SUM(total) FROM costs WHERE cash_id = cashs.id), 0)" &
                " - IFNULL((SELECT SUM(total_price) FROM stores WHERE cash_id = cashs.id), 0) AS saldo" &
                " FROM cashs ORDER BY cashs.name ASC", conn)
            ' The names must match the query's columns and alias; "#saldo" shows the balance with
            ' group separators.
            IsiList(lv, cmd, "id", "name", "#saldo")
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' Ubah is shown only when a row is selected at mouse-up, which its handler's
        ' SelectedItems(0) relies on.
        UbahToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
    End Sub

    Public Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ProgresMuat(Timer1, AddressOf Tampil)
    End Sub

    Private Sub TambahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahToolStripMenuItem.Click
        add_cash.nameTxt.Text = ""
        add_cash.savebtn.Text = "Simpan"
        add_cash.ShowDialog(Me)
    End Sub

    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        ' SubItems(0) is the row number that IsiList adds, so the id is at 1 and the name at 2.
        add_cash.idTxt.Text = lv.SelectedItems(0).SubItems(1).Text
        add_cash.nameTxt.Text = lv.SelectedItems(0).SubItems(2).Text
        add_cash.savebtn.Text = "Update"
        add_cash.ShowDialog(Me)
    End Sub
End Class
