' Builds a monthly stock report in a list view. For each item it shows the opening stock kept in
' first_stocks, the quantity received and the quantity used in the chosen year-month, the
' resulting closing stock, and the unit. Update_first_stock first rolls balances forward: it
' writes the closing figure of the month two back as the opening stock of the previous month, then
' uses that to write the opening stock of the selected month. Loading is handed to Timer1, which
' advances the main progress bar, fills the rows through showAll or showSearch and colours them
' with Check_Stock at tick 50, then stops at tick 100. The starts flag keeps the change handlers
' from rolling balances until the first load has run.
Imports System.Data.SQLite
Imports System.Globalization

Public Class stocks
	''' <summary>
	''' Stays False until the timer's first load finishes. This stops the change events raised while
	''' Load fills the month combo and sets the year from running Update_first_stock before Load
	''' makes its own call.
	''' </summary>
	Private starts As Boolean = False
    'LOAD
    Private Sub responsive()
		' Sizes the form from the width and height held in AssistantModule, plus 15. The panel,
		' heading label and list view are then stretched to fit, leaving a 60-pixel margin below
		' the list view's top offset.
		Me.Width = AssistantModule.lebar + 15
		Me.Height = AssistantModule.tinggi + 15
		panel.Width = AssistantModule.lebar - (panel.Left + 12)
		Label31.Width = panel.Width
		lv.Width = panel.Width
		lv.Height = AssistantModule.tinggi - (lv.Top + 60)
	End Sub
	'HEADER LIST VIEW
	Sub header_lv()
		' Columns are added only once, so calling this again adds no duplicate headers. Their
		' order fixes the sub-item indexes: closing stock (Stok Akhir) is index 5, which
		' Check_Stock reads.
		If lv.Columns.Count <= 0 Then
			lv.Columns.Add("No", 40, HorizontalAlignment.Center)
			lv.Columns.Add("Bahan / Item", 350, HorizontalAlignment.Left)
			lv.Columns.Add("Stok Awal", 150, HorizontalAlignment.Center)
			lv.Columns.Add("Total Persediaan", 150, HorizontalAlignment.Center)
			lv.Columns.Add("Total Penggunaan", 150, HorizontalAlignment.Center)
			lv.Columns.Add("Stok Akhir", 150, HorizontalAlignment.Center)
			lv.Columns.Add("Satuan", 100, HorizontalAlignment.Left)
		End If
	End Sub
	'FILL MONTH
	Private Sub setMonth()
		' Each entry keeps the display name as Key and a two-digit month code as Value. The code
		' is read back as SelectedItem.value to build both the first_stocks key (month-year-item)
		' and the date filter (year-month).
		monthCmb.Items.Add(New DictionaryEntry("Januari", "01"))
		monthCmb.Items.Add(New DictionaryEntry("Februari", "02"))
		monthCmb.Items.Add(New DictionaryEntry("Maret", "03"))
		monthCmb.Items.Add(New DictionaryEntry("April", "04"))
		monthCmb.Items.Add(New DictionaryEntry("Mei", "05"))
		monthCmb.Items.Add(New DictionaryEntry("Juni", "06"))
		monthCmb.Items.Add(New DictionaryEntry("Juli", "07"))
		monthCmb.Items.Add(New DictionaryEntry("Agustus", "08"))
		monthCmb.Items.Add(New DictionaryEntry("September", "09"))
		monthCmb.Items.Add(New DictionaryEntry("Oktober", "10"))
		monthCmb.Items.Add(New DictionaryEntry("Nopember", "11"))
		monthCmb.Items.Add(New DictionaryEntry("Desember", "12"))
		' Preselects the current month, so a month code of 07 gives index 6. Setting SelectedIndex
		' raises monthCmb_SelectedIndexChanged, which enables the timer.
		Dim month As Integer = Format(Now, "MM")
		monthCmb.SelectedIndex = month - 1
	End Sub
	'WARNA LIST VIEW
	Private Sub WarnaListview(ByVal lv As ListView)
		Try
			For Each lvi As ListViewItem In lv.Items
				' Stripes rows by index: even rows get WhiteSmoke and odd rows get White.
				' Check_Stock runs later and overrides the colour of rows that fall in its ranges.
				If (lvi.Index Mod 2 = 0) Then
					lvi.BackColor = Color.WhiteSmoke
				Else
					lvi.BackColor = Color.White
				End If
			Next
		Catch ex As Exception
			mNotif.notif("error", ex.Message)
		End Try
	End Sub
    'TIMER
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		Try
			' Each tick advances the main form's progress bar by one. The list is rebuilt on the
			' 50th tick, and the bar is reset and hidden on the 100th.
			Main.TSProgressBar.Visible = True
			Main.TSProgressBar.Value += 1
			If Main.TSProgressBar.Value = 50 Then
				' An empty search box lists every item; otherwise only names containing the search
				' text are loaded.
				If searchTxt.Text = "" Then
					showAll()
				Else
					showSearch()
				End If
				' Colouring by closing stock has to follow the row fill. Setting starts here lets
				' later period changes roll balances forward.
				Check_Stock()
				starts = True
			ElseIf Main.TSProgressBar.Value = 100 Then
				Main.TSProgressBar.Value = 0
				Timer1.Enabled = False
				Main.TSProgressBar.Visible = False
				' Re-enables the period controls that the change handlers disabled, so a new
				' period cannot be picked while a load is running.
				monthCmb.Enabled = True
				tahun.Enabled = True
			End If
		Catch ex As Exception
			' On failure the period controls are re-enabled so the form is not left locked.
			monthCmb.Enabled = True
			tahun.Enabled = True
			mNotif.notif("error", Err.Description)
		End Try
	End Sub
	Public Sub showAll()
		Try
			' Rebuilds the list from scratch, one row per item ordered by name, with its unit
			' joined in. Both tables have a name column, so the unit's name reaches the DataTable
			' as name1.
			lv.Items.Clear()
			mConnection.Connect()

			mConnection.cmd = New SQLiteCommand("SELECT * FROM items LEFT JOIN units ON units.id = items.unit_id order by items.name ASC", mConnection.conn)
			mConnection.da = New SQLiteDataAdapter(mConnection.cmd)
			Dim dt As New DataTable
			mConnection.da.Fill(dt)

			Dim no As Integer = 1
			Dim a As Integer
			For a = 0 To dt.Rows.Count - 1
				' The row number starts at 1. Each following Add appends a sub-item in column
				' order.
				lv.Items.Add(no)
				With lv.Items(lv.Items.Count - 1).SubItems
					.Add(IIf(IsDBNull(dt.Rows(a)("name")), "", dt.Rows(a)("name")))

					Dim total As Decimal = 0
					'SELECT FIRST STOCKS
					mConnection.cmd = New SQLiteCommand("SELECT * From first_stocks WHERE mys = @mys", mConnection.conn)
					mConnection.cmd.Parameters.AddWithValue("@mys", monthCmb.SelectedItem.value & "-" & tahun.Value & "-" & dt.Rows(a)("id"))
					mConnection.dr = mConnection.cmd.ExecuteReader
					mConnection.dr.Read()
					If mConnection.dr.HasRows Then
						' Stored totals use en-US notation, with a period as the decimal point and
						' no grouping, which is the form Update_first_stock writes them in.
						total = Decimal.Parse(mConnection.dr("total"), CultureInfo.GetCultureInfo("en-US"))
						total = total.ToString("N", System.Globalization.CultureInfo.GetCultureInfo("id-ID"))
						.Add((FormatNumber(total, 2, , , TriState.True)))
					Else
						total = 0
						.Add("0,00")
					End If
					mConnection.dr.Close()

					'get stok_masuk
					Dim stock_in As Decimal
					' Received quantity is the sum over store_items whose store date falls in the
					' chosen year-month. Because strftime uses '%Y-%m', the parameter is
					' year-month, not month-year. SUM over no rows is NULL, which becomes 0.
					Dim stock_in_cmd As New SQLiteCommand("SELECT SUM(store_items.quantity) FROM store_items LEFT JOIN stores ON stores.id =  store_items.store_id WHERE store_items.item_id = @item_id AND Strftime('%Y-%m', stores.date) = @ym", mConnection.conn)
					stock_in_cmd.Parameters.AddWithValue("@item_id", dt.Rows(a)("id").ToString)
					stock_in_cmd.Parameters.AddWithValue("@ym", tahun.Value & "-" & monthCmb.SelectedItem.value)
					stock_in = IIf(IsDBNull(stock_in_cmd.ExecuteScalar), 0, stock_in_cmd.ExecuteScalar.ToString)
					.Add((FormatNumber(stock_in, 2, , , TriState.True)))

					'get stok_keluar
					Dim stock_out As Decimal
					' Used quantity is summed the same way from used_item_lists, filtered by the
					' date on their used_items header.
					Dim stock_out_cmd As New SQLiteCommand("SELECT SUM(used_item_lists.total) FROM used_item_lists LEFT JOIN used_items ON used_items.id = used_item_lists.ui_id WHERE used_item_lists.item_id = @item_id AND Strftime('%Y-%m', used_items.date) = @ym", mConnection.conn)
					stock_out_cmd.Parameters.AddWithValue("@item_id", dt.Rows(a)("id").ToString)
					stock_out_cmd.Parameters.AddWithValue("@ym", tahun.Value & "-" & monthCmb.SelectedItem.value)
					stock_out = IIf(IsDBNull(stock_out_cmd.ExecuteScalar), 0, stock_out_cmd.ExecuteScalar)
					.Add((FormatNumber(stock_out, 2, , , TriState.True)))

					'get total
					Dim tots As Decimal
					' Closing stock = opening + received - used; for example, 10 + 5 - 3 gives 12,
					' shown with two decimals.
					tots = total + stock_in
					tots = tots - stock_out
					.Add((FormatNumber(tots, 2, , , TriState.True)))

					.Add(IIf(IsDBNull(dt.Rows(a)("name1")), "", dt.Rows(a)("name1")))
				End With
				no = no + 1
			Next
			' The shared connection is closed only after the loop, since every per-item query
			' reuses it.
			mConnection.conn.Close()

			WarnaListview(lv)
		Catch ex As Exception
			mNotif.notif("error", ex.Message)
		End Try
	End Sub
	Public Sub showSearch()
		Try
			lv.Items.Clear()
			mConnection.Connect()

			' Same as showAll, but limited to items whose name contains the search text. The %
			' wildcards are added to the parameter value rather than spliced into the SQL.
			mConnection.cmd = New SQLiteCommand("SELECT * FROM items LEFT JOIN units ON units.id = items.unit_id WHERE items.name LIKE @search order by items.name ASC", mConnection.conn)
			mConnection.cmd.Parameters.AddWithValue("@search", "%" & searchTxt.Text & "%")
			mConnection.da = New SQLiteDataAdapter(mConnection.cmd)
			Dim dt As New DataTable
			mConnection.da.Fill(dt)

			Dim no As Integer = 1
			Dim a As Integer
			For a = 0 To dt.Rows.Count - 1
				lv.Items.Add(no)
				With lv.Items(lv.Items.Count - 1).SubItems
					.Add(IIf(IsDBNull(dt.Rows(a)("name")), "", dt.Rows(a)("name")))

					Dim total As Decimal = 0
					'SELECT FIRST STOCKS
					mConnection.cmd = New SQLiteCommand("SELECT * From first_stocks WHERE mys = @mys", mConnection.conn)
					mConnection.cmd.Parameters.AddWithValue("@mys", monthCmb.SelectedItem.value & "-" & tahun.Value & "-" & dt.Rows(a)("id"))
					mConnection.dr = mConnection.cmd.ExecuteReader
					mConnection.dr.Read()
					If mConnection.dr.HasRows Then
						total = Decimal.Parse(mConnection.dr("total"), CultureInfo.GetCultureInfo("en-US"))
						total = total.ToString("N", System.Globalization.CultureInfo.GetCultureInfo("id-ID"))
						.Add((FormatNumber(total, 2, , , TriState.True)))
					Else
						total = 0
						.Add("0,00")
					End If
					mConnection.dr.Close()

					'get stok_masuk
					Dim stock_in As Decimal
					Dim stock_in_cmd As New SQLiteCommand("SELECT SUM(store_items.quantity) FROM store_items LEFT JOIN stores ON stores.id =  store_items.store_id WHERE store_items.item_id = @item_id AND Strftime('%Y-%m', stores.date) = @ym", mConnection.conn)
					stock_in_cmd.Parameters.AddWithValue("@item_id", dt.Rows(a)("id").ToString)
					stock_in_cmd.Parameters.AddWithValue("@ym", tahun.Value & "-" & monthCmb.SelectedItem.value)
					stock_in = IIf(IsDBNull(stock_in_cmd.ExecuteScalar), 0, stock_in_cmd.ExecuteScalar)
					.Add((FormatNumber(stock_in, 2, , , TriState.True)))

					'get stok_keluar
					Dim stock_out As Decimal
					Dim stock_out_cmd As New SQLiteCommand("SELECT SUM(used_item_lists.total) FROM used_item_lists LEFT JOIN used_items ON used_items.id = used_item_lists.ui_id WHERE used_item_lists.item_id = @item_id AND Strftime('%Y-%m', used_items.date) = @ym", mConnection.conn)
					stock_out_cmd.Parameters.AddWithValue("@item_id", dt.Rows(a)("id").ToString)
					stock_out_cmd.Parameters.AddWithValue("@ym", tahun.Value & "-" & monthCmb.SelectedItem.value)
					stock_out = IIf(IsDBNull(stock_out_cmd.ExecuteScalar), 0, stock_out_cmd.ExecuteScalar)
					.Add((FormatNumber(stock_out, 2, , , TriState.True)))

					'get total
					Dim tots As Decimal
					tots = total + stock_in
					tots = tots - stock_out
					.Add((FormatNumber(tots, 2, , , TriState.True)))

					.Add(IIf(IsDBNull(dt.Rows(a)("name1")), "", dt.Rows(a)("name1")))
				End With
				no = no + 1
			Next
			mConnection.conn.Close()

			WarnaListview(lv)
		Catch ex As Exception
			mNotif.notif("error", ex.Message)
		End Try
    End Sub
    Sub Update_first_stock()
        ' Any failing statement is skipped and execution goes on with the next one, so the loop
        ' over items keeps running.
        On Error Resume Next
        mConnection.Connect()

        ' Covers every item, whatever is in the search box.
        mConnection.cmd = New SQLiteCommand("SELECT * FROM items order by name ASC", mConnection.conn)
        mConnection.da = New SQLiteDataAdapter(mConnection.cmd)
        Dim dt As New DataTable
        mConnection.da.Fill(dt)

        Dim no As Integer = 1
        Dim b As Integer
        For b = 0 To dt.Rows.Count - 1
            Dim item_id As Integer = dt.Rows(b)("id")

            'OLD STOCK
            Dim prevMonth As String = ""
            Dim prevYear As String = "0"
            ' Picks the month two before the selected one, wrapping January to November and
            ' February to December of the previous year. With month 03 selected, January's opening
            ' plus January's movements becomes February's opening, and February's opening plus
            ' February's movements becomes March's opening. If no case matches, prevMonth stays
            ' empty and prevYear stays 0.
            If monthCmb.SelectedItem.value = "01" Then
                prevMonth = "11"
                prevYear = tahun.Value - 1
            ElseIf monthCmb.SelectedItem.value = "02" Then
                prevMonth = "12"
                prevYear = tahun.Value - 1
            ElseIf monthCmb.SelectedItem.value = "03" Then
                prevMonth = "01"
                prevYear = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "04" Then
                prevMonth = "02"
                prevYear = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "05" Then
                prevMonth = "03"
                prevYear = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "06" Then
                prevMonth = "04"
                prevYear = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "07" Then
                prevMonth = "05"
                prevYear = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "08" Then
                prevMonth = "06"
                prevYear = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "09" Then
                prevMonth = "07"
                prevYear = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "10" Then
                prevMonth = "08"
                prevYear = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "11" Then
                prevMonth = "09"
                prevYear = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "12" Then
                prevMonth = "10"
                prevYear = tahun.Value
            End If

            ' Key of the opening stock two months back, which is where the roll-forward starts.
            Dim mys_old As String = prevMonth & "-" & prevYear & "-" & item_id

            Dim tots_old As Decimal = 0
            'check first_stock
            mConnection.cmd = New SQLiteCommand("SELECT * From first_stocks WHERE mys = @mys", mConnection.conn)
            mConnection.cmd.Parameters.AddWithValue("@mys", mys_old)
            mConnection.dr = mConnection.cmd.ExecuteReader
            mConnection.dr.Read()
            If mConnection.dr.HasRows Then
                tots_old = Decimal.Parse(mConnection.dr("total"), CultureInfo.GetCultureInfo("en-US"))
                tots_old = tots_old.ToString("N", System.Globalization.CultureInfo.GetCultureInfo("id-ID"))
            Else
                tots_old = 0
            End If
            mConnection.dr.Close()


            'check stok masuk
            'get stok_masuk_old
            Dim stock_in_old As Decimal
            Dim stock_in_cmd_old As New SQLiteCommand("SELECT SUM(store_items.quantity) FROM store_items LEFT JOIN stores ON stores.id =  store_items.store_id WHERE store_items.item_id = @item_id AND Strftime('%Y-%m', stores.date) = @ym", mConnection.conn)
            stock_in_cmd_old.Parameters.AddWithValue("@item_id", dt.Rows(b)("id").ToString)
            stock_in_cmd_old.Parameters.AddWithValue("@ym", prevYear & "-" & prevMonth)
            stock_in_old = IIf(IsDBNull(stock_in_cmd_old.ExecuteScalar), 0, stock_in_cmd_old.ExecuteScalar)

            'check stok keluar
            'get stok_keluar_old
            Dim stock_out_old As Decimal
            Dim stock_out_cmd_old As New SQLiteCommand("SELECT SUM(used_item_lists.total) FROM used_item_lists LEFT JOIN used_items ON used_items.id = used_item_lists.ui_id WHERE used_item_lists.item_id = @item_id AND Strftime('%Y-%m', used_items.date) = @ym", mConnection.conn)
            stock_out_cmd_old.Parameters.AddWithValue("@item_id", dt.Rows(b)("id").ToString)
            stock_out_cmd_old.Parameters.AddWithValue("@ym", prevYear & "-" & prevMonth)
            ' The balance of that month, opening + received - used rounded to two decimals,
            ' becomes the next month's opening stock.
            stock_out_old = IIf(IsDBNull(stock_out_cmd_old.ExecuteScalar), 0, stock_out_cmd_old.ExecuteScalar)

            '=======
            'update first_stocks
            '=======
            Dim tots_old1 As Decimal = FormatNumber(tots_old + stock_in_old - stock_out_old, 2, , , TriState.True)

            'new stock
            Dim prevMonth_new As String = ""
            Dim prevYear_new As String = "0"
            ' Picks the month just before the selected one, wrapping January to December of the
            ' previous year. This month receives the balance computed above.
            If monthCmb.SelectedItem.value = "01" Then
                prevMonth_new = "12"
                prevYear_new = tahun.Value - 1
            ElseIf monthCmb.SelectedItem.value = "02" Then
                prevMonth_new = "01"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "03" Then
                prevMonth_new = "02"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "04" Then
                prevMonth_new = "03"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "05" Then
                prevMonth_new = "04"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "06" Then
                prevMonth_new = "05"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "07" Then
                prevMonth_new = "06"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "08" Then
                prevMonth_new = "07"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "09" Then
                prevMonth_new = "08"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "10" Then
                prevMonth_new = "09"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "11" Then
                prevMonth_new = "10"
                prevYear_new = tahun.Value
            ElseIf monthCmb.SelectedItem.value = "12" Then
                prevMonth_new = "11"
                prevYear_new = tahun.Value
            End If

            ' Opening-stock key of the previous month; with month 03 selected it is
            ' 02-<year>-<item>.
            Dim mys_new As String = prevMonth_new & "-" & prevYear_new & "-" & item_id
            Dim parse As Decimal
            parse = Decimal.Parse(tots_old1, CultureInfo.GetCultureInfo("id-ID"))
            ' Upserts by mys. The subquery reuses the id of an existing row with that key, so
            ' INSERT OR REPLACE overwrites it. When no row exists, the subquery yields NULL for
            ' id.
            Dim sql2 = "INSERT OR REPLACE INTO first_stocks(id, mys, total, item_id) VALUES ((SELECT id FROM first_stocks WHERE mys = @mys),@mys,@total,@item_id)"
            Dim cmd2 As New SQLiteCommand(sql2, mConnection.conn)
            cmd2.Parameters.AddWithValue("@mys", mys_new)
            ' The total is written in en-US notation with group separators removed: 1234.5 becomes
            ' 1,234.50 and then 1234.50. This matches the en-US parse used when first_stocks is
            ' read.
            cmd2.Parameters.AddWithValue("@total", parse.ToString("N", System.Globalization.CultureInfo.GetCultureInfo("en-US")).Replace(",", String.Empty))
            cmd2.Parameters.AddWithValue("@item_id", item_id.ToString)
            cmd2.ExecuteNonQuery()


            'NEW STOCK
            '=========================================================================
            Dim mys As String = prevMonth_new & "-" & prevYear_new & "-" & item_id

            'NEW FIRST_STOCK
            Dim tots As Decimal = 0
            'check first_stock
            mConnection.cmd = New SQLiteCommand("SELECT * From first_stocks WHERE mys = @mys", mConnection.conn)
            ' Reads back the opening stock just written for the previous month, so the second step
            ' builds on the first.
            mConnection.cmd.Parameters.AddWithValue("@mys", mys)
            mConnection.dr = mConnection.cmd.ExecuteReader
            mConnection.dr.Read()
            If mConnection.dr.HasRows Then
                tots = Decimal.Parse(mConnection.dr("total"), CultureInfo.GetCultureInfo("en-US"))
                tots = tots.ToString("N", System.Globalization.CultureInfo.GetCultureInfo("id-ID"))
            Else
                tots = 0
            End If
            mConnection.dr.Close()

            'get stok_masuk
            Dim stock_in As Decimal
            Dim stock_in_cmd As New SQLiteCommand("SELECT SUM(store_items.quantity) FROM store_items LEFT JOIN stores ON stores.id =  store_items.store_id WHERE store_items.item_id = @item_id AND Strftime('%Y-%m', stores.date) = @ym", mConnection.conn)
            stock_in_cmd.Parameters.AddWithValue("@item_id", dt.Rows(b)("id").ToString)
            ' The previous month's movements are added to that opening to give the selected
            ' month's opening stock.
            stock_in_cmd.Parameters.AddWithValue("@ym", prevYear_new & "-" & prevMonth_new)
            stock_in = IIf(IsDBNull(stock_in_cmd.ExecuteScalar), 0, stock_in_cmd.ExecuteScalar)


            'get stok_keluar
            Dim stock_out As Decimal
            Dim stock_out_cmd As New SQLiteCommand("SELECT SUM(used_item_lists.total) FROM used_item_lists LEFT JOIN used_items ON used_items.id = used_item_lists.ui_id WHERE used_item_lists.item_id = @item_id AND Strftime('%Y-%m', used_items.date) = @ym", mConnection.conn)
            stock_out_cmd.Parameters.AddWithValue("@item_id", dt.Rows(b)("id").ToString)
            stock_out_cmd.Parameters.AddWithValue("@ym", prevYear_new & "-" & prevMonth_new)
            stock_out = IIf(IsDBNull(stock_out_cmd.ExecuteScalar), 0, stock_out_cmd.ExecuteScalar)

            '=================
            'update
            '=================
            Dim tots1 As Decimal = FormatNumber(tots + stock_in - stock_out, 2, , , TriState.True)


            ' Key for the selected month itself. This second upsert stores previous opening +
            ' received - used as its opening stock; for example, 12 + 4 - 6 = 10.
            Dim mys_code As String = monthCmb.SelectedItem.value & "-" & tahun.Value & "-" & item_id

            Dim parse1 As Decimal
            parse1 = Decimal.Parse(tots1, CultureInfo.GetCultureInfo("id-ID"))
            Dim sql3 = "INSERT OR REPLACE INTO first_stocks(id, mys, total, item_id) VALUES ((SELECT id FROM first_stocks WHERE mys = @mys),@mys,@total,@item_id)"
            Dim cmd3 As New SQLiteCommand(sql3, mConnection.conn)
            cmd3.Parameters.AddWithValue("@mys", mys_code)
            cmd3.Parameters.AddWithValue("@total", parse1.ToString("N", System.Globalization.CultureInfo.GetCultureInfo("en-US")).Replace(",", String.Empty))
            cmd3.Parameters.AddWithValue("@item_id", item_id.ToString)
            cmd3.ExecuteNonQuery()

            no = no + 1
        Next
        ' Closes the shared connection once every item is updated. The list is reloaded afterwards
        ' by the timer.
        mConnection.conn.Close()
    End Sub
    Private Sub stocks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failing setup step is skipped, so the form still opens.
        On Error Resume Next
        responsive()
        header_lv()
        setMonth()
        ' Sets the year picker to the current year. Like the month selection this raises a change
        ' event, but starts is still False, so no roll-forward happens there.
        tahun.Value = Format(Now, "yyyy")

        ' check first_stock and distock_item
        Update_first_stock()

        ' Starts the progress-bar cycle that loads the list, after opening stocks for the current
        ' month have been refreshed.
        Timer1.Enabled = True
    End Sub
    Private Sub Check_Stock()
        On Error Resume Next
        Dim a As Integer
        For a = 0 To lv.Items.Count - 1
            ' Colours rows by closing stock (sub-item 5): above 5 and below 11 is green, above 0
            ' and below 6 is khaki, exactly 0 gets maroon text, and negative is red. Values of 11
            ' or more keep their striped background. A value such as 5.5 passes the first test and
            ' turns green.
            If lv.Items(a).SubItems(5).Text > 5 And lv.Items(a).SubItems(5).Text < 11 Then
                lv.Items(a).BackColor = Color.LightGreen
                lv.Items(a).ForeColor = Color.Black
            ElseIf lv.Items(a).SubItems(5).Text > 0 And lv.Items(a).SubItems(5).Text < 6 Then
                lv.Items(a).BackColor = Color.Khaki
                lv.Items(a).ForeColor = Color.Black
            ElseIf lv.Items(a).SubItems(5).Text = 0 Then
                lv.Items(a).BackColor = Color.White
                lv.Items(a).ForeColor = Color.Maroon
            ElseIf lv.Items(a).SubItems(5).Text < 0 Then
                lv.Items(a).BackColor = Color.IndianRed
                lv.Items(a).ForeColor = Color.White
            End If
        Next
    End Sub
    Private Sub monthCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles monthCmb.SelectedIndexChanged
        ' Locks both period controls until the timer's 100th tick and moves focus to the list.
        monthCmb.Enabled = False
        tahun.Enabled = False
        lv.Select()

        ' The roll-forward runs only after the first load. During Load this event fires from
        ' setMonth, and Load makes the update call itself.
        If starts = True Then
            Me.Update_first_stock()
        End If

        Timer1.Enabled = True
    End Sub
    Private Sub tahun_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tahun.ValueChanged
        monthCmb.Enabled = False
        tahun.Enabled = False

        ' Same guard as the month handler: changing the year rolls opening stocks forward for the
        ' selected month in the new year.
        If starts = True Then
            Me.Update_first_stock()
        End If

        Timer1.Enabled = True
    End Sub
    Private Sub searchTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles searchTxt.KeyPress
        ' Enter (character 13) in the search box starts a reload, which filters by the text
        ' because it is not empty.
        If e.KeyChar = Chr("13") Then
            Timer1.Enabled = True
        End If
    End Sub
	Private Sub searchTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles searchTxt.TextChanged
		' Typing alone does not reload; only clearing the box does, which brings back the full
		' list without pressing Enter.
		If Not searchTxt.Text = "" Then
			Exit Sub
		Else
			Timer1.Enabled = True
		End If
    End Sub
End Class
