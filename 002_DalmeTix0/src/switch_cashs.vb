Imports System.Data.SQLite

Public Class switch_cashs
    Private Sub switch_cashs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Responsif(Me, lv, Label31)
        ' The headers follow the fields given to IsiList in Tampil, so the handlers find the id in
        ' SubItems(1).
        Kolom(lv, "Id", "Tanggal", "Dari Kas", "Ke Kas", "Total")
        Tampil()
    End Sub

    Public Sub Tampil()
        Try
            Connect()
            ' cashs is joined twice, under the aliases dari and ke, so both account names come out
            ' as from_name and to_name. Rows are newest date first, and the higher id first within
            ' a day.
            cmd = New SQLiteCommand("SELECT switch_cashs.*, dari.name AS from_name, ke.name AS to_name FROM switch_cashs INNER JOIN cashs AS dari ON switch_cashs.from_cash_id = dari.id INNER JOIN cashs AS ke ON switch_cashs.to_cash_id = ke.id ORDER BY switch_cashs.date DESC, switch_cashs.id DESC", conn)
            IsiList(lv, cmd, "id", "date", "from_name", "to_name", "#total")
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' Edit and delete appear only with a row selected, which the handlers rely on when they
        ' take SelectedItems(0).
        UbahToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
        HapusToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
    End Sub

    Public Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' After a delete the timer is enabled, and each tick hands the timer and Tampil to
        ' ProgresMuat to reload the list.
        ProgresMuat(Timer1, AddressOf Tampil)
    End Sub

    Private Sub TambahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahToolStripMenuItem.Click
        add_switch_cash.savebtn.Text = "Simpan"
        add_switch_cash.ShowDialog(Me)
    End Sub

    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        ' The record's id in idTxt, together with the Update text, puts add_switch_cash in update
        ' mode for that row.
        add_switch_cash.idTxt.Text = lv.SelectedItems(0).SubItems(1).Text
        add_switch_cash.savebtn.Text = "Update"
        add_switch_cash.ShowDialog(Me)
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        Try
            ' The list reloads through the timer only when HapusData reports the row deleted.
            If HapusData("Hapus pindah kas ini?", lv.SelectedItems(0).SubItems(1).Text, "DELETE FROM switch_cashs WHERE id = @id") Then Timer1.Enabled = True
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
End Class
