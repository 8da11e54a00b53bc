' Builds the list of production cost lines for one purchase order and saves it to SQLite as one
' production_costs header row plus one production_cost_lists row per list entry. SaveBtn's caption
' picks the mode: "Simpan" offers only orders that have no header yet, and any other caption
' reloads the saved lines of the order already selected in poCmb through Tampil_List. Adding a row
' or removing one recalculates the Grand Total column sum into GtotalTxt, and saving reads the
' list columns back by position. The queries share the module-level conn, cmd, dr and da fields
' that Connect prepares. Closing the form clears it and refreshes the active production_cost child
' window.
Imports System.Data.SQLite
Public Class add_production_costs
    ''' <summary>
    ''' The guard means a later load of the same form instance does not add the columns a second
    ''' time. The column order is a contract: other methods read SubItems(0) as the cost type id,
    ''' (2) as qty, (3) as unit total and (4) as grand total.
    ''' </summary>
    Sub header_lv()
        If lv.Columns.Count > 0 Then Exit Sub
        lv.Columns.Add("Id Jenis Biaya", 100, HorizontalAlignment.Left)
        lv.Columns.Add("Jenis Biaya", 320, HorizontalAlignment.Left)
        lv.Columns.Add("Qty", 100, HorizontalAlignment.Center)
        lv.Columns.Add("Total", 100, HorizontalAlignment.Right)
        lv.Columns.Add("Grand Total", 100, HorizontalAlignment.Right)
    End Sub
    ''' <summary>
    ''' On Error Resume Next skips any failing statement and carries on, so a failed query leaves
    ''' the combo empty and shows the "no orders" note.
    ''' </summary>
    Sub dtcmb_po(ByVal id As String)
        On Error Resume Next
        Dim index As Integer = 0
        poCmb.Items.Clear()
        Call Connect()
        ' NOT EXISTS keeps out every order that already has a production_costs row, so an order
        ' can be costed only once through this path.
        cmd = New SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id WHERE NOT EXISTS (SELECT * FROM(production_costs) WHERE purchase_orders.id = production_costs.po_id) ORDER BY customers.name DESC", conn)
        Dim da As New SQLiteDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            For a As Integer = 0 To dt.Rows.Count - 1
                ' Key holds the text "customer name - order id" and Value holds the order id,
                ' which Hitung_Item, SaveBtn_Click and Tampil_List read back through
                ' SelectedItem.Value.
                poCmb.Items.Add(New DictionaryEntry(dt.Rows(a)("name") & " - " & dt.Rows(a)("id"), dt.Rows(a)("id")))
                ' When id matches no row, index stays 0, so a non-empty id falls back to the first
                ' entry.
                If id = dt.Rows(a)("id") Then
                    index = a
                End If
            Next
            poNoteTxt.Text = "*Pilih Purchase Order yang ada di list!"
        Else
            poNoteTxt.Text = "*Tidak ada Purchase Order yang belum dibuatkan Biaya Produksi"
        End If
        ' An empty id leaves no order selected, so the user must pick one before addbtn accepts a
        ' row.
        If id = "" Then
            poCmb.SelectedIndex = -1
        Else
            poCmb.SelectedIndex = index
        End If
    End Sub
    ''' <summary>
    ''' Fills costCmb with cost_types sorted by name, storing cost_name as Key and id as Value.
    ''' Unlike dtcmb_po, an empty id selects the first entry rather than none.
    ''' </summary>
    Sub dtcmb_costs(ByVal id As String)
        On Error Resume Next
        Dim index As Integer = 0
        costCmb.Items.Clear()
        Call Connect()
        cmd = New SQLiteCommand("select * from cost_types order by cost_name asc", conn)
        Dim da As New SQLiteDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        For a As Integer = 0 To dt.Rows.Count - 1
            costCmb.Items.Add(New DictionaryEntry(dt.Rows(a)("cost_name"), dt.Rows(a)("id")))
            If id = dt.Rows(a)("id") Then
                index = a
            End If
        Next
        If id = "" Then
            costCmb.SelectedIndex = 0
        Else
            costCmb.SelectedIndex = index
        End If
    End Sub
    ''' <summary>
    ''' Resetting pcIdTxt to "0" and the caption to "Simpan" returns the form to insert mode for its
    ''' next opening.
    ''' </summary>
    Private Sub Bersih()
        costTxt.Text = ""
        lv.Items.Clear()
        GtotalTxt.Text = 0
        itemTxt.Text = 0
        poCmb.Items.Clear()
        poCmb.Text = ""
        pcIdTxt.Text = "0"
        SaveBtn.Text = "Simpan"
    End Sub
    Private Sub add_production_costs_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Call Bersih()
        ' The main window's active MDI child must be a production_cost form at this point, or the
        ' CType cast fails.
        CType(Main.ActiveMdiChild, production_cost).Tampil()
    End Sub

    Private Sub add_production_costs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call header_lv()
        ' In update mode poCmb must already hold the selected order before Load runs, because
        ' Tampil_List reads poCmb.SelectedItem.
        If SaveBtn.Text = "Simpan" Then
            Call dtcmb_po("")
        Else
            poNoteTxt.Text = ""
            Call Tampil_List()
        End If
        Call dtcmb_costs("")
    End Sub

    Private Sub costTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles costTxt.KeyPress
        ' Only digits and backspace get through the keyboard, so costTxt holds a whole number that
        ' FormatAngka then formats.
        If Not (e.KeyChar >= "0" And e.KeyChar <= "9" Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub costTxt_TextChanged(sender As Object, e As EventArgs) Handles costTxt.TextChanged
        FormatAngka(costTxt)
    End Sub

    Private Sub listBtn_Click(sender As Object, e As EventArgs) Handles listBtn.Click
        costs_list.ShowDialog(Me)
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' The delete control appears only while a row is selected, which hapus_Click relies on
        ' when it reads SelectedItems(0).
        If lv.SelectedItems.Count > 0 Then
            hapus.Visible = True
        Else
            hapus.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each cost type may appear once, checked against the id in the first column. For "Ongkir" qty
    ''' is fixed at 1 and grand total equals the amount. Any other cost uses itemTxt, the order's
    ''' item count, as qty. For example, an amount of 2500 with itemTxt "40" gives a grand total of
    ''' 100,000.
    ''' </summary>
    Private Sub addbtn_Click(sender As Object, e As EventArgs) Handles addbtn.Click
        If poCmb.Text = "" Or costCmb.Text = "" Or costTxt.Text = "" Then
            Call notif("warning", "Data belum lengkap !")
        Else
            Dim ct As String = costCmb.SelectedItem.Key
            Dim ctId As Integer = costCmb.SelectedItem.Value
            For i = 0 To lv.Items.Count - 1
                ' VB compares the cell text with the Integer id by converting between them, so "3"
                ' matches 3.
                If lv.Items(i).SubItems(0).Text = ctId Then
                    Call notif("warning", "[ " & ct & "] Sudah ada dalam senarai")
                    Exit Sub
                End If
            Next
            With lv
                .Items.Add(ctId)
                With .Items(.Items.Count - 1).SubItems
                    If ct = "Ongkir" Then
                        .Add(ct)
                        .Add(FormatNumber(1, 0, TriState.True))
                        .Add(FormatNumber(costTxt.Text, 0, TriState.True))
                        .Add(FormatNumber(costTxt.Text, 0, TriState.True))
                    Else
                        .Add(ct)
                        .Add(FormatNumber(itemTxt.Text, 0, TriState.True))
                        .Add(FormatNumber(costTxt.Text, 0, TriState.True))
                        ' Both values pass through CDbl, which parses group-separated text such as
                        ' "2,500" under the current culture before multiplying.
                        .Add(FormatNumber(((CDbl(costTxt.Text)) * (CDbl(FormatNumber(itemTxt.Text, 0, TriState.True)))), 0, TriState.True))
                    End If
                End With
            End With
            costTxt.Text = ""
            ' The recount runs before recolouring so GtotalTxt includes the new row.
            Call gTotal()
            Call WarnaListview(lv)
        End If
    End Sub
    Private Sub WarnaListview(ByVal lv As ListView)
        Try
            For Each item As ListViewItem In lv.Items
                ' Even indexes get WhiteSmoke and odd ones White, giving striped rows. The method
                ' is called again after adding or reloading rows so the stripes stay in order.
                If item.Index Mod 2 = 0 Then
                    item.BackColor = Color.WhiteSmoke
                Else
                    item.BackColor = Color.White
                End If
            Next item
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
    Private Sub hapus_Click(sender As Object, e As EventArgs) Handles hapus.Click
        lv.SelectedItems(0).Remove()
        ' No row is selected after the removal, so Hapus hides until lv_MouseUp shows it again.
        hapus.Visible = False
        Call gTotal()
    End Sub
    ''' <summary>
    ''' Turning group digits off strips separators, so "100,000" becomes "100000" and adds into the
    ''' Decimal. Under On Error Resume Next a row whose text fails to convert is skipped, and an
    ''' empty list shows "0".
    ''' </summary>
    Private Sub gTotal()
        On Error Resume Next
        Dim gt As Decimal = 0
        If lv.Items.Count > 0 Then
            For i = 0 To lv.Items.Count - 1
                gt = gt + (FormatNumber(lv.Items(i).SubItems(4).Text, 0, TriState.False, TriState.False, TriState.False))
            Next
            GtotalTxt.Text = FormatNumber(gt, 0, TriState.True)
        Else
            GtotalTxt.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Sums po_items.qty for the selected order. The result feeds the qty of every non-"Ongkir" row
    ''' added after it.
    ''' </summary>
    Private Sub Hitung_Item()
        Try
            Dim sum As Integer = 0
            Call Connect()
            cmd = New SQLiteCommand("SELECT SUM(qty) FROM po_items WHERE po_id = @po_id", conn)
            cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.value))
            ' IIf evaluates both arguments, so ExecuteScalar runs twice. An order with no items
            ' returns DBNull, which becomes 0.
            sum = IIf(IsDBNull(cmd.ExecuteScalar), 0, cmd.ExecuteScalar)
            itemTxt.Text = FormatNumber(sum, 0, TriState.True)

        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
    Private Sub poCmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles poCmb.SelectedIndexChanged
        Call Hitung_Item()
    End Sub

    Private Sub SaveBtn_Click(sender As Object, e As EventArgs) Handles SaveBtn.Click
        Try
            ' Checks run in order: registration, then a chosen order, then at least one list row.
            ' Only after all three does anything reach the database.
            If mCheckReg.cekReg("production_costs") = False Then
                Call notif("notreg", "")
            ElseIf poCmb.Text = "" Then
                Call notif("warning", "Pilih ID PO !")
            ElseIf lv.Items.Count = 0 Then
                Call notif("warning", "Tidak ada data dalam tabel")
            Else
                Call Connect()
                If SaveBtn.Text = "Simpan" Then
                    Dim query As String
                    Dim insertid As String = ""
                    Dim deliverDate As Date
                    ' The header's date is taken from the purchase order's own date, while the
                    ' line rows use the tanggal picker.
                    cmd = New SQLiteCommand("SELECT * From purchase_orders WHERE id = @id", conn)
                    cmd.Parameters.AddWithValue("@id", CStr(poCmb.SelectedItem.Value))
                    dr = cmd.ExecuteReader
                    dr.Read()
                    If dr.HasRows Then
                        deliverDate = dr("date")
                        dr.Close()
                    End If

                    query = "INSERT INTO production_costs(date,po_id,total)values(@date,@po_id,@total)"
                    cmd = New SQLiteCommand(query, conn)
                    cmd.Parameters.AddWithValue("@date", deliverDate.ToString("yyyy-MM-dd"))
                    cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                    ' Separators are stripped so the total is stored as plain digits, for example
                    ' "100000" rather than "100,000".
                    cmd.Parameters.AddWithValue("@total", FormatNumber(GtotalTxt.Text, 0, TriState.False, TriState.False, TriState.False))
                    cmd.ExecuteNonQuery()

                    ' The new header's id is found again by po_id. This works because dtcmb_po
                    ' offers only orders without a header, so exactly one row matches.
                    cmd = New SQLiteCommand("SELECT * From production_costs WHERE po_id = @po_id", conn)
                    cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                    dr = cmd.ExecuteReader
                    dr.Read()
                    If dr.HasRows Then
                        insertid = dr("id")
                        dr.Close()
                    End If

                    ' Each list row becomes one production_cost_lists row tied to both the order
                    ' and the header id.
                    For i = 0 To lv.Items.Count - 1
                        Dim query2 As String = "INSERT INTO production_cost_lists(date,po_id,pc_id,ct_id,qty,total,grand_total)values("
                        Dim tgl As Date = tanggal.Value
                        Dim query3 As String = query2 & "@date,@po_id,@pc_id,@ct_id,@qty,@total,@grand_total)"
                        cmd = New SQLiteCommand(query3, conn)
                        cmd.Parameters.AddWithValue("@date", tgl.ToString("yyyy-MM-dd"))
                        cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                        cmd.Parameters.AddWithValue("@pc_id", insertid)
                        cmd.Parameters.AddWithValue("@ct_id", lv.Items(i).SubItems(0).Text)
                        ' Columns 2, 3 and 4 map to qty, total and grand_total, each with
                        ' separators removed.
                        cmd.Parameters.AddWithValue("@qty", FormatNumber(lv.Items(i).SubItems(2).Text, 0, TriState.False, TriState.False, TriState.False))
                        cmd.Parameters.AddWithValue("@total", FormatNumber(lv.Items(i).SubItems(3).Text, 0, TriState.False, TriState.False, TriState.False))
                        cmd.Parameters.AddWithValue("@grand_total", FormatNumber(lv.Items(i).SubItems(4).Text, 0, TriState.False, TriState.False, TriState.False))
                        cmd.ExecuteNonQuery()
                    Next
                    conn.Close()
                    Call notif("save", "")
                    lv.Items.Clear()
                    GtotalTxt.Text = "0"
                    ' The saved order drops out of the list, as add_used_items does after a save.
                    dtcmb_po("")
                ElseIf SaveBtn.Text = "Update" Then
                    ' Update replaces the lines instead of matching them: every line of the order
                    ' is deleted, and the current list is inserted again under the existing header
                    ' id.
                    Dim query As String = "delete from production_cost_lists where po_id = @po_id"
                    cmd = New SQLiteCommand(query, conn)
                    cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                    cmd.ExecuteNonQuery()

                    Dim insertid As String = ""
                    cmd = New SQLiteCommand("SELECT * From production_costs WHERE po_id = @po_id", conn)
                    cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                    dr = cmd.ExecuteReader
                    dr.Read()
                    If dr.HasRows Then
                        insertid = dr("id")
                        dr.Close()
                    End If

                    For i = 0 To lv.Items.Count - 1
                        Dim query2 As String = "INSERT INTO production_cost_lists(date,po_id,pc_id,ct_id,qty,total,grand_total)values("
                        Dim tgl As Date = tanggal.Value
                        Dim query3 As String = query2 & "@date,@po_id,@pc_id,@ct_id,@qty,@total,@grand_total)"
                        cmd = New SQLiteCommand(query3, conn)
                        cmd.Parameters.AddWithValue("@date", tgl.ToString("yyyy-MM-dd"))
                        cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                        cmd.Parameters.AddWithValue("@pc_id", insertid)
                        cmd.Parameters.AddWithValue("@ct_id", lv.Items(i).SubItems(0).Text)
                        cmd.Parameters.AddWithValue("@qty", FormatNumber(lv.Items(i).SubItems(2).Text, 0, TriState.False, TriState.False, TriState.False))
                        cmd.Parameters.AddWithValue("@total", FormatNumber(lv.Items(i).SubItems(3).Text, 0, TriState.False, TriState.False, TriState.False))
                        cmd.Parameters.AddWithValue("@grand_total", FormatNumber(lv.Items(i).SubItems(4).Text, 0, TriState.False, TriState.False, TriState.False))
                        cmd.ExecuteNonQuery()
                    Next

                    ' The header total is rewritten from GtotalTxt so it matches the reinserted
                    ' lines.
                    Dim queryproductioncost As String = "UPDATE production_costs SET total = @total WHERE po_id = @po_id"
                    cmd = New SQLiteCommand(queryproductioncost, conn)
                    cmd.Parameters.AddWithValue("@total", FormatNumber(GtotalTxt.Text, 0, TriState.False, TriState.False, TriState.False))
                    cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                    cmd.ExecuteNonQuery()

                    cmd.ExecuteNonQuery()
                    conn.Close()
                    Call notif("update", "")
                    lv.Items.Clear()
                    GtotalTxt.Text = "0"
                End If
            End If
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the saved lines of the selected order joined with cost_types for the name, in
    ''' insertion order. Null columns show as empty text. Any error jumps to L0 and shows a message
    ''' box instead of notif.
    ''' </summary>
    Sub Tampil_List()
        On Error GoTo L0
        lv.Items.Clear()
        Call Connect()
        cmd = New SQLiteCommand("SELECT * FROM production_cost_lists INNER JOIN cost_types ON production_cost_lists.ct_id = cost_types.id WHERE production_cost_lists.po_id = @po_id order by production_cost_lists.id asc", conn)
        cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
        da = New SQLiteDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        For i As Integer = 0 To dt.Rows.Count - 1
            With lv
                .Items.Add(IIf(IsDBNull(dt.Rows(i)("ct_id")) = True, "", dt.Rows(i)("ct_id")))
                With .Items(.Items.Count - 1).SubItems
                    .Add(IIf(IsDBNull(dt.Rows(i)("cost_name")) = True, "", dt.Rows(i)("cost_name")))
                    .Add(If(IsDBNull(dt.Rows(i)("qty")) = True, "", FormatNumber(dt.Rows(i)("qty"), 0, TriState.True)))
                    .Add(If(IsDBNull(dt.Rows(i)("total")) = True, "", FormatNumber(dt.Rows(i)("total"), 0, TriState.True)))
                    .Add(If(IsDBNull(dt.Rows(i)("grand_total")) = True, "", FormatNumber(dt.Rows(i)("grand_total"), 0, TriState.True)))
                End With
                ' tanggal is set on every row, so it ends with the date of the last line loaded.
                tanggal.Value = dt.Rows(i)("date")

            End With
        Next
        conn.Close()
        ' The grand total is recomputed from the reloaded rows rather than read from the header's
        ' stored total.
        Call gTotal()
        Call WarnaListview(lv)
        Exit Sub
L0:
        MsgBox("Show Data Error: " & Err.Number & " " & Err.Description, MsgBoxStyle.Information, "Error Info")
    End Sub
End Class
