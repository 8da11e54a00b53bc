Imports System.Data.SQLite
Public Class add_used_items
    ''' <summary>
    ''' Row counter for the list's "No" column; addbtn_Click uses it for a new row and gTotal resets
    ''' it to 1 and renumbers every row from it.
    ''' </summary>
    Dim no As Integer = 1
    ''' <summary>
    ''' Phase flag for Timer2_Tick: 0 means the next tick paints modeTxt GreenYellow, 1 means
    ''' Yellow.
    ''' </summary>
    Dim colors As Integer = 0
    Private Sub responsive()
        'ukuran otomatis
        Me.Width = Lebar() + 15
        Me.Height = Tinggi() + 15

        panel.Width = Lebar() - (panel.Left + 12)

        panel2.Width = panel.Width
        panel3.Width = panel.Width

        Label31.Width = panel.Width
        lv.Width = panel.Width
        ' The list takes the height left after its top, the bottom panel and a 60-pixel margin.
        lv.Height = Tinggi() - (lv.Top + panel3.Height + 60)

        ' Set after lv.Height so that panel3 sits directly under the list at its new size.
        panel3.Top = lv.Top + lv.Height
    End Sub
    Sub header_lv()
        ' Columns are added only when none exist, so a repeat call cannot duplicate them. Other
        ' code reads cells by index: 1 is the item id, 3 is the quantity and 4 is the unit.
        If lv.Columns.Count <= 0 Then
            lv.Columns.Add("No", 40, HorizontalAlignment.Center)
            lv.Columns.Add("Item Id", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Bahan / Item", 400, HorizontalAlignment.Left)
            lv.Columns.Add("Jumlah", 100, HorizontalAlignment.Right)
            lv.Columns.Add("Satuan", 150, HorizontalAlignment.Left)
        End If
    End Sub
    Sub dtcmb_po(ByVal id As String)
        On Error Resume Next
        Dim da As SQLiteDataAdapter
        Dim dt As DataTable
        Dim i As Integer
        Dim selected_index As Integer = 0
        poCmb.Items.Clear()
        Call Connect()
        ' Lists only purchase orders that have no used_items row yet, so an order that already has
        ' usage saved drops out of the combo box.
        cmd = New SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id WHERE NOT EXISTS (SELECT * FROM(used_items) WHERE purchase_orders.id = used_items.po_id) ORDER BY customers.name DESC", conn)
        da = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1

                ' Each entry shows "name - id" and carries the id as its Value; SaveBtn_Click
                ' reads that Value as po_id.
                poCmb.Items.Add(New DictionaryEntry(dt.Rows(i)("name") & " - " & dt.Rows(i)("id"), dt.Rows(i)("id")))

                ' Combo items are added in row order, so the row index equals the combo index. If
                ' id is not found, selected_index stays 0 and the first order is selected.
                If id = dt.Rows(i)("id") Then
                    selected_index = i
                End If

            Next

            poNoteTxt.Text = "*Pilih Purchase Order yang ada di list!"
        Else
            poNoteTxt.Text = "*Tidak ada Purchase Order yang belum ditambahkan Penggunaan Bahan/Item"
        End If

        ' An empty id leaves no order selected, and poCmb.Text is then empty, which SaveBtn_Click
        ' rejects.
        If id = "" Then
            poCmb.SelectedIndex = -1
        Else
            poCmb.SelectedIndex = selected_index
        End If


    End Sub
    Sub dtcmb_costs(ByVal id As String)
        On Error Resume Next
        Dim da As SQLiteDataAdapter
        Dim dt As DataTable
        Dim i As Integer
        Dim selected_index As Integer = 0
        itemsCmb.Items.Clear()
        Call Connect()
        cmd = New SQLiteCommand("select * from items order by name asc", conn)
        da = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)

        For i = 0 To dt.Rows.Count - 1

            ' The item name is the display Key and the item id is the Value, which addbtn_Click
            ' reads.
            itemsCmb.Items.Add(New DictionaryEntry(dt.Rows(i)("name"), dt.Rows(i)("id")))

            If id = dt.Rows(i)("id") Then
                selected_index = i
            End If

        Next

        ' An empty id selects the first item rather than none.
        If id = "" Then
            itemsCmb.SelectedIndex = 0
        Else
            itemsCmb.SelectedIndex = selected_index
        End If


    End Sub
    Private Sub used_items_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        responsive()
        header_lv()
        ' Starts the Timer1 progress cycle, which clears the form and loads the purchase orders
        ' halfway through.
        Timer1.Enabled = True
    End Sub
    Private Sub clear()
        GtotalTxt.Text = 0
        descTxt.Text = ""
        lv.Items.Clear()
        modeTxt.Visible = False
        uiidTxt.Text = 0
        tanggal.Value = Now
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Main.TSProgressBar.Visible = True
            ' Each tick adds 1 to the progress bar on Main, so a full cycle takes 100 ticks.
            Main.TSProgressBar.Value = Main.TSProgressBar.Value + 1

            If Main.TSProgressBar.Value = 50 Then
                ' In "Simpan" (new entry) mode the form is reset and the order list reloaded. In
                ' "Update" mode the loaded rows are kept and only the mode label is shown.
                If SaveBtn.Text = "Simpan" Then
                    Call clear()
                    Call dtcmb_po("")
                    modeTxt.Visible = False
                Else
                    modeTxt.Visible = True
                End If

                Me.Cursor = Cursors.Default
            ElseIf Main.TSProgressBar.Value = 100 Then
                ' Resets the bar to 0 and stops the timer so the next Timer1.Enabled = True starts
                ' a fresh cycle.
                Main.TSProgressBar.Value = 0
                Me.Timer1.Enabled = False
                Main.TSProgressBar.Visible = False
            End If
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
    Private Sub totalTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles totalTxt.KeyPress
        ' Accepts only digits, the comma and control keys such as Backspace. The comma is allowed
        ' because quantities are later parsed with the id-ID culture, where "2,5" means 2.5.
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = ",") And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub totalTxt_TextChanged(sender As Object, e As EventArgs) Handles totalTxt.TextChanged
        If totalTxt.Text = "" Then
        End If
    End Sub
    Private Sub addbtn_Click(sender As Object, e As EventArgs) Handles addbtn.Click
        Try
            Dim dt As DataTable
            ' A quantity of "0" or empty, or no item chosen, is refused before anything is added.
            If itemsCmb.Text = "" Or totalTxt.Text = "" Or totalTxt.Text = "0" Then
                Call notif("warning", "Data belum lengkap !")
            Else
                ' SelectedItem is a DictionaryEntry from dtcmb_costs, so Key is the item name and
                ' Value is the item id.
                Dim item As String = itemsCmb.SelectedItem.Key()
                Dim itemId As Integer = itemsCmb.SelectedItem.Value()

                For i As Integer = 0 To lv.Items.Count - 1
                    ' Compares each row's item-id cell with the chosen id, so one item can appear
                    ' only once in the list.
                    If lv.Items(i).SubItems(1).Text = itemId Then
                        Call notif("warning", "[ " & item & "] Sudah ada dalam senarai")
                        Exit Sub
                    End If
                Next
                'untuk tampilan di listview
                With lv
                    ' The first cell holds the row number and the sub-items that follow fill
                    ' columns 1–4 in order.
                    .Items.Add(no)

                    With .Items(.Items.Count - 1).SubItems
                        .Add(itemId)
                        .Add(item)
                        .Add(totalTxt.Text)
                        Call Connect()
                        ' Both tables have a "name" column, so the unit's name reaches the
                        ' DataTable as "name1". An item id with no matching unit row leaves
                        ' Rows(0) missing and ends in the Catch.
                        cmd = New SQLiteCommand("SELECT * FROM items INNER JOIN units ON items.unit_id = units.id WHERE items.id = @id LIMIT 1", conn)
                        cmd.Parameters.AddWithValue("@id", CStr(itemId))
                        da = New SQLiteDataAdapter(cmd)
                        dt = New DataTable
                        da.Fill(dt)
                        .Add(dt.Rows(0)("name1"))
                        conn.Close()
                    End With

                End With
                totalTxt.Text = ""

                ' Renumbers the rows and refreshes the grand total after the new row.
                Call gTotal()
                Call WarnaListview(lv)
            End If
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
    Private Sub WarnaListview(ByVal lv As ListView)
        Try
            For Each lvima As ListViewItem In lv.Items
                ' Zebra striping by index: even rows (0, 2, …) are WhiteSmoke and odd rows are
                ' White.
                If lvima.Index Mod 2 = 0 Then
                    lvima.BackColor = Color.WhiteSmoke
                Else
                    lvima.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
    Private Sub hapus_Click(sender As Object, e As EventArgs) Handles hapus.Click
        lv.SelectedItems(0).Remove()
        ' No row is selected after the removal, so Hapus hides until lv_MouseUp shows it again.
        hapus.Visible = False
        ' Recomputes numbering and the total so the remaining rows are numbered 1..n again.
        Call gTotal()
    End Sub
    Private Sub gTotal()
        On Error Resume Next
        Dim x As Integer
        Dim tot As Double = 0
        ' The sum goes through CDbl, which parses with the current culture. On Error Resume Next
        ' skips any cell that fails to convert, leaving that row out of the total.
        no = 1
        If lv.Items.Count > 0 Then
            For x = 0 To lv.Items.Count - 1
                ' Rows are renumbered from 1, so numbers stay continuous after a removal.
                lv.Items(x).SubItems(0).Text = no + x
                tot = tot + CDbl(lv.Items(x).SubItems(3).Text)
            Next
            ' Formatted with 2 decimals and digit grouping. SaveBtn_Click parses this text with
            ' id-ID, so the two must agree on separators.
            GtotalTxt.Text = FormatNumber(tot, 2, TriState.UseDefault, TriState.UseDefault, TriState.True)
        Else
            GtotalTxt.Text = "0"
        End If

    End Sub
    Private Sub itemsCmb_Click(sender As Object, e As EventArgs) Handles itemsCmb.Click
        ' Tags the dialog with this form's name before showing it modally, with this form as
        ' owner.
        SelectItems.idTxt.Text = "add_used_items"
        SelectItems.ShowDialog(Me)
    End Sub
    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' Hapus (delete) is visible only while a row is selected.
        If lv.SelectedItems.Count > 0 Then
            hapus.Visible = True
        Else
            hapus.Visible = False
        End If
    End Sub
    Private Sub SaveBtn_Click(sender As Object, e As EventArgs) Handles SaveBtn.Click
        Try
            ' When cekReg("used_items") returns False, nothing is saved and a "notreg" notice is
            ' shown.
            If cekReg("used_items") = False Then
                Call notif("notreg", "")
            Else

                If poCmb.Text = "" Then
                    Call notif("warning", "Pilih ID PO !")

                ElseIf lv.Items.Count = 0 Then
                    Call notif("warning", "Tidak ada data dalam tabel")
                Else
                    'simpan grand total
                    Call Connect()

                    ' The button caption selects the mode: "Simpan" inserts a new record and
                    ' "Update" rewrites the one whose id is in uiidTxt.
                    If SaveBtn.Text = "Simpan" Then
                        Dim total As Decimal = New Decimal
                        ' The grand total is read as id-ID text. For example, "1.234,50" becomes
                        ' 1234.5.
                        total = Decimal.Parse(GtotalTxt.Text, Globalization.CultureInfo.GetCultureInfo("id-ID"))

                        Dim strs As String = "INSERT INTO used_items(po_id,date,total,description)values(@po_id,@date,@total,@description)"
                        cmd = New SQLiteCommand(strs, conn)
                        cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                        cmd.Parameters.AddWithValue("@date", tanggal.Value.ToString("yyyy-MM-dd"))
                        ' Stored as invariant-style text: 1234.5 formats as "1,234.50" in en-US,
                        ' and removing the commas gives "1234.50".
                        cmd.Parameters.AddWithValue("@total", total.ToString("N", Globalization.CultureInfo.GetCultureInfo("en-US")).Replace(",", String.Empty))
                        cmd.Parameters.AddWithValue("@description", descTxt.Text)
                        cmd.ExecuteNonQuery()

                        'simpan item list
                        Dim id As String = ""
                        cmd = New SQLiteCommand("SELECT MAX(id) FROM used_items LIMIT 1", conn)
                        ' The new header's id is taken as the largest id in used_items, which
                        ' assumes the row just inserted has the highest id. IIf evaluates both
                        ' arguments, so ExecuteScalar runs twice.
                        id = IIf(IsDBNull(cmd.ExecuteScalar), 0, cmd.ExecuteScalar)

                        'menyimpan data detil tanpa mengupdate yang sudah ada
                        For i As Integer = 0 To lv.Items.Count - 1

                            ' Each row's quantity is converted the same way as the grand total,
                            ' for example "2,5" to "2.50".
                            total = Decimal.Parse(lv.Items(i).SubItems(3).Text, Globalization.CultureInfo.GetCultureInfo("id-ID"))
                            Dim detail As String = "INSERT INTO used_item_lists(ui_id,item_id,total)values(@ui_id,@item_id,@total)"
                            cmd = New SQLiteCommand(detail, conn)
                            cmd.Parameters.AddWithValue("@ui_id", id)
                            cmd.Parameters.AddWithValue("@item_id", lv.Items(i).SubItems(1).Text)
                            cmd.Parameters.AddWithValue("@total", total.ToString("N", Globalization.CultureInfo.GetCultureInfo("en-US")).Replace(",", String.Empty))
                            cmd.ExecuteNonQuery()

                        Next
                        conn.Close()

                        Call notif("save", "")
                        'bersihkan 
                        lv.Items.Clear()
                        GtotalTxt.Text = "0"
                        ' Reloading the orders removes the one just saved, since it now has a
                        ' used_items row.
                        dtcmb_po("")
                        descTxt.Text = ""

                    ElseIf SaveBtn.Text = "Update" Then

                        'hapus semua related
                        Dim delete_detil As String = "delete from used_item_lists where ui_id = @ui_id"
                        ' Every detail row of the record is deleted and the list is inserted
                        ' again, so rows removed in the form disappear from the database too.
                        cmd = New SQLiteCommand(delete_detil, conn)
                        cmd.Parameters.AddWithValue("@ui_id", uiidTxt.Text)
                        cmd.ExecuteNonQuery()

                        'UPDATE DETIL
                        Dim total As Decimal = New Decimal
                        For j As Integer = 0 To lv.Items.Count - 1
                            total = Decimal.Parse(lv.Items(j).SubItems(3).Text, Globalization.CultureInfo.GetCultureInfo("id-ID"))
                            Dim detail As String = "INSERT INTO used_item_lists(ui_id,item_id,total)values(@ui_id,@item_id,@total)"
                            cmd = New SQLiteCommand(detail, conn)
                            cmd.Parameters.AddWithValue("@ui_id", uiidTxt.Text)
                            cmd.Parameters.AddWithValue("@item_id", lv.Items(j).SubItems(1).Text)
                            cmd.Parameters.AddWithValue("@total", total.ToString("N", Globalization.CultureInfo.GetCultureInfo("en-US")).Replace(",", String.Empty))
                            cmd.ExecuteNonQuery()
                        Next

                        total = Decimal.Parse(GtotalTxt.Text, Globalization.CultureInfo.GetCultureInfo("id-ID"))

                        ' The header's po_id is not changed on update; only date, total and
                        ' description are rewritten.
                        Dim str As String = "UPDATE used_items SET date = @date,total = @total,description = @description WHERE id =@id"
                        cmd = New SQLiteCommand(str, conn)
                        cmd.Parameters.AddWithValue("@date", tanggal.Value.ToString("yyyy-MM-dd"))
                        cmd.Parameters.AddWithValue("@total", total.ToString("N", Globalization.CultureInfo.GetCultureInfo("en-US")).Replace(",", String.Empty))
                        cmd.Parameters.AddWithValue("@description", descTxt.Text)
                        cmd.Parameters.AddWithValue("@id", uiidTxt.Text)
                        cmd.ExecuteNonQuery()

                        cmd.ExecuteNonQuery()
                        conn.Close()

                        Call notif("update", "")
                        ' Switching back to "Simpan" before restarting Timer1 makes its halfway
                        ' step clear the form and reload the orders.
                        SaveBtn.Text = "Simpan"
                        Timer1.Enabled = True

                    End If


                End If

            End If
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Blinks the mode label only in Update mode; colors alternates on each tick.
        If SaveBtn.Text = "Update" Then
            If colors = 0 Then
                modeTxt.BackColor = Color.GreenYellow
                colors = 1
            Else
                modeTxt.BackColor = Color.Yellow
                colors = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the detail rows of one used_items record into the list. The Update branch of
    ''' SaveBtn_Click writes them back under uiidTxt, so that field and SaveBtn's caption decide
    ''' where they go.
    ''' </summary>
    Public Sub Tampil_Edit(ByVal id As String)
        Try
            Dim dt As DataTable
            lv.Items.Clear()
            Call Connect()
            ' As in addbtn_Click, the unit's name arrives as "name1" because items and units both
            ' have a "name" column.
            cmd = New SQLiteCommand("SELECT * FROM used_item_lists INNER JOIN items ON used_item_lists.item_id = items.id INNER JOIN units ON items.unit_id = units.id WHERE used_item_lists.ui_id = @id order by used_item_lists.id asc", conn)
            cmd.Parameters.AddWithValue("@id", id)
            da = New SQLiteDataAdapter(cmd)
            dt = New DataTable
            da.Fill(dt)

            ' This local counter shadows the field. gTotal renumbers all rows afterward anyway.
            Dim no As Integer = 1
            For i As Integer = 0 To dt.Rows.Count - 1

                With lv
                    .Items.Add(no)
                    'untuk tampilan di listview
                    With .Items(.Items.Count - 1).SubItems

                        .Add(IIf(IsDBNull(dt.Rows(i)("item_id")), "", dt.Rows(i)("item_id")))
                        .Add(IIf(IsDBNull(dt.Rows(i)("name")), "", dt.Rows(i)("name")))

                        ' Totals are stored as en-US text and shown in id-ID format. For example,
                        ' "1234.50" is displayed as "1.234,50", which matches what SaveBtn_Click
                        ' parses back.
                        Dim total As Decimal = Decimal.Parse(dt.Rows(i)("total").ToString, Globalization.CultureInfo.GetCultureInfo("en-US"))
                        .Add(total.ToString("N", Globalization.CultureInfo.GetCultureInfo("id-ID")))
                        .Add(IIf(IsDBNull(dt.Rows(i)("name1")), "", dt.Rows(i)("name1")))
                    End With

                End With
                no = no + 1
            Next

            conn.Close()
            Call WarnaListview(lv)
            ' Recomputes the grand total from the loaded quantities, since it is not read from the
            ' header row.
            Call gTotal()
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
End Class
