' Enters and edits stock purchases: a header (date, invoice number, supplier, cash account,
' discount) plus item lines with price, quantity and line total, stored in the SQLite tables
' stores and store_items. Lines are built in the ListView lv by addbtn_Click and summed by gTotal
' into gtotalTxt. savebtn_Click inserts a new purchase when savebtn reads "Simpan" and otherwise
' updates the purchase whose id is in idTxt; in both cases SimpanBaris writes the lines.
' Tampil_Edit loads an existing purchase into the same controls for the update path. The command,
' adapter, reader and connection objects and Connect() are shared from outside the class and
' reused by each database method in turn.
Imports System.Data.SQLite
Imports System.Globalization

Public Class add_stores
    ''' <summary>
    ''' Built once when the form is created: day, month and year, then hour, minute and second on a
    ''' 24-hour clock, 14 digits in all. clear() reapplies this same value in insert mode.
    ''' </summary>
    Dim ids As String = IdBaru()
    ''' <summary>
    ''' Toggled between 0 and 1 by Timer2_Tick to alternate modeTxt's back colour.
    ''' </summary>
    Dim colors As Integer = 0

    Private Function IdBaru() As String
        ' Now() is read twice, once for the date part and once for the time part, so the two
        ' halves come from separate readings of the clock.
        Return Format(Now(), "ddMMyyyy") & Format(Now(), "HHmmss")
    End Function

    ''' <summary>
    ''' Inserts the purchase lines under idTxt's id, on the open connection.
    ''' </summary>
    Private Sub SimpanBaris()
        Dim nums As Decimal
        For i As Integer = 0 To lv.Items.Count - 1
            ' The quantity column holds Indonesian-formatted text (dot grouping, comma decimals),
            ' so it is parsed with id-ID: "1.234,50" becomes 1234.50.
            nums = Decimal.Parse(lv.Items(i).SubItems(3).Text, CultureInfo.GetCultureInfo("id-ID"))
            ' Each line id is the store id followed by the row index (id "100",
            ' row 2 gives "1002"), so it cannot meet another purchase's lines.
            Dim ids1 As String = (idTxt.Text & i)
            Dim q1 As String = "INSERT INTO store_items(id,store_id,item_id,price,quantity,total_price)values(@id,@store_id,@item_id,@price,@quantity,@total_price)"
            cmd = New SQLiteCommand(q1, conn)
            cmd.Parameters.AddWithValue("@id", ids1)
            cmd.Parameters.AddWithValue("@store_id", idTxt.Text)
            cmd.Parameters.AddWithValue("@item_id", lv.Items(i).SubItems(0).Text)
            ' FormatNumber with no decimals and grouping turned off stores the displayed price as
            ' a plain whole number without separators.
            cmd.Parameters.AddWithValue("@price", FormatNumber(lv.Items(i).SubItems(2).Text, 0, , , False))
            ' The en-US "N" format gives two decimals and comma grouping, and stripping the commas
            ' leaves a dot-decimal string: 1234.5 gives "1,234.50", then "1234.50". Tampil_Edit
            ' parses this form back with en-US.
            cmd.Parameters.AddWithValue("@quantity", nums.ToString("N", CultureInfo.GetCultureInfo("en-US")).Replace(",", String.Empty))
            cmd.Parameters.AddWithValue("@total_price", FormatNumber(lv.Items(i).SubItems(4).Text, 0, , , False))
            cmd.ExecuteNonQuery()
        Next
    End Sub
    Private Sub responsive()
        ' The form is 15 pixels larger than the AssistantModule sizes, and every control below is
        ' placed relative to lv, so resizing lv moves the rest.
        Me.Width = AssistantModule.lebar() + 15
        Me.Height = AssistantModule.tinggi() + 15

        lv.Width = AssistantModule.lebar() - (lv.Left + 12)
        ' The 170 pixels left under lv hold panel3, which is placed at lv's bottom edge.
        lv.Height = AssistantModule.tinggi() - (lv.Top + 170)
        panel.Width = lv.Width
        modeTxt.Left = (panel.Width - (modeTxt.Width + 10))
        panel2.Width = lv.Width
        panel3.Width = lv.Width
        panel3.Top = lv.Top + lv.Height
        panel4.Left = (panel3.Width - (panel4.Width + 15))

        line.X2 = (lv.Width) - (line.X1 + 10)
    End Sub
    ''' <summary>
    ''' Columns are added only when none exist, so a second call does not duplicate them. The column
    ''' order is relied on by index elsewhere: 0 item id, 1 name, 2 price, 3 quantity, 4 line total.
    ''' </summary>
    Sub header_lv()
        If lv.Columns.Count <= 0 Then
            lv.Columns.Add("Id", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Bahan / Item", 300, HorizontalAlignment.Left)
            lv.Columns.Add("Harga", 150, HorizontalAlignment.Right)
            lv.Columns.Add("Qty", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Total Harga", 150, HorizontalAlignment.Right)
        End If
    End Sub
    ''' <summary>
    ''' Stripes rows by index: even rows WhiteSmoke, odd rows White. Tampil_Edit calls this after
    ''' loading.
    ''' </summary>
    Private Sub WarnaListview(ByVal lv As ListView)
        Try
            For Each row As ListViewItem In lv.Items
                If row.Index Mod 2 = 0 Then
                    row.BackColor = Color.WhiteSmoke
                Else
                    row.BackColor = Color.White
                End If
            Next

        Catch ex As Exception
            Dim kondisi As String = "error"
            notif(kondisi, ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills suppCmb with DictionaryEntry pairs (Key the name, Value the id), so SelectedItem.Value
    ''' yields the supplier id when saving. The row whose id equals the argument is selected; with
    ''' no match x stays 0 and the first supplier is chosen. On Error Resume Next skips any failing
    ''' statement, such as setting SelectedIndex on an empty list.
    ''' </summary>
    Sub dtcmb_suppliers(ByVal id As String)
        On Error Resume Next
        Dim x As Integer = 0
        suppCmb.Items.Clear()
        Connect()
        cmd = New SQLiteCommand("select * from suppliers order by name asc", conn)
        da = New SQLiteDataAdapter(cmd)
        Dim data As DataTable = New DataTable
        da.Fill(data)
        For i As Integer = 0 To data.Rows.Count - 1
            suppCmb.Items.Add(New DictionaryEntry((data.Rows(i)("name")), data.Rows(i)("id")))
            If id = data.Rows(i)("id") Then
                x = i
            End If
        Next
        suppCmb.SelectedIndex = x
    End Sub
    ''' <summary>
    ''' Same pattern as dtcmb_suppliers over items, but the preselected row is matched by name
    ''' rather than id.
    ''' </summary>
    Sub dtcmb_items(ByVal name As String)
        On Error Resume Next
        Dim x As Integer = 0
        itemsCmb.Items.Clear()
        Connect()
        cmd = New SQLiteCommand("select * from items order by name asc", conn)
        da = New SQLiteDataAdapter(cmd)
        Dim data As DataTable = New DataTable
        da.Fill(data)
        For i As Integer = 0 To data.Rows.Count - 1
            itemsCmb.Items.Add(New DictionaryEntry((data.Rows(i)("name")), data.Rows(i)("id")))
            If name = data.Rows(i)("name") Then
                x = i
            End If
        Next
        itemsCmb.SelectedIndex = x
    End Sub
    ''' <summary>
    ''' Same pattern as dtcmb_suppliers over cash accounts, matched by id.
    ''' </summary>
    Sub dtcmb_cashs(ByVal id As String)
        On Error Resume Next
        Dim x As Integer = 0
        cashsCmb.Items.Clear()
        Connect()
        cmd = New SQLiteCommand("select * from cashs order by name asc", conn)
        da = New SQLiteDataAdapter(cmd)
        Dim data As DataTable = New DataTable
        da.Fill(data)
        For i As Integer = 0 To data.Rows.Count - 1
            cashsCmb.Items.Add(New DictionaryEntry((data.Rows(i)("name")), data.Rows(i)("id")))
            If id = data.Rows(i)("id") Then
                x = i
            End If
        Next
        cashsCmb.SelectedIndex = x
    End Sub
    ''' <summary>
    ''' Only lays out the form and adds columns; clearing and filling the combo boxes happen later,
    ''' when Timer1's count reaches 50.
    ''' </summary>
    Private Sub add_stores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        responsive()
        header_lv()
        Timer1.Enabled = True
        dateTxt.Enabled = True
    End Sub
    ''' <summary>
    ''' Resets the entry fields and removes all lines. Only in insert mode are the id caption and
    ''' idTxt set back to the value built when the form was created.
    ''' </summary>
    Private Sub clear()
        If savebtn.Text = "Simpan" Then
            panel.Text = "ID : " & ids
            idTxt.Text = ids
        End If
        inv_noTxt.Text = ""
        gtotalTxt.Text = 0
        priceTxt.Text = ""
        qtyTxt.Text = ""
        lv.Items.Clear()
    End Sub
    Private Sub priceTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles priceTxt.KeyPress
        ' Only digits and backspace are accepted; the grouping separators are inserted by
        ' priceTxt_TextChanged, not typed.
        If Not (((e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = vbBack)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub qtyTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles qtyTxt.KeyPress
        ' A comma is accepted as the decimal separator, which matches the id-ID parsing of
        ' quantities in SimpanBaris. Char.IsControl also lets backspace and other control keys
        ' through.
        If Not (Char.IsDigit(e.KeyChar) Or ((e.KeyChar = ",")) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub tpriceTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpriceTxt.KeyPress
        If Not (((e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = vbBack)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub priceTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles priceTxt.TextChanged
        ' Setting Text raises this handler again, but regrouped text formats to itself, so the
        ' second pass changes nothing. Moving the caret to the end keeps typing at the right of
        ' the number.
        If IsNumeric(priceTxt.Text) Then
            priceTxt.Text = FormatNumber(priceTxt.Text, 0, True)
            priceTxt.Select(priceTxt.Text.Length + 1, 1)
            getTotal(priceTxt.Text, qtyTxt.Text)
        ElseIf priceTxt.Text = "" Then
            priceTxt.Text = 0
        End If
    End Sub
    Private Sub qtyTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qtyTxt.TextChanged
        getTotal(priceTxt.Text, qtyTxt.Text)
    End Sub
    ''' <summary>
    ''' The price is read as a whole number and the quantity to two decimals, and their product is
    ''' rounded to no decimals and grouped. Under a culture with dot grouping and comma decimals,
    ''' price "15.000" and quantity "2,5" give 15000 × 2.5 = 37500, shown as "37.500". If a
    ''' conversion fails, On Error Resume Next skips the assignment, so that factor stays 0 and the
    ''' total shows 0.
    ''' </summary>
    Private Sub getTotal(ByRef p As String, q As String)
        On Error Resume Next
        Dim bharga As Integer = 0
        If p = "" Then
            bharga = 0
        Else
            bharga = FormatNumber(p, 0, False)
        End If
        Dim kuant As Double = 0
        If q = "" Then
            kuant = 0
        Else
            kuant = FormatNumber(q, 2, , , False)
        End If

        tpriceTxt.Text = FormatNumber(bharga * kuant, 0, , , True)
    End Sub

    ''' <summary>
    ''' Writes this form's name into SelectItems.idTxt before showing that form as a modal dialog
    ''' owned by this one.
    ''' </summary>
    Private Sub itemsCmb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itemsCmb.Click
        SelectItems.idTxt.Text = "add_stores"
        SelectItems.ShowDialog(Me)
    End Sub

    Private Sub addbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbtn.Click
        Try
            If itemsCmb.Text = "" Or priceTxt.Text = "" Or qtyTxt.Text = "" Or tpriceTxt.Text = "" Then
                Dim kondisi As String = "warning"
                notif(kondisi, "Data belum lengkap")
            Else
                ' Key is the item name and Value the item id, following the DictionaryEntry pairs
                ' used for the combo boxes.
                Dim bahan As String = itemsCmb.SelectedItem.Key
                Dim id As Integer = itemsCmb.SelectedItem.Value
                ' An item already listed, matched by id in column 0, is refused. To change its
                ' line, the user must delete it and add it again.
                For i As Integer = 0 To lv.Items.Count - 1
                    If lv.Items(i).SubItems(0).Text = id Then
                        Dim kondisi As String = "warning"
                        notif(kondisi, "[" & bahan & "] sudah ada dalam daftar item." & vbNewLine & vbNewLine & "Jika data item tidak sesuai , Silahkan tambahkan ulang dengan menghapus item terlebih dahulu!")
                        Exit Sub
                    End If
                Next

                With lv
                    ' The display formats are the ones the save path expects: price and total
                    ' grouped with no decimals, quantity with two decimals. SimpanBaris reads the
                    ' quantity with id-ID rules, so it only round-trips when the current culture
                    ' formats it the same way, e.g. "2,50".
                    .Items.Add(id)
                    With .Items(.Items.Count - 1).SubItems
                        .Add(bahan)
                        .Add(FormatNumber(priceTxt.Text, 0, True))
                        .Add(FormatNumber(qtyTxt.Text, 2, , , True))
                        .Add(FormatNumber(tpriceTxt.Text, 0, True))
                    End With
                End With
                ' The item selection is kept, while price and quantity are reset for the next
                ' line.
                priceTxt.Text = 0
                qtyTxt.Text = ""
                gTotal()
            End If
        Catch ex As Exception
            Dim kondisi As String = "error"
            notif(kondisi, ex.Message)
        End Try
    End Sub

    Private Sub lv_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv.MouseUp
        ' The delete menu entry is shown only when a row is selected at the moment the mouse is
        ' released.
        If Me.lv.SelectedItems.Count > 0 Then
            Me.HapusToolStripMenuItem.Visible = True
        Else
            Me.HapusToolStripMenuItem.Visible = False
        End If
    End Sub

    Private Sub HapusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HapusToolStripMenuItem.Click
        If Me.lv.SelectedItems.Count > 0 Then
            ' Only the first selected row is removed, then the grand total is recomputed.
            Me.lv.SelectedItems(0).Remove()
            gTotal()
        End If
    End Sub
    ''' <summary>
    ''' Sums the line totals in column 4, converting each grouped string to a number through the
    ''' current culture. An empty list leaves the sum at 0, and a row whose text fails to convert is
    ''' skipped by On Error Resume Next.
    ''' </summary>
    Private Sub gTotal()
        On Error Resume Next
        Dim subtotal As Integer

        For i As Integer = 0 To lv.Items.Count - 1
            subtotal += (lv.Items(i).SubItems(4).Text)
        Next
        gtotalTxt.Text = FormatNumber(subtotal, 0, True)
    End Sub
    Private Sub discountTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles discountTxt.KeyPress
        If Not (((e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = vbBack)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub discountTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles discountTxt.TextChanged
        FormatAngka(discountTxt)
    End Sub
    Private Sub savebtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebtn.Click
        Try
            ' When cekReg("stores") returns False, a "notreg" notice is shown and nothing is
            ' written.
            If cekReg("stores") = False Then
                Dim kondisi As String = "notreg"
                notif(kondisi, "")
            Else
                ' Requires a supplier, an invoice number, a cash account and at least one line.
                ' The discount is not checked here.
                If suppCmb.Text = "" Or inv_noTxt.Text = "" Or cashsCmb.Text = "" Or lv.Items.Count = 0 Then
                    Dim kondisi As String = "warning"
                    notif(kondisi, "Data belum lengkap")
                Else
                    If savebtn.Text = "Simpan" Then
                        ' The id is drawn as the purchase is saved: the one clear() shows is the id
                        ' of the purchase saved last.
                        idTxt.Text = IdBaru()
                        ' The header row is written first, then the lines under the same idTxt id
                        ' on a fresh Connect().
                        Connect()
                        Dim qS As String = "INSERT INTO stores(id,date,inv_no,supplier_id,price,discount,total_price,cash_id)values(@id,@date,@inv_no,@supplier_id,@price,@discount,@total_price,@cash_id)"
                        cmd = New SQLiteCommand(qS, conn)
                        cmd.Parameters.AddWithValue("@id", idTxt.Text)
                        ' The date is stored as yyyy-MM-dd text, and Tampil_Edit assigns it
                        ' straight back to dateTxt.Value.
                        cmd.Parameters.AddWithValue("@date", dateTxt.Value.ToString("yyyy-MM-dd"))
                        cmd.Parameters.AddWithValue("@inv_no", inv_noTxt.Text)
                        cmd.Parameters.AddWithValue("@supplier_id", CStr(suppCmb.SelectedItem.Value))
                        cmd.Parameters.AddWithValue("@price", FormatNumber(gtotalTxt.Text, 0, , , False))
                        cmd.Parameters.AddWithValue("@discount", FormatNumber(discountTxt.Text, 0, , , False))
                        ' The two text fields are subtracted by implicit numeric conversion:
                        ' "100.000" minus "5.000" gives 95000 under dot grouping. An empty
                        ' discount box fails that conversion, so the Catch block reports the
                        ' error.
                        cmd.Parameters.AddWithValue("@total_price", FormatNumber(gtotalTxt.Text - discountTxt.Text, 0, , , False))
                        cmd.Parameters.AddWithValue("@cash_id", CStr(cashsCmb.SelectedItem.Value))
                        cmd.ExecuteNonQuery()
                        conn.Close()

                        Connect()
                        SimpanBaris()
                        conn.Close()

                        Dim kondisi As String = "save"
                        notif(kondisi, "")
                        clear()
                    Else
                        ' Update path: the header is rewritten by id, and then all its lines are
                        ' replaced.
                        Connect()
                        Dim q As String = "UPDATE stores SET date = @date,inv_no = @inv_no,supplier_id = @supplier_id,price =@price,discount =@discount,total_price =@total_price,cash_id =@cash_id WHERE id =@id"
                        cmd = New SQLiteCommand(q, conn)
                        cmd.Parameters.AddWithValue("@date", dateTxt.Value.ToString("yyyy-MM-dd"))
                        cmd.Parameters.AddWithValue("@inv_no", inv_noTxt.Text)
                        cmd.Parameters.AddWithValue("@supplier_id", CStr(suppCmb.SelectedItem.Value))
                        cmd.Parameters.AddWithValue("@price", FormatNumber(gtotalTxt.Text, 0, , , False))
                        cmd.Parameters.AddWithValue("@discount", FormatNumber(discountTxt.Text, 0, , , False))
                        cmd.Parameters.AddWithValue("@total_price", FormatNumber(gtotalTxt.Text - discountTxt.Text, 0, , , False))
                        cmd.Parameters.AddWithValue("@cash_id", CStr(cashsCmb.SelectedItem.Value))
                        cmd.Parameters.AddWithValue("@id", idTxt.Text)
                        cmd.ExecuteNonQuery()
                        conn.Close()
                        Connect()
                        ' Updating replaces every line row: the old rows are deleted and the list
                        ' is reinserted, so line ids are regenerated from the store id and the
                        ' row index. One transaction, so a failed insert keeps the old rows.
                        Using trans As SQLiteTransaction = conn.BeginTransaction()
                            Dim q2 As String = "delete from store_items where store_id = @store_id"
                            cmd = New SQLiteCommand(q2, conn)
                            cmd.Parameters.AddWithValue("@store_id", idTxt.Text)
                            cmd.ExecuteNonQuery()

                            SimpanBaris()
                            trans.Commit()
                        End Using
                        conn.Close()

                        Dim kondisi As String = "update"
                        notif(kondisi, "")
                        clear()
                    End If
                End If
            End If
        Catch ex As Exception
            Dim kondisi As String = "error"
            notif(kondisi, ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Puts the purchase id in idTxt, which the update branch of savebtn_Click uses as its key, and
    ''' fills the header and lines from the database.
    ''' </summary>
    Sub Tampil_Edit(ByVal id As String)
        Try
            idTxt.Text = id
            panel.Text = "ID : " & id
            modeTxt.Visible = True

            Connect()
            cmd = New SQLiteCommand("SELECT * From stores WHERE id = @id", conn)
            cmd.Parameters.AddWithValue("@id", id)
            dr = cmd.ExecuteReader
            ' Read() is called before HasRows; when no row matches, the header controls keep their
            ' previous values.
            dr.Read()
            If dr.HasRows Then
                dateTxt.Value = dr("date")
                inv_noTxt.Text = dr("inv_no")
                dtcmb_suppliers(dr("supplier_id"))
                gtotalTxt.Text = FormatNumber(dr("price"), 0, True)
                discountTxt.Text = FormatNumber(dr("discount"), 0, True)
                dtcmb_cashs(CStr(dr("cash_id")))
            End If
            dr.Close()

            lv.Items.Clear()
            ' With SELECT * over two tables that both have an id column, the DataTable keeps
            ' store_items.id as "id" and renames items.id to "id1". Filling column 0 from "id1"
            ' therefore stores item ids, as addbtn_Click does.
            cmd = New SQLiteCommand("SELECT * FROM store_items INNER JOIN items ON store_items.item_id = items.id WHERE store_items.store_id = @store_id order by store_items.id ASC", conn)
            cmd.Parameters.AddWithValue("@store_id", id)
            da = New SQLiteDataAdapter(cmd)
            Dim data As DataTable = New DataTable
            da.Fill(data)
            For i As Integer = 0 To data.Rows.Count - 1
                With lv
                    .Items.Add(IIf(IsDBNull(data.Rows(i)("id1")), "", data.Rows(i)("id1")))
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(data.Rows(i)("name")), "", data.Rows(i)("name")))
                        .Add(If(IsDBNull(data.Rows(i)("price")), "", FormatNumber(data.Rows(i)("price"), 0, True)))
                        Dim nums As Decimal
                        ' Quantities are stored with a dot decimal, so they are parsed en-US and
                        ' shown with id-ID "N": "1234.50" becomes "1.234,50", the form SimpanBaris
                        ' parses.
                        nums = Decimal.Parse(data.Rows(i)("quantity").ToString(), CultureInfo.GetCultureInfo("en-US"))
                        .Add(nums.ToString("N", CultureInfo.GetCultureInfo("id-ID")))
                        .Add(If(IsDBNull(data.Rows(i)("total_price")), "", FormatNumber(data.Rows(i)("total_price"), 0, True)))
                    End With
                End With
            Next

            conn.Close()
            WarnaListview(lv)

        Catch ex As Exception
            Dim kondisi As String = "error"
            notif(kondisi, ex.Message)
        End Try
    End Sub
        ''' <summary>
        ''' Each tick advances the main form's progress bar by one. At 50, in insert mode, it clears
        ''' the form and fills the supplier and cash lists with "null", which matches no id, so the
        ''' first entries are selected. At 100 it resets the bar, hides it and stops.
        ''' </summary>
        Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
            Try
                Main.TSProgressBar.Visible = True
                Main.TSProgressBar.Value = Main.TSProgressBar.Value + 1

                If Main.TSProgressBar.Value = 50 Then
                    If savebtn.Text = "Simpan" Then
                        clear()
                        dtcmb_suppliers("null")
                        dtcmb_cashs("null")
                    End If
                ElseIf Main.TSProgressBar.Value = 100 Then
                    Main.TSProgressBar.Value = 0
                    Timer1.Enabled = False
                    Main.TSProgressBar.Visible = False
                End If


            Catch ex As Exception
                Dim kondisi As String = "error"
                notif(kondisi, ex.Message)
            End Try
        End Sub

        ''' <summary>
        ''' In update mode, each tick swaps modeTxt between GreenYellow and Yellow, using colors to
        ''' remember the last one.
        ''' </summary>
        Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
            If savebtn.Text = "Update" Then
                If colors = 0 Then
                    modeTxt.BackColor = Color.GreenYellow
                    colors = 1
                Else
                    modeTxt.BackColor = Color.Yellow
                    colors = 0
                End If
            End If
        End Sub
End Class
