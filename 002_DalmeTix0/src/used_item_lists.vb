Imports System.Data.SQLite

Public Class used_item_lists
    Private Sub used_item_lists_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Responsif(Me, lv, Label31)
        ' There are six headers for six fields; the handlers read id, date, PO, customer, note and
        ' total from SubItems(1) to SubItems(6).
        Kolom(lv, "Id", "Tanggal", "PO", "Pelanggan", "Keterangan", "Total")
        Tampil()
    End Sub

    Public Sub Tampil()
        Try
            Connect()
            cmd = New SQLiteCommand("SELECT used_items.*, customers.name FROM used_items INNER JOIN purchase_orders ON used_items.po_id = purchase_orders.id INNER JOIN customers ON purchase_orders.customer_id = customers.id ORDER BY used_items.id DESC", conn)
            ' total is passed without the # that the other lists use, so it arrives as stored text
            ' and the loop below formats it.
            IsiList(lv, cmd, "id", "date", "po_id", "name", "description", "total")
            ' Totals are kept as en-US text; they are shown as add_used_items shows them.
            For Each baris As ListViewItem In lv.Items
                ' A stored 12.5 reads as "12.5" under en-US and shows as "12,50" under id-ID; the
                ' N format always gives two decimals.
                baris.SubItems(6).Text = Decimal.Parse(baris.SubItems(6).Text, Globalization.CultureInfo.GetCultureInfo("en-US")).ToString("N", Globalization.CultureInfo.GetCultureInfo("id-ID"))
            Next
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        UbahToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
        HapusToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ProgresMuat(Timer1, AddressOf Tampil)
    End Sub

    ''' <summary>
    ''' Opens add_used_items in Main in its update mode, as Main opens it for adding.
    ''' </summary>
    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        ' The item is taken before Me.Close, so the row's values can still be read from it after
        ' the list closes.
        Dim pilih As ListViewItem = lv.SelectedItems(0)
        Dim form As New add_used_items
        ' The dialog becomes an MDI child of Main before Show, the same way Main opens it for
        ' adding.
        form.MdiParent = Main
        Me.Close()
        form.Show()
        form.Text = "Ubah pengunaan bahan"
        form.Label31.Text = "UBAH PENGGUNAAN BAHAN"
        form.SaveBtn.Text = "Update"
        form.uiidTxt.Text = pilih.SubItems(1).Text
        ' The date column holds yyyy-MM-dd text, e.g. 2026-03-06, which CDate turns into the
        ' picker's value.
        form.tanggal.Value = CDate(pilih.SubItems(2).Text)
        form.descTxt.Text = pilih.SubItems(5).Text
        form.poCmb.Items.Clear()
        ' The combo gets only this record's order, shown as e.g. "Budi - 1" with the PO id as its
        ' value.
        form.poCmb.Items.Add(New DictionaryEntry(pilih.SubItems(4).Text & " - " & pilih.SubItems(3).Text, pilih.SubItems(3).Text))
        form.poCmb.SelectedIndex = 0
        ' This loads the record's material lines into the dialog once its fields above are set.
        form.Tampil_Edit(pilih.SubItems(1).Text)
        Main.navTxt.Text = "Beranda > Ubah Penggunaan Bahan"
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        Try
            ' The list reloads through the timer only when HapusData reports the delete done.
            If HapusData("Hapus penggunaan bahan ini?", lv.SelectedItems(0).SubItems(1).Text,
                         "DELETE FROM used_items WHERE id = @id") Then Timer1.Enabled = True
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
End Class
