Imports System.Data.SQLite

''' <summary>
''' Capital deposits into the cash accounts, newest first. Tambah and Ubah open add_capital, Hapus
''' deletes a deposit, and Timer1 reloads the list through Main's progress bar.
''' </summary>
Public Class capitals
    Private Sub capitals_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Responsif(Me, lv, Label31)
        Kolom(lv, "Id", "Tanggal", "Kas", "Total")
        Tampil()
    End Sub

    Public Sub Tampil()
        Try
            Connect()
            ' The inner join leaves out any capital whose cash account is missing; within one
            ' date, the higher id is listed first.
            cmd = New SQLiteCommand("SELECT capitals.*, cashs.name FROM capitals INNER JOIN cashs ON capitals.cash_id = cashs.id ORDER BY capitals.date DESC, capitals.id DESC", conn)
            ' The field names follow the query: "name" is the cash account's name from the join,
            ' and "#total" is shown grouped.
            IsiList(lv, cmd, "id", "date", "name", "#total")
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        UbahToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
        HapusToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
    End Sub

    Public Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ProgresMuat(Timer1, AddressOf Tampil)
    End Sub

    Private Sub TambahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahToolStripMenuItem.Click
        add_capital.savebtn.Text = "Simpan"
        add_capital.ShowDialog(Me)
    End Sub

    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        ' Only the deposit's id, from sub-item 1, is handed to add_capital, with the Update
        ' caption as the mode.
        add_capital.idTxt.Text = lv.SelectedItems(0).SubItems(1).Text
        add_capital.savebtn.Text = "Update"
        add_capital.ShowDialog(Me)
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        Try
            ' A confirmed delete reloads through Timer1, so the progress bar runs as it does after
            ' a save.
            If HapusData("Hapus modal ini?", lv.SelectedItems(0).SubItems(1).Text, "DELETE FROM capitals WHERE id = @id") Then Timer1.Enabled = True
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
End Class
