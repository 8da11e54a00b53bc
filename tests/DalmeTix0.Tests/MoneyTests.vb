''' <summary>
''' Covers the money screens: cash accounts and their balances, capital, transfers between accounts,
''' stock purchases, stock levels and the monthly profit and loss report. Each test works in a fresh
''' program folder with a Dialogs instance that answers every box with Yes and records its text. It
''' fills the forms through their controls, or inserts rows with Sql, and then reads the list rows
''' or the rendered report. Several forms reload their lists in the background, so the tests wait
''' with WaitForLoad before reading them.
''' </summary>
Public Class MoneyTests
    <Fact>
    Public Sub Cashs_AddsAndRenamesAccountsAndShowsTheirBalances()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = SignIn()
            utama.LaporanKasToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of Cashs)().Single()
            ' The empty name fails with "Data belum lengkap" and the dialog stays open, so the
            ' handler closes it.
            For Each nama In {"", "Kas Besar", "Bank"}
                OnDialog(Of add_cash)(Sub(layar)
                                          layar.nameTxt.Text = nama
                                          layar.savebtn.PerformClick()
                                          If nama = "" Then layar.Close()
                                      End Sub)
                daftar.TambahToolStripMenuItem.PerformClick()
                ' Only a successful save reloads the list, so the wait is skipped for the empty
                ' name.
                If nama <> "" Then WaitForLoad(utama)
            Next
            ' Row 0 holds the newest account, Bank, which is then renamed Bank BRI.
            daftar.lv.Items(0).Selected = True
            OnDialog(Of add_cash)(Sub(layar)
                                      layar.nameTxt.Text = "Bank BRI"
                                      layar.savebtn.PerformClick()
                                  End Sub)
            daftar.UbahToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Assert.Equal({"Data belum lengkap", "Data berhasil disimpan", "Data berhasil disimpan", "Data berhasil diubah"}, boxes.Texts)
            Sql("INSERT INTO capitals (date, total, cash_id) VALUES ('2026-03-01', 5000000, 1)")
            Sql("INSERT INTO switch_cashs (date, from_cash_id, total, to_cash_id) VALUES ('2026-03-02', 1, 1000000, 2)")
            Sql("INSERT INTO purchase_orders (id, date, dp, cash_id) VALUES (1, '2026-03-05', 150000, 1)")
            Sql("INSERT INTO accounts_receivables (po_id, invoice_id, total) VALUES (1, 1, 375000)")
            Sql("INSERT INTO receive_receivables (accreceiv_id, invoice_id, po_id, date, total, cash_id) VALUES (1, 1, 1, '2026-03-20', 375000, 2)")
            Sql("INSERT INTO costs (date, description, total, cash_id) VALUES ('2026-03-10', 'Listrik', 350000, 1)")
            Sql("INSERT INTO stores (id, date, inv_no, supplier_id, price, discount, total_price, cash_id) VALUES (1, '2026-03-11', 'N-01', 1, 200000, 0, 200000, 2)")
            ' Switching Timer1 back on makes the list reload and recompute the balances from the
            ' inserted rows.
            daftar.Timer1.Enabled = True
            WaitForLoad(utama)
            ' Kas Besar: 5.000.000 capital − 1.000.000 transferred + 150.000 down payment −
            ' 350.000 cost = 3.800.000. Bank: 1.000.000 + 375.000 received − 200.000 purchase =
            ' 1.175.000.
            Assert.Equal({"2 | Bank BRI | 1.175.000", "1 | Kas Besar | 3.800.000"}, Rows(daftar.lv))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Capitals_AddsEditsAndDeletesCapital()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = SignIn()
            utama.TambahModalToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of capitals)().Single()
            OnDialog(Of add_capital)(Sub(layar)
                                         ' Pasted text that is no number stays as it is.
                                         layar.totalTxt.Text = "Rp lima"
                                         Assert.Equal("Rp lima", layar.totalTxt.Text)
                                         layar.savebtn.PerformClick()
                                         ' The failed save leaves the dialog open, so the handler
                                         ' closes it.
                                         layar.Close()
                                     End Sub)
            daftar.TambahToolStripMenuItem.PerformClick()
            ' A cash account is added only after that first attempt, so the later saves have one
            ' to charge.
            Sql("INSERT INTO cashs (name) VALUES (@p0)", "Kas Besar")
            For Each langkah In {"5000000", "6000000"}
                OnDialog(Of add_capital)(Sub(layar)
                                             layar.totalTxt.Text = langkah
                                             layar.savebtn.PerformClick()
                                         End Sub)
                ' The first step adds the capital, and the second edits the row selected at the
                ' end of the previous pass.
                If langkah = "5000000" Then daftar.TambahToolStripMenuItem.PerformClick() Else daftar.UbahToolStripMenuItem.PerformClick()
                WaitForLoad(utama)
                ' FormatNumber with 0 decimals gives the same dot-grouped form as the list, for
                ' example 5.000.000.
                Assert.Equal({"1 | " & Date.Today.ToString("yyyy-MM-dd") & " | Kas Besar | " & FormatNumber(langkah, 0)}, Rows(daftar.lv))
                daftar.lv.Items(0).Selected = True
            Next
            daftar.HapusToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Assert.Equal({"Data belum lengkap", "Data berhasil disimpan", "Data berhasil diubah", "Hapus modal ini?", "Data berhasil dihapus"}, boxes.Texts)
            Assert.Empty(daftar.lv.Items)
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SwitchCashs_MovesMoneyOnlyBetweenTwoAccounts()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Sql("INSERT INTO cashs (name) VALUES (@p0), (@p1)", "Kas Besar", "Bank")
            Dim utama = SignIn()
            utama.PindahKasToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of switch_cashs)().Single()
            OnDialog(Of add_switch_cash)(Sub(layar)
                                             layar.totalTxt.Text = "1000000"
                                             ' The first save fails with "Kas masuk dan Kas keluar
                                             ' harus berbeda"; choosing index 1 in fromcashCmb
                                             ' makes the two accounts differ.
                                             layar.savebtn.PerformClick()
                                             layar.fromcashCmb.SelectedIndex = 1
                                             layar.savebtn.PerformClick()
                                         End Sub)
            daftar.TambahToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Dim hari = Date.Today.ToString("yyyy-MM-dd")
            Assert.Equal({"1 | " & hari & " | Kas Besar | Bank | 1.000.000"}, Rows(daftar.lv))
            daftar.lv.Items(0).Selected = True
            OnDialog(Of add_switch_cash)(Sub(layar)
                                             layar.totalTxt.Text = "750000"
                                             layar.savebtn.PerformClick()
                                         End Sub)
            daftar.UbahToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            ' The edit changes only the amount and keeps the same id and accounts.
            Assert.Equal({"1 | " & hari & " | Kas Besar | Bank | 750.000"}, Rows(daftar.lv))
            daftar.lv.Items(0).Selected = True
            daftar.HapusToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Assert.Equal({"Kas masuk dan Kas keluar harus berbeda", "Data berhasil disimpan", "Data berhasil diubah", "Hapus pindah kas ini?", "Data berhasil dihapus"}, boxes.Texts)
            Assert.Empty(daftar.lv.Items)
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AddStores_SavesStockPurchasesListedWithTheirItems()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedItems()
            Sql("INSERT INTO suppliers (name) VALUES (@p0)", "Toko Kain")
            Sql("INSERT INTO cashs (name) VALUES (@p0)", "Kas Besar")
            Dim utama = SignIn()
            utama.InputPersediaanToolStripMenuItem.PerformClick()
            ' The purchase form opens as a child window, not a dialog, so the test drives it
            ' directly.
            Dim layar = utama.MdiChildren.OfType(Of add_stores)().Single()
            WaitForLoad(utama)
            ' Saving the empty form gives the first box, "Data belum lengkap".
            layar.savebtn.PerformClick()
            For Each nota In {"N-01", "N-02"}
                If nota = "N-02" Then Threading.Thread.Sleep(2100)
                layar.inv_noTxt.Text = nota
                ' Each triple is (row in SelectItems, price, quantity); row 1 is Kain and row 0 is
                ' Benang, and the quantity uses a comma decimal.
                For Each beli In {(1, "12500", "2,5"), (0, "5000", "10")}
                    OnDialog(Of SelectItems)(Sub(pilih)
                                                 pilih.lv.Items(beli.Item1).Selected = True
                                                 Raise(pilih.lv, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                                             End Sub)
                    ' Clicking the item combo opens SelectItems, and a double-click there chooses
                    ' the selected row.
                    Raise(layar.itemsCmb, "OnClick", EventArgs.Empty)
                    layar.priceTxt.Text = beli.Item2
                    layar.qtyTxt.Text = beli.Item3
                    layar.addbtn.PerformClick()
                Next
                layar.discountTxt.Text = "1250"
                ' The same two lines are expected on both passes, so each save clears the lines.
                ' Line totals: 12.500 × 2,5 = 31.250 and 5.000 × 10 = 50.000.
                Assert.Equal({"1 | Kain | 12.500 | 2,50 | 31.250", "2 | Benang | 5.000 | 10,00 | 50.000"}, Rows(layar.lv, 0))
                ' The grand total shown is the sum of the lines, 81.250, before the 1.250
                ' discount.
                Assert.Equal("81.250", layar.gtotalTxt.Text)
                layar.savebtn.PerformClick()
            Next
            Assert.Equal({"Data belum lengkap", "Data berhasil disimpan", "Data berhasil disimpan"}, boxes.Texts)
            utama.ListPersediaanToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of Stores)().Single()
            ' The rows are sorted by text so that the check does not depend on the list order;
            ' 81.250 − 1.250 = 80.000.
            Assert.Equal({"N-01 | Toko Kain | 81.250 | 1.250 | 80.000 | Kas Besar", "N-02 | Toko Kain | 81.250 | 1.250 | 80.000 | Kas Besar"}, Rows(daftar.lv, 3).OrderBy(Function(r) r))
            daftar.lv.Items(0).Selected = True
            Dim rincian = Shown(Of Store_items, IEnumerable(Of String))(Function(barang) Rows(barang.lv, 0), AddressOf daftar.DaftarItemToolStripMenuItem.PerformClick)
            Assert.Equal({"1 | Kain | 12.500 | 2,50 | 31.250", "2 | Benang | 5.000 | 10,00 | 50.000"}, rincian)
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Stores_EditsAndDeletesAPurchase()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedItems()
            Sql("INSERT INTO suppliers (name) VALUES (@p0)", "Toko Kain")
            Sql("INSERT INTO cashs (name) VALUES (@p0)", "Kas Besar")
            Sql("INSERT INTO stores (id, date, inv_no, supplier_id, price, discount, total_price, cash_id) VALUES (1, '2026-03-11', 'N-01', 1, 81250, 1250, 80000, 1)")
            Sql("INSERT INTO store_items (id, store_id, item_id, price, quantity, total_price) VALUES (1, 1, 1, 12500, '2.50', 31250), (2, 1, 2, 5000, '10.00', 50000)")
            Dim utama = SignIn()
            utama.ListPersediaanToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of Stores)().Single()
            daftar.lv.Items(0).Selected = True
            daftar.UbahToolStripMenuItem.PerformClick()
            Dim layar = utama.MdiChildren.OfType(Of add_stores)().Single()
            WaitForLoad(utama)
            Assert.Equal({"1 | Kain | 12.500 | 2,50 | 31.250", "2 | Benang | 5.000 | 10,00 | 50.000"}, Rows(layar.lv, 0))
            layar.inv_noTxt.Text = "N-01A"
            layar.lv.Items(1).Selected = True
            ' Benang's line is removed before the save, leaving only Kain.
            layar.HapusToolStripMenuItem.PerformClick()
            layar.savebtn.PerformClick()
            ' Price and total are recomputed from the remaining line: 31.250, less the 1.250
            ' discount, is 30.000.
            Assert.Equal("N-01A 31250 30000 1", Sql("SELECT inv_no || ' ' || price || ' ' || total_price || ' ' || (SELECT COUNT(*) FROM store_items) FROM stores"))
            utama.ListPersediaanToolStripMenuItem.PerformClick()
            daftar = utama.MdiChildren.OfType(Of Stores)().Single()
            daftar.lv.Items(0).Selected = True
            daftar.HapusToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Assert.Equal({"Data berhasil diubah", "Hapus dari daftar Persediaan?", "Data berhasil dihapus"}, boxes.Texts)
            Assert.Empty(daftar.lv.Items)
            ' Deleting the purchase also deletes its items.
            Assert.Equal(0L, Sql("SELECT COUNT(*) FROM store_items"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Stocks_ShowsEachItemsStockFromPurchasesLessMaterialsUsed()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedItems()
            Dim hari = Date.Today.ToString("yyyy-MM-dd")
            Sql("INSERT INTO stores (id, date, inv_no, supplier_id, price, discount, total_price, cash_id) VALUES (1, @p0, 'N-01', 1, 81250, 0, 81250, 1)", hari)
            Sql("INSERT INTO store_items (id, store_id, item_id, price, quantity, total_price) VALUES (1, 1, 1, 12500, '2.50', 31250), (2, 1, 2, 5000, '10.00', 50000)")
            Sql("INSERT INTO purchase_orders (id, date) VALUES (1, @p0)", hari)
            Sql("INSERT INTO used_items (po_id, date, total, description) VALUES (1, @p0, '1.00', '')", hari)
            Sql("INSERT INTO used_item_lists (ui_id, item_id, total) VALUES (1, 1, '1.00')")
            Dim utama = SignIn()
            utama.StockToolStripMenuItem1.PerformClick()
            Dim layar = utama.MdiChildren.OfType(Of stocks)().Single()
            WaitForLoad(utama)
            ' For each item the second and third figures are the amounts bought and used, and the
            ' fourth is their difference: Kain 2,50 − 1,00 = 1,50.
            Assert.Equal({"Benang | 0,00 | 10,00 | 0,00 | 10,00 | Gulung", "Kain | 0,00 | 2,50 | 1,00 | 1,50 | Meter"}, Rows(layar.lv))
            Assert.Empty(boxes.Texts)
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Labarugi_PrintsTheMonthsProfitAndLoss()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedProductionCost()
            Sql("INSERT INTO invoices (po_id, total, delivery_cost, discount, grand_total) VALUES (1, 1560000, 25000, 60000, 1525000)")
            Sql("INSERT INTO costs (date, description, total, cash_id) VALUES ('2026-03-10', 'Listrik', 350000, 1), ('2026-04-01', 'Air', 90000, 1)")
            Dim utama = SignIn()
            utama.LabarugiToolStripMenuItem.PerformClick()
            Dim layar = utama.MdiChildren.OfType(Of labarugi)().Single()
            ' Index 2 is Maret, as the report title shows.
            layar.monthCmb.SelectedIndex = 2
            layar.tahun.Value = 2026
            Dim laporan = Shown(Of print_labarugi, String)(Function(cetak) cetak.ReportViewer1.RenderedText, AddressOf layar.printbtn.PerformClick)
            ' Only the March cost of 350.000 counts, not April's 90.000. Total costs are 122.000 +
            ' 350.000 = 472.000, and profit is 1.525.000 − 472.000 = 1.053.000.
            For Each nilai In {"Labarugi - Maret 2026", "month: Maret 2026", "omset: Rp 1.525.000", "hpp: Rp 122.000", "cost: Rp 350.000", "total_beban: Rp 472.000", "laba: Rp 1.053.000", "DalmeTix |  | "}
                Assert.Contains(nilai, laporan)
            Next
            Assert.Empty(boxes.Texts)
            utama.Close()
        End Using
    End Sub
End Class
