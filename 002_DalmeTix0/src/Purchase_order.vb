' Shows purchase orders in two lists: lv holds every order whose status is 'Proses', and lv2 holds
' up to 1000 orders whose status is 'Selesai', each newest first and joined to its customer,
' model, type, label, press and cash rows. The lists are not filled directly on load; Timer1 is
' enabled instead, and when its count on Main.TSProgressBar reaches 50 it refills both lists.
' Deletes and status changes restart the same timer. Context-menu items act on the selected row's
' Id column (SubItems(1)) to edit it in Add_po, delete it, print it through print_po, or move it
' between the two statuses. Each query path calls Connect, closes mConnection.conn once it
' finishes without error, and reports exceptions through notif.
Imports System.Data.SQLite
Imports System.Drawing.Color
Public Class Purchase_order
    ''' <summary>
    ''' Sizes the form from lebar() and tinggi() plus 15 px, then fits the controls inside it. For
    ''' example, if tinggi() returns 700 and tab.Top is 40, tab.Height becomes 700 - (40 + 60) =
    ''' 600.
    ''' </summary>
    Private Sub responsive()
        Me.Width = lebar() + 15
        Me.Height = tinggi() + 15

        ' The tab control keeps a 12 px margin on the right and 60 px at the bottom, measured from
        ' its own top-left position.
        tab.Width = lebar() - (tab.Left + 12)
        tab.Height = tinggi() - (tab.Top + 60)

        ' lv2 is shortened by Label31's height plus 103 px, which leaves room for the label below
        ' it. The label is then stretched to the tab's width.
        lv2.Height = tinggi() - (lv2.Top + Label31.Height + 103)

        Label31.Width = tab.Width
    End Sub
    ''' <summary>
    ''' Builds the column layout for both lists. The Count guard means a second call adds nothing,
    ''' so columns are never duplicated. The column order is what the loaders rely on: 25 columns
    ''' match the row number plus the 24 subitems each loader adds, in the same sequence.
    ''' </summary>
    Sub header_lv()
        If lv.Columns.Count <= 0 Then
            lv.Columns.Add("No", 30, HorizontalAlignment.Center)
            lv.Columns.Add("Id", 120, HorizontalAlignment.Center)
            lv.Columns.Add("Tanggal", 150, HorizontalAlignment.Center)
            lv.Columns.Add("Pelanggan", 150, HorizontalAlignment.Left)
            lv.Columns.Add("Model", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Warna kain", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Bahan/Gramasi", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Pola potong", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Katalog", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Jenis sablon", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Label sablon", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Press sablon", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Catatan", 150, HorizontalAlignment.Left)
            lv.Columns.Add("Label jahit", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Rib jahit", 100, HorizontalAlignment.Left)
            ' Width 0 hides Stick jahit and Opp jahit but keeps their slots, so the subitems that
            ' follow still line up with their headers.
            lv.Columns.Add("Stick jahit", 0, HorizontalAlignment.Left)
            lv.Columns.Add("Opp jahit", 0, HorizontalAlignment.Left)
            lv.Columns.Add("Hantag", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Price tag", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Gantungan", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Opp", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Tanggal selesai", 150, HorizontalAlignment.Center)
            lv.Columns.Add("Dp", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Kas", 100, HorizontalAlignment.Left)
            lv.Columns.Add("Status", 100, HorizontalAlignment.Left)
        End If

        ' lv2 gets the identical layout, so the same row-building sequence fits both lists and
        ' SubItems(1) is the Id in each.
        If lv2.Columns.Count <= 0 Then
            lv2.Columns.Add("No", 30, HorizontalAlignment.Center)
            lv2.Columns.Add("Id", 120, HorizontalAlignment.Center)
            lv2.Columns.Add("Tanggal", 150, HorizontalAlignment.Center)
            lv2.Columns.Add("Pelanggan", 150, HorizontalAlignment.Left)
            lv2.Columns.Add("Model", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Warna kain", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Bahan/Gramasi", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Pola potong", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Katalog", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Jenis sablon", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Label sablon", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Press sablon", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Catatan", 150, HorizontalAlignment.Left)
            lv2.Columns.Add("Label jahit", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Rib jahit", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Stick jahit", 0, HorizontalAlignment.Left)
            lv2.Columns.Add("Opp jahit", 0, HorizontalAlignment.Left)
            lv2.Columns.Add("Hantag", 100, HorizontalAlignment.Center)
            lv2.Columns.Add("Price tag", 100, HorizontalAlignment.Center)
            lv2.Columns.Add("Gantungan", 100, HorizontalAlignment.Center)
            lv2.Columns.Add("Opp", 100, HorizontalAlignment.Center)
            lv2.Columns.Add("Tanggal selesai", 150, HorizontalAlignment.Center)
            lv2.Columns.Add("Dp", 100, HorizontalAlignment.Center)
            lv2.Columns.Add("Kas", 100, HorizontalAlignment.Left)
            lv2.Columns.Add("Status", 100, HorizontalAlignment.Left)
        End If

    End Sub
    ''' <summary>
    ''' Layout and headers are set up before the timers start, because the first data load happens
    ''' later on Timer1's 50th tick, and the loaders assume the columns already exist.
    ''' </summary>
    Private Sub Purchase_order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        responsive()
        header_lv()


        Timer1.Enabled = True
        Timer2.Enabled = True
    End Sub
    ''' <summary>
    ''' Reloads lv with every 'Proses' order, with no row limit. Because every join is INNER, an
    ''' order whose customer, model, type, label, press or cash row is missing does not appear at
    ''' all.
    ''' </summary>
    Sub Tampil_Po_Proses()
        Try
            lv.Items.Clear()
            Call Connect()
            cmd = New SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id INNER JOIN models ON purchase_orders.model_id = models.id INNER JOIN types ON purchase_orders.type_id = types.id INNER JOIN labels ON purchase_orders.label_id = labels.id INNER JOIN press ON purchase_orders.press_id = press.id INNER JOIN cashs ON purchase_orders.cash_id = cashs.id WHERE purchase_orders.status = 'Proses' order by purchase_orders.date DESC", mConnection.conn)
            mConnection.da = New SQLiteDataAdapter(mConnection.cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            ' no is only the visible row number starting at 1. It is unrelated to the order id,
            ' which the action handlers read from SubItems(1).
            Dim no As Integer = 1
            For i As Integer = 0 To dt.Rows.Count - 1
                With lv
                    .Items.Add(no)
                    With .Items(.Items.Count - 1).SubItems
                        ' SELECT * over the joins returns several columns called id. The data
                        ' table gives the bare name "id" to the first one, which is
                        ' purchase_orders.id because that table is listed first, and suffixes
                        ' later duplicates.
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("id")), "", dt.Rows(i).Item("id")))
                        ' If is used here instead of IIf because it short-circuits, so
                        ' Convert.ToDateTime is never handed a DBNull. IIf evaluates both arms and
                        ' appears only where both arms are harmless.
                        .Add(If(IsDBNull(dt.Rows(i).Item("date")), "", Convert.ToDateTime(dt.Rows(i).Item("date")).ToString("dd-MM-yyyy HH:mm:ss")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("name")), "", dt.Rows(i).Item("name")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("model")), "", dt.Rows(i).Item("model")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("fabric_color")), "", dt.Rows(i).Item("fabric_color")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("material")), "", dt.Rows(i).Item("material")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("cut_pattern")), "", dt.Rows(i).Item("cut_pattern")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("catalog")), "", dt.Rows(i).Item("catalog")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("printing_type")), "", dt.Rows(i).Item("printing_type")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("printing_label")), "", dt.Rows(i).Item("printing_label")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("printing_press")), "", dt.Rows(i).Item("printing_press")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("note")), "", dt.Rows(i).Item("note")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_label")), "", dt.Rows(i).Item("sew_label")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_rib")), "", dt.Rows(i).Item("sew_rib")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_stick")), "", dt.Rows(i).Item("sew_stick")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_opp")), "", dt.Rows(i).Item("sew_opp")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_hantag")), "", dt.Rows(i).Item("packing_hantag")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_pricetag")), "", dt.Rows(i).Item("packing_pricetag")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_hanger")), "", dt.Rows(i).Item("packing_hanger")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_opp")), "", dt.Rows(i).Item("packing_opp")))
                        .Add(If(IsDBNull(dt.Rows(i).Item("finish_date")), "", Convert.ToDateTime(dt.Rows(i).Item("finish_date")).ToString("dd-MM-yyyy HH:mm:ss")))
                        ' The down payment is shown with zero decimals, so 1500.6 is rounded to
                        ' 1501. Digit grouping follows the regional default, for example "1,501".
                        .Add(If(IsDBNull(dt.Rows(i).Item("dp")), "", FormatNumber(dt.Rows(i).Item("dp"), 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))
                        ' name1 is the name the data table gives to the second result column
                        ' called name, because SELECT * across the joined tables repeats that
                        ' column name.
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("name1")), "", dt.Rows(i).Item("name1")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("status")), "", dt.Rows(i).Item("status")))

                    End With
                End With

                no = no + 1

            Next

            mConnection.conn.Close()
            ' Striping runs after all rows are added, since the colour depends on each item's
            ' final index.
            WarnaListview(lv)

        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same load as Tampil_Po_Proses, but for 'Selesai' orders into lv2. The limit 1000 is applied
    ''' after sorting by date descending, so only the 1000 most recent finished orders are listed.
    ''' </summary>
    Sub Tampil_Po_Selesai()
        Try
            lv2.Items.Clear()
            Call Connect()
            cmd = New SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id INNER JOIN models ON purchase_orders.model_id = models.id INNER JOIN types ON purchase_orders.type_id = types.id INNER JOIN labels ON purchase_orders.label_id = labels.id INNER JOIN press ON purchase_orders.press_id = press.id INNER JOIN cashs ON purchase_orders.cash_id = cashs.id WHERE purchase_orders.status = 'Selesai' order by purchase_orders.date DESC limit 1000", mConnection.conn)
            mConnection.da = New SQLiteDataAdapter(mConnection.cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            Dim no As Integer = 1
            For i As Integer = 0 To dt.Rows.Count - 1
                With lv2
                    .Items.Add(no)
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("id")), "", dt.Rows(i).Item("id")))
                        .Add(If(IsDBNull(dt.Rows(i).Item("date")), "", Convert.ToDateTime(dt.Rows(i).Item("date")).ToString("dd-MM-yyyy HH:mm:ss")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("name")), "", dt.Rows(i).Item("name")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("model")), "", dt.Rows(i).Item("model")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("fabric_color")), "", dt.Rows(i).Item("fabric_color")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("material")), "", dt.Rows(i).Item("material")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("cut_pattern")), "", dt.Rows(i).Item("cut_pattern")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("catalog")), "", dt.Rows(i).Item("catalog")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("printing_type")), "", dt.Rows(i).Item("printing_type")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("printing_label")), "", dt.Rows(i).Item("printing_label")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("printing_press")), "", dt.Rows(i).Item("printing_press")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("note")), "", dt.Rows(i).Item("note")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_label")), "", dt.Rows(i).Item("sew_label")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_rib")), "", dt.Rows(i).Item("sew_rib")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_stick")), "", dt.Rows(i).Item("sew_stick")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_opp")), "", dt.Rows(i).Item("sew_opp")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_hantag")), "", dt.Rows(i).Item("packing_hantag")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_pricetag")), "", dt.Rows(i).Item("packing_pricetag")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_hanger")), "", dt.Rows(i).Item("packing_hanger")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_opp")), "", dt.Rows(i).Item("packing_opp")))
                        .Add(If(IsDBNull(dt.Rows(i).Item("finish_date")), "", Convert.ToDateTime(dt.Rows(i).Item("finish_date")).ToString("dd-MM-yyyy HH:mm:ss")))
                        .Add(If(IsDBNull(dt.Rows(i).Item("dp")), "", FormatNumber(dt.Rows(i).Item("dp"), 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("name1")), "", dt.Rows(i).Item("name1")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("status")), "", dt.Rows(i).Item("status")))

                    End With
                End With

                no = no + 1

            Next

            mConnection.conn.Close()
            WarnaListview(lv2)


        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Filters lv2 by the search box. Only 'Selesai' orders are searched, and the 1000-row cap and
    ''' newest-first order still apply. The lv list is never touched here.
    ''' </summary>
    Sub Tampil_Po_Search()
        Try
            ' An empty box means no filter, so the full finished list is reloaded instead of
            ' running a LIKE with only wildcards.
            If searchTxt.Text = "" Then
                Call Tampil_Po_Selesai()
            Else
                lv2.Items.Clear()
                Call Connect()
                cmd = New SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id INNER JOIN models ON purchase_orders.model_id = models.id INNER JOIN types ON purchase_orders.type_id = types.id INNER JOIN labels ON purchase_orders.label_id = labels.id INNER JOIN press ON purchase_orders.press_id = press.id INNER JOIN cashs ON purchase_orders.cash_id = cashs.id WHERE purchase_orders.status = 'Selesai' and (purchase_orders.id LIKE @search or customers.name LIKE @search) order by purchase_orders.date DESC limit 1000", mConnection.conn)
                ' The text is wrapped in % on both sides and bound as a parameter, so it is never
                ' spliced into the SQL. The one @search value feeds both the id and customer name
                ' tests. For example, "ani" matches any id or name containing "ani", and SQLite's
                ' LIKE ignores ASCII case by default.
                cmd.Parameters.AddWithValue("@search", "%" + searchTxt.Text + "%")
                mConnection.da = New SQLiteDataAdapter(mConnection.cmd)
                Dim dt As New DataTable
                da.Fill(dt)
                Dim no As Integer = 1
                For i As Integer = 0 To dt.Rows.Count - 1
                    With lv2
                        .Items.Add(no)
                        With .Items(.Items.Count - 1).SubItems
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("id")), "", dt.Rows(i).Item("id")))
                            .Add(If(IsDBNull(dt.Rows(i).Item("date")), "", Convert.ToDateTime(dt.Rows(i).Item("date")).ToString("dd-MM-yyyy HH:mm:ss")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("name")), "", dt.Rows(i).Item("name")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("model")), "", dt.Rows(i).Item("model")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("fabric_color")), "", dt.Rows(i).Item("fabric_color")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("material")), "", dt.Rows(i).Item("material")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("cut_pattern")), "", dt.Rows(i).Item("cut_pattern")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("catalog")), "", dt.Rows(i).Item("catalog")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("printing_type")), "", dt.Rows(i).Item("printing_type")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("printing_label")), "", dt.Rows(i).Item("printing_label")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("printing_press")), "", dt.Rows(i).Item("printing_press")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("note")), "", dt.Rows(i).Item("note")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_label")), "", dt.Rows(i).Item("sew_label")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_rib")), "", dt.Rows(i).Item("sew_rib")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_stick")), "", dt.Rows(i).Item("sew_stick")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("sew_opp")), "", dt.Rows(i).Item("sew_opp")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_hantag")), "", dt.Rows(i).Item("packing_hantag")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_pricetag")), "", dt.Rows(i).Item("packing_pricetag")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_hanger")), "", dt.Rows(i).Item("packing_hanger")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("packing_opp")), "", dt.Rows(i).Item("packing_opp")))
                            .Add(If(IsDBNull(dt.Rows(i).Item("finish_date")), "", Convert.ToDateTime(dt.Rows(i).Item("finish_date")).ToString("dd-MM-yyyy HH:mm:ss")))
                            .Add(If(IsDBNull(dt.Rows(i).Item("dp")), "", FormatNumber(dt.Rows(i).Item("dp"), 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("name1")), "", dt.Rows(i).Item("name1")))
                            .Add(IIf(IsDBNull(dt.Rows(i).Item("status")), "", dt.Rows(i).Item("status")))

                        End With
                    End With

                    no = no + 1

                Next

                mConnection.conn.Close()
                WarnaListview(lv2)

            End If

        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Alternates row backgrounds by index: even rows get WhiteSmoke and odd rows White. Index 0 is
    ''' WhiteSmoke, index 1 White, index 2 WhiteSmoke again.
    ''' </summary>
    Private Sub WarnaListview(ByVal lv As ListView)
        Try

            For Each item As ListViewItem In lv.Items

                If item.Index Mod 2 = 0 Then
                    item.BackColor = WhiteSmoke
                Else
                    item.BackColor = White
                End If

            Next
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the edit, status, delete and print menu items only while a row in lv is selected. Each
    ''' mouse release recomputes this, so clicking empty space hides them again.
    ''' </summary>
    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        If lv.SelectedItems.Count > 0 Then
            ubahCMproses.Visible = True
            statusCMproses.Visible = True
            hapusCMproses.Visible = True
            cetakCMproses.Visible = True
        Else
            ubahCMproses.Visible = False
            statusCMproses.Visible = False
            hapusCMproses.Visible = False
            cetakCMproses.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same visibility rule for lv2's menu items.
    ''' </summary>
    Private Sub lv2_MouseUp(sender As Object, e As MouseEventArgs) Handles lv2.MouseUp
        If lv2.SelectedItems.Count > 0 Then
            ubahCMselesai.Visible = True
            statusCMselesai.Visible = True
            hapusCMselesai.Visible = True
            cetakCMselesai.Visible = True
        Else
            ubahCMselesai.Visible = False
            statusCMselesai.Visible = False
            hapusCMselesai.Visible = False
            cetakCMselesai.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the selected 'Proses' order in Add_po for editing, but only when its Id cell is
    ''' non-empty.
    ''' </summary>
    Private Sub ubahCMproses_Click(sender As Object, e As EventArgs) Handles ubahCMproses.Click
        If lv.SelectedItems.Count > 0 Then
            If lv.SelectedItems(0).SubItems(1).Text <> "" Then
                ' Every open MDI child is closed first, so Add_po becomes the only child window.
                For Each child As Form In Main.MdiChildren
                    child.Close()
                Next
                Dim form As New Add_po
                form.MdiParent = Main
                form.Show()
                ' The cast reads Main.ActiveMdiChild, which relies on Show having just made the
                ' new Add_po the active child. The button caption is switched to "Update" before
                ' Tampil_Edit loads the order by id.
                CType(Main.ActiveMdiChild, Add_po).savebtn.Text = "Update"
                CType(Main.ActiveMdiChild, Add_po).Tampil_Edit(lv.SelectedItems(0).SubItems(1).Text)
                Main.navTxt.Text = "Beranda > Ubah Purchase Order (PO)"

            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected lv order after a Yes/No confirmation, using a parameterised id.
    ''' </summary>
    Private Sub hapusCMproses_Click(sender As Object, e As EventArgs) Handles hapusCMproses.Click
        Try
            Call Connect()
            Dim id As String = lv.SelectedItems(0).SubItems(1).Text
            ' The connection is opened before the dialog and closed after it, whichever answer is
            ' given.
            If MessageBox.Show("Hapus dari daftar Purchase Order?", "Konfirmasi", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim query As String = "delete from purchase_orders where id = @id"
                cmd = New SQLiteCommand(query, mConnection.conn)
                cmd.Parameters.AddWithValue("@id", id)
                cmd.ExecuteNonQuery()
                Call notif("delete", "")
                ' Re-enabling Timer1 triggers the reload of both lists on its 50th tick, instead
                ' of refreshing here.
                Timer1.Enabled = True
            End If
            mConnection.conn.Close()
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drives the delayed reload. Each tick advances the shared progress bar on Main by 1. At 50
    ''' both lists are reloaded; at 100 the bar resets to 0, hides, and the timer stops itself.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Main.TSProgressBar.Visible = True
            Main.TSProgressBar.Value = Main.TSProgressBar.Value + 1
            ' Starting from 0, the reload happens on the 50th tick and the timer stops on the
            ' 100th. If the timer is re-enabled while the value is already past 50, it only runs
            ' on to 100 without reloading again.
            If Main.TSProgressBar.Value = 50 Then
                Tampil_Po_Proses()
                Tampil_Po_Selesai()
            ElseIf Main.TSProgressBar.Value = 100 Then
                Main.TSProgressBar.Value = 0
                Timer1.Enabled = False
                Main.TSProgressBar.Visible = False
            End If
        Catch ex As Exception
            Call notif("error", Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected lv order into print_po by its Id and shows it modally, owned by this
    ''' form.
    ''' </summary>
    Private Sub cetakCMproses_Click(sender As Object, e As EventArgs) Handles cetakCMproses.Click
        print_po.LoadData(lv.SelectedItems(0).SubItems(1).Text)
        print_po.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Marks the selected lv order 'Selesai'. After the timer-driven reload it disappears from lv
    ''' and appears at the top-sorted position in lv2 by its date.
    ''' </summary>
    Private Sub SelesaiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelesaiToolStripMenuItem.Click
        Try
            Call Connect()
            Dim query As String = "UPDATE purchase_orders SET status ='Selesai' WHERE id = @id"
            cmd = New SQLiteCommand(query, mConnection.conn)
            cmd.Parameters.AddWithValue("@id", lv.SelectedItems(0).SubItems(1).Text)
            cmd.ExecuteNonQuery()
            Call notif("update", "")
            mConnection.conn.Close()
            ' Starts the same reload cycle that delete uses, so both lists reflect the new status.
            Timer1.Enabled = True

        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same edit flow as ubahCMproses_Click, taking the id from lv2's selection.
    ''' </summary>
    Private Sub ubahCMselesai_Click(sender As Object, e As EventArgs) Handles ubahCMselesai.Click
        If lv2.SelectedItems.Count > 0 Then
            If lv2.SelectedItems(0).SubItems(1).Text <> "" Then
                For Each child As Form In Main.MdiChildren
                    child.Close()
                Next
                Dim form As New Add_po
                form.MdiParent = Main
                form.Show()
                CType(Main.ActiveMdiChild, Add_po).savebtn.Text = "Update"
                CType(Main.ActiveMdiChild, Add_po).Tampil_Edit(lv2.SelectedItems(0).SubItems(1).Text)
                Main.navTxt.Text = "Beranda > Ubah Purchase Order (PO)"

            End If
        End If

    End Sub

    ''' <summary>
    ''' Same confirm-then-delete flow as hapusCMproses_Click, for lv2's selected order.
    ''' </summary>
    Private Sub hapusCMselesai_Click(sender As Object, e As EventArgs) Handles hapusCMselesai.Click
        Try
            Call Connect()
            Dim id As String = lv2.SelectedItems(0).SubItems(1).Text
            If MessageBox.Show("Hapus dari daftar Purchase Order?", "Konfirmasi", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim query As String = "delete from purchase_orders where id = @id"
                cmd = New SQLiteCommand(query, mConnection.conn)
                cmd.Parameters.AddWithValue("@id", id)
                cmd.ExecuteNonQuery()
                Call notif("delete", "")
                Timer1.Enabled = True
            End If
            mConnection.conn.Close()
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub

    Private Sub cetakCMselesai_Click(sender As Object, e As EventArgs) Handles cetakCMselesai.Click
        print_po.LoadData(lv2.SelectedItems(0).SubItems(1).Text)
        print_po.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Moves the selected lv2 order back to 'Proses'. After the reload it leaves lv2 and shows in
    ''' lv again.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Try
            Call Connect()
            Dim query As String = "UPDATE purchase_orders SET status ='Proses' WHERE id = @id"
            cmd = New SQLiteCommand(query, mConnection.conn)
            cmd.Parameters.AddWithValue("@id", lv2.SelectedItems(0).SubItems(1).Text)
            cmd.ExecuteNonQuery()
            Call notif("update", "")
            mConnection.conn.Close()
            Timer1.Enabled = True

        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The button and the Enter key both run the same search.
    ''' </summary>
    Private Sub searchbtn_Click(sender As Object, e As EventArgs) Handles searchbtn.Click
        Call Tampil_Po_Search()
    End Sub
    Private Sub searchTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles searchTxt.KeyPress
        ' Chr("13") is character code 13, the carriage return sent by Enter, so pressing Enter in
        ' the box searches.
        If e.KeyChar = Chr("13") Then
            Call Tampil_Po_Search()
        End If

    End Sub

    ''' <summary>
    ''' Only an emptied box refreshes automatically, restoring the unfiltered finished list.
    ''' Non-empty text waits for Enter or the search button.
    ''' </summary>
    Private Sub searchTxt_TextChanged(sender As Object, e As EventArgs) Handles searchTxt.TextChanged
        If searchTxt.Text = "" Then
            Call Tampil_Po_Selesai()
        End If
    End Sub


End Class
