''' <summary>
''' These tests drive the cost screens the way a user would. Each test gets a fresh program folder,
''' seeds rows through helpers or Sql, signs in to get the main form, and clicks its menus and
''' buttons. OnDialog is set up before the click that opens a modal dialog, and its body runs while
''' that dialog is shown; a nested OnDialog handles a dialog opened from inside another. Every
''' message box text is collected in boxes.Texts. The asserts check the shown lists, joined with " |
''' " by Rows, and the stored rows, read through Sql.
''' </summary>
Public Class CostTests
    <Fact>
    Public Sub AddProductionCosts_SavesCostLinesForEachOrder()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            ' Two orders for the same customer, so the PO combo starts with two entries.
            SeedOrder()
            SeedSecondOrder()
            Dim utama = SignIn()
            utama.BiayaProduksiToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of production_cost)().Single()
            OnDialog(Of add_production_costs)(Sub(layar)
                                                  ' This is registered inside the outer body because
                                                  ' listBtn opens costs_list from
                                                  ' add_production_costs. The two names become the
                                                  ' cost types offered in costCmb.
                                                  OnDialog(Of costs_list)(Sub(jenis)
                                                                              For Each nama In {"Ongkir", "Jahit"}
                                                                                  jenis.nameTxt.Text = nama
                                                                                  jenis.savebtn.PerformClick()
                                                                              Next
                                                                              jenis.Close()
                                                                          End Sub)
                                                  layar.listBtn.PerformClick()
                                                  ' Clicking add before any cost is chosen gives the
                                                  ' "Data belum lengkap !" warning, the third message
                                                  ' expected below.
                                                  layar.addbtn.PerformClick()
                                                  ' Both orders in turn, in the same dialog: a saved order leaves the list. The
                                                  ' second one's total passes Integer's range.
                                                  For Each ongkir In {"50.000", "3.000.000.000"}
                                                      ' After the first save that order drops out of the
                                                      ' combo, so 2 entries become 1.
                                                      Assert.Equal(If(ongkir = "50.000", 2, 1), layar.poCmb.Items.Count)
                                                      layar.poCmb.SelectedIndex = 0
                                                      ' Picking the order fills itemTxt with its quantity,
                                                      ' 36.
                                                      Assert.Equal("36", layar.itemTxt.Text)
                                                      ' Index 0 is Jahit at 2.000 and index 1 is Ongkir at
                                                      ' the shipping amount, passed without dots. Jahit is
                                                      ' multiplied by the quantity, 36 × 2.000 = 72.000,
                                                      ' and Ongkir by 1.
                                                      For Each biaya In {(0, "2000"), (1, ongkir.Replace(".", ""))}
                                                          layar.costCmb.SelectedIndex = biaya.Item1
                                                          layar.costTxt.Text = biaya.Item2
                                                          layar.addbtn.PerformClick()
                                                      Next
                                                      Assert.Equal({"Jahit | 36 | 2.000 | 72.000", "Ongkir | 1 | " & ongkir & " | " & ongkir}, Rows(layar.lv))
                                                      Assert.Equal(If(ongkir = "50.000", "122.000", "3.000.072.000"), layar.GtotalTxt.Text)
                                                      layar.SaveBtn.PerformClick()
                                                  Next
                                                  layar.Close()
                                              End Sub)
            ' Opening the dialog from the list's Tambah item runs the body registered above.
            daftar.TambahToolStripMenuItem.PerformClick()
            Assert.Equal({"Data berhasil disimpan", "Data berhasil disimpan", "Data belum lengkap !", "Data berhasil disimpan", "Data berhasil disimpan"}, boxes.Texts)
            ' The rows are sorted here so the check does not rest on the list's order; the larger
            ' cost belongs to PO 2.
            Assert.Equal({"2 | 2026-03-05 | 2 | Budi | 3.000.072.000", "1 | 2026-03-05 | 1 | Budi | 122.000"}, Rows(daftar.lv).OrderByDescending(Function(r) r))
            ' Each of the two costs holds exactly two lines.
            Assert.Equal("1 2, 2 2", Sql("SELECT group_concat(pc_id || ' ' || n, ', ') FROM (SELECT pc_id, COUNT(*) AS n FROM production_cost_lists GROUP BY pc_id)"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProductionCost_EditsAndDeletesTheOrdersCosts()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            ' One production cost for PO 1 with two lines, one of them Jahit at 72.000.
            SeedProductionCost()
            Dim utama = SignIn()
            utama.BiayaProduksiToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of production_cost)().Single()
            ' The selected row is the one Ubah loads into the dialog.
            daftar.lv.Items(0).Selected = True
            OnDialog(Of add_production_costs)(Sub(layar)
                                                  layar.lv.Items(1).Selected = True
                                                  ' The delete item appears only after a mouse-up with
                                                  ' a line selected, and it hides again once that line
                                                  ' is removed.
                                                  Raise(layar.lv, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                                                  layar.hapus.PerformClick()
                                                  Assert.False(layar.hapus.Available)
                                                  layar.SaveBtn.PerformClick()
                                                  layar.Close()
                                              End Sub)
            ' After the update only Jahit remains, so the list total falls to 72.000.
            daftar.UbahToolStripMenuItem.PerformClick()
            Assert.Equal({"1 | 2026-03-05 | 1 | Budi | 72.000"}, Rows(daftar.lv))
            daftar.lv.Items(0).Selected = True
            daftar.HapusToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Assert.Equal({"Data berhasil diubah", "Hapus biaya produksi PO 1?", "Data berhasil dihapus"}, boxes.Texts)
            Assert.Empty(daftar.lv.Items)
            ' Deleting the cost also removes its lines, so both tables end up empty.
            Assert.Equal(0L, Sql("SELECT (SELECT COUNT(*) FROM production_costs) + (SELECT COUNT(*) FROM production_cost_lists)"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AddUsedItems_SavesTheMaterialsTakenForAnOrder()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrder()
            SeedItems()
            Dim utama = SignIn()
            utama.InputPenggunaanBahanToolStripMenuItem.PerformClick()
            Dim layar = utama.MdiChildren.OfType(Of add_used_items)().Single()
            WaitForLoad(utama)
            ' Saving before a PO is chosen gives the "Pilih ID PO !" warning.
            layar.SaveBtn.PerformClick()
            layar.poCmb.SelectedIndex = 0
            ' Each pair is the SelectItems row to pick and the quantity to type, with a comma
            ' decimal: row 1 gives Kain at 2,5, and row 0 gives Benang at 10.
            For Each bahan In {(1, "2,5"), (0, "10")}
                OnDialog(Of SelectItems)(Sub(pilih)
                                             pilih.lv.Items(bahan.Item1).Selected = True
                                             Raise(pilih.lv, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                                         End Sub)
                ' Clicking the items combo opens SelectItems, where the double-click registered
                ' above picks the material.
                Raise(layar.itemsCmb, "OnClick", EventArgs.Empty)
                layar.totalTxt.Text = bahan.Item2
                layar.addbtn.PerformClick()
            Next
            Assert.Equal({"1 | Kain | 2,5 | Meter", "2 | Benang | 10 | Gulung"}, Rows(layar.lv))
            ' The grand total sums the quantities: 2,5 + 10 = 12,50.
            Assert.Equal("12,50", layar.GtotalTxt.Text)
            layar.SaveBtn.PerformClick()
            Assert.Equal({"Pilih ID PO !", "Data berhasil disimpan"}, boxes.Texts)
            ' The database keeps point decimals: 12.50 for the record, and 2.50 and 10.00 for its
            ' lines.
            Assert.Equal("1|12.50|Kain 2.50, Benang 10.00", Sql("SELECT po_id || '|' || used_items.total || '|' || group_concat(name || ' ' || used_item_lists.total, ', ') FROM used_items" &
                " JOIN used_item_lists ON ui_id = used_items.id JOIN items ON items.id = item_id"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub UsedItemLists_EditsAndDeletesARecord()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrder()
            SeedItems()
            ' The record is seeded directly, so the list and edit screens read a known total and
            ' two lines.
            Sql("INSERT INTO used_items (po_id, date, total, description) VALUES (1, '2026-03-06', 12.5, 'Potong')")
            Sql("INSERT INTO used_item_lists (ui_id, item_id, total) VALUES (1, 1, 2.5), (1, 2, 10)")
            Dim utama = SignIn()
            utama.ListPenggunaanBahanToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of used_item_lists)().Single()
            ' The stored 12.5 comes back as 12,50 after the list's en-US to id-ID reformatting.
            Assert.Equal({"1 | 2026-03-06 | 1 | Budi | Potong | 12,50"}, Rows(daftar.lv))
            daftar.lv.Items(0).Selected = True
            daftar.UbahToolStripMenuItem.PerformClick()
            ' Ubah closes the list and opens add_used_items as an MDI child, so the test finds it
            ' among the children.
            Dim layar = utama.MdiChildren.OfType(Of add_used_items)().Single()
            WaitForLoad(utama)
            Assert.Equal({"1 | Kain | 2,50 | Meter", "2 | Benang | 10,00 | Gulung"}, Rows(layar.lv))
            Assert.Equal("12,50", layar.GtotalTxt.Text)
            layar.lv.Items(1).Selected = True
            Raise(layar.lv, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            layar.hapus.PerformClick()
            ' The delete item hides once no line is selected.
            Assert.False(layar.hapus.Available)
            layar.descTxt.Text = "Potong ulang"
            layar.SaveBtn.PerformClick()
            ' Only Kain's 2.50 remains, so the total drops from 12.50 and one line is left.
            Assert.Equal("2.50|Potong ulang|1", Sql("SELECT total || '|' || description || '|' || (SELECT COUNT(*) FROM used_item_lists) FROM used_items"))
            ' The list closed when Ubah was clicked, so it is opened again for the delete.
            utama.ListPenggunaanBahanToolStripMenuItem.PerformClick()
            daftar = utama.MdiChildren.OfType(Of used_item_lists)().Single()
            daftar.lv.Items(0).Selected = True
            daftar.HapusToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Assert.Equal({"Data berhasil diubah", "Hapus penggunaan bahan ini?", "Data berhasil dihapus"}, boxes.Texts)
            Assert.Empty(daftar.lv.Items)
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Costs_AddsEditsAndDeletesOtherCosts()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrderLists()
            Dim utama = SignIn()
            utama.BiayaLainLainToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of costs)().Single()
            For Each biaya In {("Listrik", "350000"), ("Air", "90000")}
                OnDialog(Of add_cost)(Sub(layar)
                                          ' The first round clicks save with empty fields, giving
                                          ' the "Data belum lengkap" warning.
                                          If biaya.Item1 = "Listrik" Then layar.savebtn.PerformClick()
                                          layar.descTxt.Text = biaya.Item1
                                          layar.totalTxt.Text = biaya.Item2
                                          layar.savebtn.PerformClick()
                                      End Sub)
                daftar.TambahPenggunaToolStripMenuItem.PerformClick()
                WaitForLoad(utama)
            Next
            Dim hari = Date.Today.ToString("dd-MM-yyyy")
            ' Rows are newest first, with dates shown as day-month-year.
            Assert.Equal({"2 | " & hari & " | Air | 90.000 | 1 | Kas Besar", "1 | " & hari & " | Listrik | 350.000 | 1 | Kas Besar"}, Rows(daftar.lv))
            daftar.lv.Items(1).Selected = True
            ' The list's day-month date reads back where the culture puts the month first.
            Dim budaya = Threading.Thread.CurrentThread.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
            OnDialog(Of add_cost)(Sub(layar)
                                      Threading.Thread.CurrentThread.CurrentCulture = budaya
                                      ' The date taken from the list row reads back as today.
                                      Assert.Equal(Date.Today, layar.tanggal.Value.Date)
                                      layar.totalTxt.Text = "400000"
                                      layar.savebtn.PerformClick()
                                  End Sub)
            daftar.UbahToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            ' Listrik is still the second row, now at 400.000.
            Assert.Equal("1 | " & hari & " | Listrik | 400.000 | 1 | Kas Besar", Rows(daftar.lv)(1))
            ' Air, the newer row, is deleted, leaving Listrik alone.
            daftar.lv.Items(0).Selected = True
            daftar.HapusToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            ' Only the first four messages are checked; the delete's prompt and result follow
            ' them.
            Assert.Equal({"Data belum lengkap", "Data berhasil disimpan", "Data berhasil disimpan", "Data berhasil diubah"}, boxes.Texts.Take(4))
            Assert.Equal({"1 | " & hari & " | Listrik | 400.000 | 1 | Kas Besar"}, Rows(daftar.lv))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ProductionCostReports_PrintsEachCostTypesTotalForTheRange()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedProductionCost()
            Sql("UPDATE production_cost_lists SET total = 3000000000, grand_total = 3000000000 WHERE ct_id = 2")
            Dim utama = SignIn()
            Dim daftar As IEnumerable(Of String) = Nothing, laporan As String = Nothing
            OnDialog(Of production_cost_reports)(Sub(layar)
                                                     ' Without a mode the report refuses with "Pilih mode
                                                     ' terlebih dahulu !", the only message the test
                                                     ' expects.
                                                     layar.Button1.PerformClick()
                                                     layar.modeCmb.SelectedIndex = 1
                                                     layar.Button1.PerformClick()
                                                     daftar = Rows(layar.lv, 2)
                                                     ' This is registered before Button2, which opens the
                                                     ' print preview, and the rendered text is kept for
                                                     ' the asserts after the dialog closes.
                                                     OnDialog(Of print_pcr)(Sub(cetak)
                                                                                laporan = cetak.ReportViewer1.RenderedText
                                                                                cetak.Close()
                                                                            End Sub)
                                                     ' The report's files are found in the program's folder, wherever the working folder is.
                                                     IO.Directory.SetCurrentDirectory(IO.Path.GetTempPath())
                                                     layar.Button2.PerformClick()
                                                     IO.Directory.SetCurrentDirectory(folder.Path)
                                                     layar.Close()
                                                 End Sub)
            utama.LapListBiayaProduksiToolStripMenuItem.PerformClick()
            ' Each cost type with its total for today's range.
            Assert.Equal({"Jahit | 72.000", "Ongkir | 3.000.000.000"}, daftar)
            Dim hari = Date.Today.ToString("dd MMMM yyyy")
            ' The report shows the range from today to today, then one numbered line per cost
            ' type.
            For Each nilai In {"ket: " & hari & " - " & hari, "1 | Jahit | 72.000", "2 | Ongkir | 3.000.000.000", "DalmeTix |  | "}
                Assert.Contains(nilai, laporan)
            Next
            Assert.Equal({"Pilih mode terlebih dahulu !"}, boxes.Texts)
            utama.Close()
        End Using
    End Sub
End Class
