''' <summary>
''' Builds and saves an invoice for a purchase order. In add mode it lists 'Proses' orders that have
''' no invoice yet, loads the chosen order's header and item rows, and sums the rows into a total.
''' In edit mode showEdit fills the same fields from an existing invoice. Typed or loaded money
''' values run through results, which derives grand total and balance, and a positive balance is
''' recorded in accounts_receivables. checkTxt is a gate shared by showAdd and showList: Load sets
''' it to 1 and FormClosing resets it to 0. savebtn's caption chooses between inserting and
''' updating, and after saving the form enables the invoices MDI child's Timer1 and closes.
''' </summary>
Public Class add_invoice

    ''' <summary>
    ''' Adds the eight list columns only once, because the same form instance can be loaded again.
    ''' The id columns have zero width, so they stay hidden but their text is still read back by
    ''' index: SubItems(0) item id, (2) order type, (4) size, (5) price and (6) qty in
    ''' lv_DoubleClick and lv_KeyPress. Reordering these columns means changing those indexes too.
    ''' </summary>
    Sub header_lv()
        If Not lv.Columns.Count > 0 Then

            'LISTVIEW I ADALAH PO
            lv.Columns.Add("Id", 0, HorizontalAlignment.Center)
            lv.Columns.Add("Id Jenis Order", 0, HorizontalAlignment.Center)
            lv.Columns.Add("Jenis Order", 300, HorizontalAlignment.Left)
            lv.Columns.Add("Id Ukuran", 0, HorizontalAlignment.Center)
            lv.Columns.Add("Ukuran", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Harga", 120, HorizontalAlignment.Right)
            lv.Columns.Add("Qty", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Total Harga", 120, HorizontalAlignment.Right)

        End If
    End Sub

    ''' <summary>
    ''' Colours rows by position for a zebra look: rows 0, 2 and 4 get WhiteSmoke and rows 1, 3 and
    ''' 5 get White. It has to run after the rows are added, so each loader calls it last.
    ''' </summary>
    Private Sub WarnaListview(lv As ListView)
        Try
            'NOTE
            'Strip-Zebra Bisa, untuk List tanpa Stripe, Hapus semua IF dan Else Kecuali Bagian warna listbox
            'Kalu mau Strip, Tukar warna pada bagian warna list genap jadi Putih, Ganjil jadi WhiteSmoke
            Dim item As ListViewItem
            For Each item In lv.Items
                If item.Index Mod 2 = 0 Then
                    item.BackColor = Color.WhiteSmoke
                Else
                    item.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills poCmb with DictionaryEntry items whose key is the shown text "name - id" and whose
    ''' Value is the order id, which is read later through SelectedItem.Value. Errors are skipped by
    ''' On Error Resume Next.
    ''' </summary>
    Sub dtcmb_po(ByVal id As String)
        On Error Resume Next
        Dim idx As Integer = 0
        poCmb.Items.Clear()
        Connect()
        ' NOT EXISTS keeps an order out of the list once an invoice carries its po_id, so add mode
        ' cannot invoice the same order twice.
        cmd = New SQLite.SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id WHERE purchase_orders.status = 'Proses' AND NOT EXISTS (SELECT * FROM(invoices) WHERE purchase_orders.id = invoices.po_id) ORDER BY customers.name DESC", conn)
        da = New SQLite.SQLiteDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                poCmb.Items.Add(New DictionaryEntry(dt.Rows(i)("name") & " - " & dt.Rows(i)("id"), dt.Rows(i)("id")))
                ' When the row's id equals the requested id, idx remembers its position so the
                ' later SelectedIndex assignment can preselect it.
                If id = dt.Rows(i)("id") Then
                    idx = i
                End If
            Next
            poNoteTxt.Text = "*Pilih Purchase Order yang ada di list!"
        Else
            poNoteTxt.Text = "*Tidak ada Purchase Order yang belum dibuatkan invoice"
        End If
        ' An empty id leaves nothing selected. Any other id selects idx, which stays 0 and so
        ' picks the first row when nothing matched. Assigning a row raises
        ' poCmb_SelectedIndexChanged, which loads that order through showAdd.
        If id = "" Then
            poCmb.SelectedIndex = -1
        Else
            poCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Loads an order chosen in add mode. clear resets every field first. The first query fills
    ''' date, finish date, customer, model and down payment from the order joined to its customer
    ''' and model. The second lists its po_items joined to order type and size, summing total_price
    ''' into the invoice total.
    ''' </summary>
    Sub showAdd(ByVal poId As String)
        Try
            ' checkTxt.Text is compared as a number. Before Load sets it to 1, or after
            ' FormClosing sets it to 0, selection changes caused by filling or clearing the combo
            ' reload nothing.
            If checkTxt.Text = 1 Then 'setiap trigger list harus menggunakan pengecekan auto, gunanya untuk membatasi jumlah pemanggilan function
                clear()
                Connect()
                cmd = New SQLite.SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id INNER JOIN models ON purchase_orders.model_id = models.id WHERE purchase_orders.id = @poId LIMIT 1", conn)
                cmd.Parameters.AddWithValue("@poId", poId)
                'perlu limit 1 supaya datanya tidak dobel, misalkan ada 2 data yg sama bisa kena 2x, malah ga bisa line_itemnya
                dr = cmd.ExecuteReader
                ' Read moves to the first row and HasRows is checked after it, so an order id that
                ' matches nothing leaves the header fields as clear set them.
                dr.Read() 'UNTUK MEMBACA BARIS DATA DI AWAL
                If dr.HasRows Then
                    dateTxt.Text = IIf(IsDBNull(dr.Item("date")), "", dr.Item("date"))
                    finishDateTxt.Text = IIf(IsDBNull(dr.Item("finish_date")), "", dr.Item("finish_date"))
                    customerTxt.Text = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                    modelTxt.Text = IIf(IsDBNull(dr.Item("model")), "", dr.Item("model"))
                    ' The down payment is shown with digit grouping, e.g. 250000 as 250,000 with
                    ' comma grouping. results converts it back to a number to compute the balance.
                    dpTxt.Text = If(IsDBNull(dr.Item("dp")), "", FormatNumber(dr.Item("dp"), 0, vbTrue))
                End If
                lv.Items.Clear() 'mengosongkan data pada listview sebelum di load ulang sesuai kondisi
                Dim tot_price As Integer = 0
                cmd = New SQLite.SQLiteCommand("SELECT * FROM po_items INNER JOIN order_types ON po_items.order_type_id = order_types.id INNER JOIN sizes ON po_items.size_id = sizes.id WHERE po_items.po_id = @poId order by sizes.size ASC", conn) 'untuk mengisi data pada listview
                cmd.Parameters.AddWithValue("@poId", poId)
                da = New SQLite.SQLiteDataAdapter(cmd)
                Dim dt As New DataTable 'deklarasi variable datatable
                da.Fill(dt) 'fill datatable diisi dengan data adapter
                For i As Integer = 0 To dt.Rows.Count - 1
                    With lv
                        .Items.Add(IIf(IsDBNull(dt.Rows(i)("id")), "", dt.Rows(i)("id")))
                        With .Items(.Items.Count - 1).SubItems
                            .Add(IIf(IsDBNull(dt.Rows(i)("order_type_id")), "", dt.Rows(i)("order_type_id")))
                            .Add(IIf(IsDBNull(dt.Rows(i)("order_type")), "", dt.Rows(i)("order_type")))
                            .Add(If(IsDBNull(dt.Rows(i)("size_id")), "", FormatNumber(dt.Rows(i)("size_id"), 0, vbTrue)))
                            .Add(IIf(IsDBNull(dt.Rows(i)("size")), "", dt.Rows(i)("size")))
                            .Add(If(IsDBNull(dt.Rows(i)("price")), "", FormatNumber(dt.Rows(i)("price"), 0, vbTrue)))
                            .Add(If(IsDBNull(dt.Rows(i)("qty")), "", FormatNumber(dt.Rows(i)("qty"), 0, vbTrue)))
                            .Add(If(IsDBNull(dt.Rows(i)("total_price")), "", FormatNumber(dt.Rows(i)("total_price"), 0, vbTrue)))
                            ' A null total adds 0, so such a row still appears but leaves the sum
                            ' unchanged. For example, rows of 150,000 and 90,000 give 240,000.
                            tot_price += IIf(IsDBNull(dt.Rows(i)("total_price")), 0, dt.Rows(i)("total_price"))
                        End With
                    End With
                Next
                ' Setting totalTxt raises totalTxt_TextChanged, which runs results and so
                ' refreshes grand total and balance from the new sum.
                totalTxt.Text = FormatNumber(tot_price, 0, vbTrue)
                conn.Close()
                WarnaListview(lv)
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads an order that already has an invoice. The header comes from the order, and invoice id,
    ''' total, delivery cost, discount and grand total come from the saved invoice row. Item rows
    ''' are listed without summing, so the total shown is the stored one rather than a fresh sum.
    ''' Unlike showAdd it does not check checkTxt.
    ''' </summary>
    Sub showEdit(ByVal poId As String)
        Try
            clear()
            Connect()
            cmd = New SQLite.SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id INNER JOIN models ON purchase_orders.model_id = models.id WHERE purchase_orders.id = @poId LIMIT 1", conn)
            cmd.Parameters.AddWithValue("@poId", poId)
            'perlu limit 1 supaya datanya tidak dobel, misalkan ada 2 data yg sama bisa kena 2x, malah ga bisa line_itemnya
            dr = cmd.ExecuteReader
            dr.Read() 'UNTUK MEMBACA BARIS DATA DI AWAL
            If dr.HasRows Then
                dateTxt.Text = IIf(IsDBNull(dr.Item("date")), "", dr.Item("date"))
                finishDateTxt.Text = IIf(IsDBNull(dr.Item("finish_date")), "", dr.Item("finish_date"))
                customerTxt.Text = IIf(IsDBNull(dr.Item("name")), "", dr.Item("name"))
                modelTxt.Text = IIf(IsDBNull(dr.Item("model")), "", dr.Item("model"))
                dpTxt.Text = If(IsDBNull(dr.Item("dp")), "", FormatNumber(dr.Item("dp"), 0, vbTrue))
            End If
            cmd = New SQLite.SQLiteCommand("SELECT * FROM invoices INNER JOIN purchase_orders ON invoices.po_id = purchase_orders.id WHERE invoices.po_id = @poId LIMIT 1", conn)
            cmd.Parameters.AddWithValue("@poId", poId)
            'perlu limit 1 supaya datanya tidak dobel, misalkan ada 2 data yg sama bisa kena 2x, malah ga bisa line_itemnya
            dr = cmd.ExecuteReader
            dr.Read()
            If dr.HasRows Then
                invIdTxt.Text = IIf(IsDBNull(dr.Item("id")), "", dr.Item("id"))
                ' Each of these assignments raises the box's TextChanged and so results, which
                ' recomputes grand_totalTxt from whatever is filled so far. The stored grand total
                ' written after them replaces that interim value.
                totalTxt.Text = If(IsDBNull(dr.Item("total")), "", FormatNumber(dr.Item("total"), 0, vbTrue))
                delivery_cost.Text = If(IsDBNull(dr.Item("delivery_cost")), "", FormatNumber(dr.Item("delivery_cost"), 0, vbTrue))
                discountTxt.Text = If(IsDBNull(dr.Item("discount")), "", FormatNumber(dr.Item("discount"), 0, vbTrue))
                grand_totalTxt.Text = If(IsDBNull(dr.Item("grand_total")), "", FormatNumber(dr.Item("grand_total"), 0, vbTrue))
                ' Balance is grand total minus down payment, using VB's implicit conversion of the
                ' grouped text. For example, 975,000 minus 250,000 gives 725,000.
                balanceTxt.Text = FormatNumber(grand_totalTxt.Text - dpTxt.Text, 0, vbTrue)
            End If
            lv.Items.Clear() 'mengosongkan data pada listview sebelum di load ulang sesuai kondisi
            cmd = New SQLite.SQLiteCommand("SELECT * FROM po_items INNER JOIN order_types ON po_items.order_type_id = order_types.id INNER JOIN sizes ON po_items.size_id = sizes.id WHERE po_items.po_id = @poId order by sizes.size ASC", conn) 'untuk mengisi data pada listview
            cmd.Parameters.AddWithValue("@poId", poId)
            da = New SQLite.SQLiteDataAdapter(cmd)
            Dim dt As New DataTable 'deklarasi variable datatable
            da.Fill(dt) 'fill datatable diisi dengan data adapter
            For i As Integer = 0 To dt.Rows.Count - 1
                With lv
                    .Items.Add(IIf(IsDBNull(dt.Rows(i)("id")), "", dt.Rows(i)("id")))
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(dt.Rows(i)("order_type_id")), "", dt.Rows(i)("order_type_id")))
                        .Add(IIf(IsDBNull(dt.Rows(i)("order_type")), "", dt.Rows(i)("order_type")))
                        .Add(If(IsDBNull(dt.Rows(i)("size_id")), "", FormatNumber(dt.Rows(i)("size_id"), 0, vbTrue)))
                        .Add(IIf(IsDBNull(dt.Rows(i)("size")), "", dt.Rows(i)("size")))
                        .Add(If(IsDBNull(dt.Rows(i)("price")), "", FormatNumber(dt.Rows(i)("price"), 0, vbTrue)))
                        .Add(If(IsDBNull(dt.Rows(i)("qty")), "", FormatNumber(dt.Rows(i)("qty"), 0, vbTrue)))
                        .Add(If(IsDBNull(dt.Rows(i)("total_price")), "", FormatNumber(dt.Rows(i)("total_price"), 0, vbTrue)))
                    End With
                End With
            Next
            conn.Close()
            WarnaListview(lv)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads only the item rows and the total for an order, leaving header and invoice fields as
    ''' they are. Like showAdd it does nothing unless checkTxt is 1. The new total reaches grand
    ''' total and balance through totalTxt_TextChanged.
    ''' </summary>
    Sub showList(ByVal poId As String)
        Try
            If checkTxt.Text = 1 Then 'setiap trigger list harus menggunakan pengecekan auto, gunanya untuk membatasi jumlah pemanggilan function
                Dim tot_price As Integer = 0
                Connect()
                lv.Items.Clear() 'mengosongkan data pada listview sebelum di load ulang sesuai kondisi
                cmd = New SQLite.SQLiteCommand("SELECT * FROM po_items INNER JOIN order_types ON po_items.order_type_id = order_types.id INNER JOIN sizes ON po_items.size_id = sizes.id WHERE po_items.po_id = @poId order by sizes.size ASC", conn) 'untuk mengisi data pada listview
                cmd.Parameters.AddWithValue("@poId", poId)
                da = New SQLite.SQLiteDataAdapter(cmd)
                Dim dt As New DataTable 'deklarasi variable datatable
                da.Fill(dt) 'fill datatable diisi dengan data adapter
                For i As Integer = 0 To dt.Rows.Count - 1
                    With lv
                        .Items.Add(IIf(IsDBNull(dt.Rows(i)("id")), "", dt.Rows(i)("id")))
                        With .Items(.Items.Count - 1).SubItems
                            .Add(IIf(IsDBNull(dt.Rows(i)("order_type_id")), "", dt.Rows(i)("order_type_id")))
                            .Add(IIf(IsDBNull(dt.Rows(i)("order_type")), "", dt.Rows(i)("order_type")))
                            .Add(If(IsDBNull(dt.Rows(i)("size_id")), "", FormatNumber(dt.Rows(i)("size_id"), 0, vbTrue)))
                            .Add(IIf(IsDBNull(dt.Rows(i)("size")), "", dt.Rows(i)("size")))
                            .Add(If(IsDBNull(dt.Rows(i)("price")), "", FormatNumber(dt.Rows(i)("price"), 0, vbTrue)))
                            .Add(If(IsDBNull(dt.Rows(i)("qty")), "", FormatNumber(dt.Rows(i)("qty"), 0, vbTrue)))
                            .Add(If(IsDBNull(dt.Rows(i)("total_price")), "", FormatNumber(dt.Rows(i)("total_price"), 0, vbTrue)))
                            tot_price += IIf(IsDBNull(dt.Rows(i)("total_price")), 0, dt.Rows(i)("total_price"))
                        End With
                    End With
                Next
                totalTxt.Text = FormatNumber(tot_price, 0, vbTrue)
                conn.Close()
                WarnaListview(lv)
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' With no selection, SelectedItem is Nothing, so reading Value fails and On Error Resume Next
    ''' skips the load instead of raising. After a load the first row is selected, so lv_KeyPress
    ''' has a row to act on.
    ''' </summary>
    Private Sub poCmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles poCmb.SelectedIndexChanged
        On Error Resume Next
        showAdd(poCmb.SelectedItem.Value)
        If lv.Items.Count > 0 Then
            lv.Items(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Resets the form for its next opening. Fields are cleared, poCmb is shown again, checkTxt
    ''' drops to 0 so the gate stays closed until the next Load, and invIdTxt becomes 0.
    ''' </summary>
    Private Sub add_invoice_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        clear()
        poCmb.Visible = True
        checkTxt.Text = 0
        invIdTxt.Text = 0
    End Sub

    ''' <summary>
    ''' savebtn's caption decides the mode. With "Simpan" the form is cleared and the combo is
    ''' filled with no preselection; any other caption hides the PO note. checkTxt becomes 1 only at
    ''' the end, which opens the gate in showAdd and showList. Timer1 then drives Main's progress
    ''' bar.
    ''' </summary>
    Private Sub add_invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        header_lv()
        If savebtn.Text = "Simpan" Then
            clear()
            dtcmb_po("")
            poNoteTxt.Visible = True
        Else
            poNoteTxt.Visible = False
        End If
        checkTxt.Text = 1
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Empties the list and resets every money box to 0. Each assignment raises that box's
    ''' TextChanged, so results and the balance message run too. On Error Resume Next lets the
    ''' remaining resets run if one assignment fails.
    ''' </summary>
    Sub clear()
        On Error Resume Next
        lv.Items.Clear()
        dateTxt.Text = vbNullString
        finishDateTxt.Text = vbNullString
        customerTxt.Text = ""
        modelTxt.Text = ""
        totalTxt.Text = 0
        delivery_cost.Text = 0
        discountTxt.Text = 0
        grand_totalTxt.Text = 0
        dpTxt.Text = 0
        balanceTxt.Text = 0
    End Sub

    ''' <summary>
    ''' Opens SetPrice for the selected row, passing the item id, the order id from poCmb, and qty
    ''' and price with grouping removed (GroupDigits vbFalse), e.g. "1,500" becomes "1500". The
    ''' dialog label is the order type followed by the size in brackets. ShowDialog blocks until the
    ''' dialog closes.
    ''' </summary>
    Private Sub lv_DoubleClick(sender As Object, e As EventArgs) Handles lv.DoubleClick
        If lv.SelectedItems.Count > 0 Then
            SetPrice.itemsIdTxt.Text = lv.SelectedItems(0).SubItems(0).Text
            SetPrice.poIdTxt.Text = poCmb.SelectedItem.Value
            SetPrice.qtyTxt.Text = FormatNumber(lv.SelectedItems(0).SubItems(6).Text, 0, vbUseDefault, vbUseDefault, vbFalse)
            SetPrice.priceTxt.Text = FormatNumber(lv.SelectedItems(0).SubItems(5).Text, 0, vbUseDefault, vbUseDefault, vbFalse)
            SetPrice.Label1.Text = lv.SelectedItems(0).SubItems(2).Text & " (" & lv.SelectedItems(0).SubItems(4).Text & ")"
            SetPrice.ShowDialog(Me)
        End If
    End Sub

    Private Sub lv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles lv.KeyPress
        ' Chr("13") converts the string to character code 13, the carriage return sent by Enter,
        ' so pressing Enter on a row does the same as double-clicking it.
        If e.KeyChar = Chr("13") Then
            If lv.SelectedItems.Count > 0 Then
                SetPrice.itemsIdTxt.Text = lv.SelectedItems(0).SubItems(0).Text
                SetPrice.poIdTxt.Text = poCmb.SelectedItem.Value
                SetPrice.qtyTxt.Text = FormatNumber(lv.SelectedItems(0).SubItems(6).Text, 0, vbUseDefault, vbUseDefault, vbFalse)
                SetPrice.priceTxt.Text = FormatNumber(lv.SelectedItems(0).SubItems(5).Text, 0, vbUseDefault, vbUseDefault, vbFalse)
                SetPrice.Label1.Text = lv.SelectedItems(0).SubItems(2).Text & " (" & lv.SelectedItems(0).SubItems(4).Text & ")"
                SetPrice.ShowDialog(Me)
            End If
        End If
    End Sub

    Private Sub totalTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles totalTxt.KeyPress
        ' Only digits and backspace get through. And binds tighter than Or, so the test reads as
        ' "digit range, or backspace". Pasted text is not filtered here.
        If Not (e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Any change of total, whether typed or set by a loader, recomputes grand total and balance.
    ''' </summary>
    Private Sub totalTxt_TextChanged(sender As Object, e As EventArgs) Handles totalTxt.TextChanged
        results()
    End Sub

    Private Sub delivery_cost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles delivery_cost.KeyPress
        If Not (e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub delivery_cost_TextChanged(sender As Object, e As EventArgs) Handles delivery_cost.TextChanged
        'RIBETAN TITIK
        If IsNumeric(delivery_cost.Text) Then
            ' Numeric text is regrouped on every change; typing 1, 5, 0, 0 shows 1, 15, 150 and
            ' then 1,500 with comma grouping. Setting Text puts the caret at the start, so it is
            ' moved to the end to let the next digit append. A start beyond the length is placed
            ' at the end.
            delivery_cost.Text = FormatNumber(delivery_cost.Text, 0, vbTrue)
            results()
            delivery_cost.Select(delivery_cost.Text.Length + 1, 1)
        ElseIf delivery_cost.Text = "" Then
            ' An emptied box is set back to 0. That assignment raises this handler again, where
            ' "0" is numeric and goes through the first branch.
            delivery_cost.Text = 0
            results()
        End If
    End Sub

    Private Sub discountTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles discountTxt.KeyPress
        ' The same digit-and-backspace filter as the total and delivery boxes.
        If Not (e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub discountTxt_TextChanged(sender As Object, e As EventArgs) Handles discountTxt.TextChanged
        'RIBETAN TITIK
        If IsNumeric(discountTxt.Text) Then
            ' Discount is regrouped and recomputed the same way as delivery cost, with the caret
            ' moved to the end after each change.
            discountTxt.Text = FormatNumber(discountTxt.Text, 0, vbTrue)
            results()
            discountTxt.Select(discountTxt.Text.Length + 1, 1)
        ElseIf discountTxt.Text = "" Then
            ' An emptied discount becomes 0, so results works with 0 instead of an empty string.
            discountTxt.Text = 0
            results()
        End If
    End Sub

    ''' <summary>
    ''' Grand total is total minus discount plus delivery cost, and balance is grand total minus
    ''' down payment, each converted from the grouped text. For example, total 1,000,000, discount
    ''' 50,000 and delivery 25,000 give 975,000; with a down payment of 250,000 the balance is
    ''' 725,000. If a box holds text that will not convert, that assignment is skipped and the old
    ''' value stays.
    ''' </summary>
    Private Sub results()
        On Error Resume Next
        grand_totalTxt.Text = FormatNumber(totalTxt.Text - discountTxt.Text + delivery_cost.Text, 0, vbTrue)
        balanceTxt.Text = FormatNumber(grand_totalTxt.Text - dpTxt.Text, 0, vbTrue)
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        If savebtn.Text = "Simpan" Then
            Simpan()
        Else
            Up_date()
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new invoice after four checks in order. cekReg("invoices") must not be False, an
    ''' order must be chosen, the balance must not be negative, and the total must be neither empty
    ''' nor 0. Each failed check only shows a notice. Money values are written with grouping
    ''' removed.
    ''' </summary>
    Private Sub Simpan()
        Try
            Dim strSQL As String, strQuery As String, strSQLAR As String
            If cekReg("invoices") = False Then
                notif("notreg", "")
            Else
                If poCmb.Text = "" Then
                    notif("warning", "Purchase Order merupakan bidang yang wajib dipilih")
                Else
                    If balanceTxt.Text < 0 Then
                        notif("warning", "Sisa tidak boleh dibawah Rp 0")
                    Else
                        If totalTxt.Text = "" Or totalTxt.Text = 0 Then
                            notif("warning", "Nilai Total tidak boleh kosong")
                        Else
                            Connect()
                            strSQL = "INSERT INTO invoices(po_id,total,delivery_cost,discount,grand_total)" & _
                                "values(@po_id,@total,@delivery_cost,@discount,@grand_total)"
                            cmd = New SQLite.SQLiteCommand(strSQL, conn)
                            cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                            cmd.Parameters.AddWithValue("@total", FormatNumber(totalTxt.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                            cmd.Parameters.AddWithValue("@delivery_cost", FormatNumber(delivery_cost.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                            cmd.Parameters.AddWithValue("@discount", FormatNumber(discountTxt.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                            cmd.Parameters.AddWithValue("@grand_total", FormatNumber(grand_totalTxt.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                            cmd.ExecuteNonQuery()

                            ' The new invoice's id is read back as the highest id in invoices and
                            ' links the receivable row to it.
                            Dim invoice_id As String = 0
                            strQuery = "SELECT MAX(id) FROM invoices LIMIT 1"
                            cmd = New SQLite.SQLiteCommand(strQuery, conn)
                            invoice_id = cmd.ExecuteScalar 'mengambil id dari tabel invoices

                            ' Only a positive balance becomes a receivable, so an order paid in
                            ' full by its down payment gets no accounts_receivables row. Up_date
                            ' inserts one if that balance later turns positive.
                            If balanceTxt.Text > 0 Then ' nilai sisa
                                strSQLAR = "INSERT INTO accounts_receivables (po_id,invoice_id,total)" &
                                    "values(@po_id,@invoice_id,@total)"
                                cmd = New SQLite.SQLiteCommand(strSQLAR, conn) 'bagian sisa yang harus dibayar customer akan masuk di accounts_receivables
                                cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                                cmd.Parameters.AddWithValue("@invoice_id", invoice_id)
                                cmd.Parameters.AddWithValue("@total", FormatNumber(balanceTxt.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                                cmd.ExecuteNonQuery()
                            End If

                            conn.Close()
                            notif("save", "")
                            ' Enabling Timer1 on the invoices form starts that form's timer. The
                            ' cast expects Main's active MDI child to be an invoices form. If it
                            ' is not, the catch shows the error and this form stays open, though
                            ' the rows are already written.
                            CType(Main.ActiveMdiChild, invoices).Timer1.Enabled = True
                            Me.Close()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes changed totals to the invoice whose id is in invIdTxt and keeps its receivable equal
    ''' to the new balance. Values are written with grouping removed, as in Simpan.
    ''' </summary>
    Private Sub Up_date()
        Try
            Dim strSQL As String, strSQLAR As String
            If cekReg("invoices") = False Then
                notif("notreg", "")
            Else
                If poCmb.Text = "" Then
                    notif("warning", "Purchase Order merupakan bidang yang wajib dipilih")
                End If
            End If
            ' balanceTxt and totalTxt are compared as numbers. A negative balance, or an empty or
            ' zero total, stops the update with a notice.
            If balanceTxt.Text < 0 Then
                notif("warning", "Sisa tidak boleh dibawah Rp 0")
            Else
                If totalTxt.Text = "" Or totalTxt.Text = 0 Then
                    notif("warning", "Nilai Total tidak boleh kosong")
                Else
                    Connect()
                    strSQL = "UPDATE invoices SET total = @total,delivery_cost = @delivery_cost,discount = @discount,grand_total = @grand_total WHERE id = @id"
                    cmd = New SQLite.SQLiteCommand(strSQL, conn)
                    cmd.Parameters.AddWithValue("@total", FormatNumber(totalTxt.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                    cmd.Parameters.AddWithValue("@delivery_cost", FormatNumber(delivery_cost.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                    cmd.Parameters.AddWithValue("@discount", FormatNumber(discountTxt.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                    cmd.Parameters.AddWithValue("@grand_total", FormatNumber(grand_totalTxt.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                    cmd.Parameters.AddWithValue("@id", invIdTxt.Text)
                    cmd.ExecuteNonQuery()

                    ' An invoice saved with a zero balance has no receivable yet: one is added
                    ' when the balance is now positive, as Simpan does.
                    strSQLAR = "UPDATE accounts_receivables SET total = @total WHERE invoice_id = @invoice_id"
                    cmd = New SQLite.SQLiteCommand(strSQLAR, conn) 'bagian sisa yang harus dibayar customer akan masuk di accounts_receivables
                    cmd.Parameters.AddWithValue("@total", FormatNumber(balanceTxt.Text, 0, vbUseDefault, vbUseDefault, vbFalse))
                    cmd.Parameters.AddWithValue("@invoice_id", invIdTxt.Text)
                    ' ExecuteNonQuery returns the number of updated rows, so 0 means the invoice
                    ' had no receivable. The same command is reused with its @total and
                    ' @invoice_id parameters still attached, and the INSERT takes po_id from the
                    ' invoice row itself. A balance that drops to 0 updates an existing receivable
                    ' to 0 rather than removing it.
                    If cmd.ExecuteNonQuery() = 0 And balanceTxt.Text > 0 Then
                        cmd.CommandText = "INSERT INTO accounts_receivables (po_id,invoice_id,total) SELECT po_id, id, @total FROM invoices WHERE id = @invoice_id"
                        cmd.ExecuteNonQuery()
                    End If

                    conn.Close()
                    notif("update", "")
                    CType(Main.ActiveMdiChild, invoices).Timer1.Enabled = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick advances Main's progress bar by one. At 100 the bar is reset to 0 and hidden, and
    ''' the timer stops, so the bar fills over 100 ticks and then disappears.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Main.TSProgressBar.Visible = True
            Main.TSProgressBar.Value = Main.TSProgressBar.Value + 1
            If Main.TSProgressBar.Value = 50 Then
            ElseIf Main.TSProgressBar.Value = 100 Then
                Main.TSProgressBar.Value = 0
                Timer1.Enabled = False
                Main.TSProgressBar.Visible = False
            End If
        Catch ex As Exception
            notif("error", Err.Description)
        End Try
    End Sub

    Private Sub balanceTxt_TextChanged(sender As Object, e As EventArgs) Handles balanceTxt.TextChanged
        ' The message shows while the balance is negative and is cleared otherwise.
        If balanceTxt.Text < 0 Then
            sisaInfoTxt.Text = "Nilai sisa tidak boleh dibawah Rp 0"
        Else
            sisaInfoTxt.Text = ""
        End If
    End Sub
End Class
