Imports System.Data.SQLite

''' <summary>
''' Edit and delete read the record from fixed positions: the id from SubItems(1), the PO from
''' SubItems(3) and the customer from SubItems(4). These follow the order of the fields passed to
''' IsiList in Tampil.
''' </summary>
Public Class production_cost
    Private Sub production_cost_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Responsif(Me, lv, Label31)
        Kolom(lv, "Id", "Tanggal", "PO", "Pelanggan", "Total")
        Tampil()
    End Sub

    ''' <summary>
    ''' Reloads the list; add_production_costs calls it when it closes.
    ''' </summary>
    Public Sub Tampil()
        Try
            Connect()
            ' The two inner joins keep only costs whose order and customer rows exist, newest cost
            ' first.
            cmd = New SQLiteCommand("SELECT production_costs.*, customers.name FROM production_costs INNER JOIN purchase_orders ON production_costs.po_id = purchase_orders.id INNER JOIN customers ON purchase_orders.customer_id = customers.id ORDER BY production_costs.id DESC", conn)
            IsiList(lv, cmd, "id", "date", "po_id", "name", "#total")
            ' Close runs after IsiList has read every row, so the reader's statement is reset
            ' before the next write.
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' Edit and delete appear only while a row is selected, so their handlers can take
        ' SelectedItems(0).
        UbahToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
        HapusToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' A delete enables the timer, and each tick passes the timer and Tampil to ProgresMuat to
        ' reload the list.
        ProgresMuat(Timer1, AddressOf Tampil)
    End Sub

    Private Sub TambahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahToolStripMenuItem.Click
        ' The button text puts the dialog in add mode.
        add_production_costs.SaveBtn.Text = "Simpan"
        add_production_costs.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' In update mode add_production_costs reads the order from the item already selected in
    ''' poCmb, so the order is put there first.
    ''' </summary>
    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        Dim poId As String = lv.SelectedItems(0).SubItems(3).Text
        With add_production_costs
            .SaveBtn.Text = "Update"
            .poCmb.Items.Clear()
            ' The combo shows customer and PO, e.g. "Budi - 1", and holds the PO id as the entry's
            ' value.
            .poCmb.Items.Add(New DictionaryEntry(lv.SelectedItems(0).SubItems(4).Text & " - " & poId, poId))
            .poCmb.SelectedIndex = 0
            .ShowDialog(Me)
        End With
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        Try
            ' HapusData asks with this prompt and deletes by the id. The order's cost lines go
            ' with the cost, and the list reloads through the timer only when the delete went
            ' through.
            If HapusData("Hapus biaya produksi PO " & lv.SelectedItems(0).SubItems(3).Text & "?", lv.SelectedItems(0).SubItems(1).Text,
                         "DELETE FROM production_costs WHERE id = @id") Then Timer1.Enabled = True
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
End Class
