Imports System.Data.SQLite

''' <summary>
''' Invoices with their order and customer. Ubah reuses add_invoice fixed to one order, Hapus
''' removes the invoice and its receivables, and Cetak writes the order's lines to XML and opens
''' print_invoices.
''' </summary>
Public Class invoices
    Private Sub invoices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Responsif(Me, lv, Label31)
        Kolom(lv, "Id", "PO", "Pelanggan", "Total", "Ongkos Kirim", "Diskon", "Grand Total")
        Tampil()
    End Sub

    Public Sub Tampil()
        Try
            Connect()
            ' Both joins are inner, so an invoice is listed only while its purchase order and that
            ' order's customer exist.
            cmd = New SQLiteCommand("SELECT invoices.*, customers.name FROM invoices INNER JOIN purchase_orders ON invoices.po_id = purchase_orders.id INNER JOIN customers ON purchase_orders.customer_id = customers.id ORDER BY invoices.id DESC", conn)
            ' The four amount columns carry "#", so they are shown with group separators.
            IsiList(lv, cmd, "id", "po_id", "name", "#total", "#delivery_cost", "#discount", "#grand_total")
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        UbahToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
        HapusToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
        CetakToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ProgresMuat(Timer1, AddressOf Tampil)
    End Sub

    Private Sub TambahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahToolStripMenuItem.Click
        add_invoice.savebtn.Text = "Simpan"
        add_invoice.ShowDialog(Me)
    End Sub

    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        ' Sub-item 2 is the PO column (po_id), and sub-item 3 holds the customer's name.
        Dim poId As String = lv.SelectedItems(0).SubItems(2).Text
        With add_invoice
            .savebtn.Text = "Update"
            ' With the order combo hidden, an update cannot move the invoice to another order.
            .poCmb.Visible = False
            ' The invoiced order is the combo's only entry, chosen, as Up_date and SetPrice read it.
            .poCmb.Items.Clear()
            .poCmb.Items.Add(New DictionaryEntry(lv.SelectedItems(0).SubItems(3).Text & " - " & poId, poId))
            .poCmb.SelectedIndex = 0
            ' showEdit runs before ShowDialog, so the fields are filled when the form opens.
            .showEdit(poId)
            .ShowDialog(Me)
        End With
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        Try
            ' Both statements use the invoice id, one after the other: first the invoice, then the
            ' receivables whose invoice_id points to it.
            If HapusData("Hapus invoice PO " & lv.SelectedItems(0).SubItems(2).Text & "?", lv.SelectedItems(0).SubItems(1).Text,
                         "DELETE FROM invoices WHERE id = @id", "DELETE FROM accounts_receivables WHERE invoice_id = @id") Then Timer1.Enabled = True
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the invoice's lines to ds_invoice.xml (table data_invoice), as Purchase_order does
    ''' for print_po, then opens print_invoices on the order.
    ''' </summary>
    Private Sub CetakToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CetakToolStripMenuItem.Click
        Try
            Dim poId As String = lv.SelectedItems(0).SubItems(2).Text
            Connect()
            ' The lines come from po_items for the order, not from the invoice, sorted by size as
            ' text.
            cmd = New SQLiteCommand("SELECT order_types.order_type, sizes.size, po_items.qty, po_items.price, po_items.total_price FROM po_items INNER JOIN order_types ON po_items.order_type_id = order_types.id INNER JOIN sizes ON po_items.size_id = sizes.id WHERE po_items.po_id = @po_id ORDER BY sizes.size ASC", conn)
            cmd.Parameters.AddWithValue("@po_id", poId)
            Using ds As New DataSet("invoice")
                da = New SQLiteDataAdapter(cmd)
                ' The table has to be named data_invoice, which is the table the invoice data set
                ' declares for the report.
                da.Fill(ds, "data_invoice")
                ' The file is overwritten on each print, and WriteSchema stores the column
                ' definitions along with the rows.
                ds.WriteXml(Application.StartupPath & "\ds_invoice.xml", XmlWriteMode.WriteSchema)
            End Using
            conn.Close()
            ' The order id is set before the dialog opens.
            print_invoices.poIdTxt.Text = poId
            print_invoices.ShowDialog(Me)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
End Class
