''' <summary>
''' Drives the invoice and receivable screens end to end through their real forms. Each test works
''' in a fresh program folder with seeded rows, signs in, opens a list window from the main menu and
''' scripts the add or edit form through a handler it sets up before the click that opens that form.
''' A Dialogs instance answers each message box with its default Yes and records the texts in order,
''' so the tests check the exact messages as well as the rows on screen and in the database.
''' Receivables are followed from the invoice that creates them, through payments, to deletion.
''' </summary>
Public Class InvoiceTests
    ''' <summary>Opens Operasional > Invoice, waits for its list and selects the first invoice.</summary>
    Private Function InvoiceList(ByVal utama As Main) As invoices
        ' The menu click must leave exactly one invoices child window, because Single throws if
        ' there is none or more than one.
        utama.InvoiceToolStripMenuItem.PerformClick()
        Dim daftar = utama.MdiChildren.OfType(Of invoices)().Single()
        ' The first row is selected only when one exists, so the add test, which starts with no
        ' invoices, can use this helper too; the edit and print commands act on the selection.
        If daftar.lv.Items.Count > 0 Then daftar.lv.Items(0).Selected = True
        Return daftar
    End Function

    ''' <summary>
    ''' The loop runs the add dialog twice and picks index 0 both times, yet the final rows are
    ''' invoices for orders 1 and 2.
    ''' </summary>
    <Fact>
    Public Sub AddInvoice_PricesTheItemsAndSavesInvoicesWithTheirReceivables()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrder()
            SeedSecondOrder()
            Dim utama = SignIn()
            Dim daftar = InvoiceList(utama)
            For Each urutan In {1, 2}
                OnDialog(Of add_invoice)(Sub(layar)
                                             WaitFor(Function() Not layar.Timer1.Enabled)
                                             ' This first save has no order chosen, which produces
                                             ' the "Purchase Order merupakan bidang yang wajib
                                             ' dipilih" box counted at the end.
                                             layar.savebtn.PerformClick()
                                             layar.poCmb.SelectedIndex = 0
                                             ' Each pair is (row index in the item list, price to
                                             ' set); selecting the row and double-clicking it
                                             ' opens SetPrice for that row.
                                             For Each baris In {(0, "50000"), (1, "40000")}
                                                 For Each item As ListViewItem In layar.lv.Items
                                                     ' Every item's Selected flag is assigned, so exactly
                                                     ' the target row ends up selected.
                                                     item.Selected = item.Index = baris.Item1
                                                 Next
                                                 OnDialog(Of SetPrice)(Sub(harga)
                                                                           harga.priceTxt.Text = baris.Item2
                                                                           ' Character 13 is Enter, sent through OnKeyPress to
                                                                           ' submit the typed price.
                                                                           Raise(harga.priceTxt, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                                                                       End Sub)
                                                 Raise(layar.lv, "OnDoubleClick", EventArgs.Empty)
                                             Next
                                             layar.delivery_cost.Text = "25000"
                                             layar.discountTxt.Text = "60000"
                                             ' Each line total is price times quantity: 50.000 ×
                                             ' 12 = 600.000 and 40.000 × 24 = 960.000.
                                             Assert.Equal({"Dewasa | 1 | L | 50.000 | 12 | 600.000", "Anak | 2 | M | 40.000 | 24 | 960.000"}, Rows(layar.lv, 2))
                                             ' 600.000 + 960.000 = 1.560.000, plus 25.000
                                             ' delivery, less 60.000 discount, gives 1.525.000;
                                             ' the balance is 150.000 lower at 1.375.000.
                                             Assert.Equal("1.525.000 1.375.000", layar.grand_totalTxt.Text & " " & layar.balanceTxt.Text)
                                             layar.savebtn.PerformClick()
                                         End Sub)
                daftar.TambahToolStripMenuItem.PerformClick()
                WaitForLoad(utama)
            Next
            ' Each pass gives the missing-order warning and then the success box, so there are
            ' four texts in all; Distinct keeps them in first-seen order.
            Assert.Equal({"Purchase Order merupakan bidang yang wajib dipilih", "Data berhasil disimpan"}, boxes.Texts.Distinct())
            Assert.Equal(4, boxes.Texts.Count)
            ' The newest invoice is listed first.
            Assert.Equal({"2 | 2 | Budi | 1.560.000 | 25.000 | 60.000 | 1.525.000", "1 | 1 | Budi | 1.560.000 | 25.000 | 60.000 | 1.525.000"}, Rows(daftar.lv))
            ' Each saved invoice created one receivable, whose total is the 1.375.000 balance
            ' stored without separators.
            Assert.Equal("1 1375000 Belum Lunas, 2 1375000 Belum Lunas", Sql("SELECT group_concat(po_id || ' ' || total || ' ' || status, ', ') FROM accounts_receivables"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Invoices_UpdatesTheInvoiceAndItsReceivable()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedInvoice()
            Dim utama = SignIn()
            Dim daftar = InvoiceList(utama)
            OnDialog(Of add_invoice)(Sub(layar)
                                         WaitFor(Function() Not layar.Timer1.Enabled)
                                         ' The seeded invoice opens with its grand total already
                                         ' worked out.
                                         Assert.Equal("1.525.000", layar.grand_totalTxt.Text)
                                         layar.delivery_cost.Text = "35000"
                                         layar.savebtn.PerformClick()
                                     End Sub)
            daftar.UbahToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Assert.Equal({"Data berhasil diubah"}, boxes.Texts)
            ' Raising delivery from 25.000 to 35.000 adds 10.000 to both the grand total and the
            ' receivable.
            Assert.Equal("1535000|1385000", Sql("SELECT grand_total || '|' || accounts_receivables.total FROM invoices JOIN accounts_receivables ON invoice_id = invoices.id"))
            ' An invoice that had nothing left to pay gets its receivable once it has.
            Sql("DELETE FROM accounts_receivables")
            ' The row is selected again because Ubah acts on the current selection.
            daftar.lv.Items(0).Selected = True
            OnDialog(Of add_invoice)(Sub(layar)
                                         WaitFor(Function() Not layar.Timer1.Enabled)
                                         layar.delivery_cost.Text = "45000"
                                         layar.savebtn.PerformClick()
                                     End Sub)
            daftar.UbahToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            ' With 45.000 delivery the balance becomes 1.375.000 + 20.000 = 1.395.000, and saving
            ' inserts a new receivable for order 1 and invoice 1.
            Assert.Equal("1 1 1395000 Belum Lunas", Sql("SELECT po_id || ' ' || invoice_id || ' ' || total || ' ' || status FROM accounts_receivables"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PrintInvoices_ShowsTheBillAndItsBalanceInWords()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedInvoice()
            Dim utama = SignIn()
            Dim daftar = InvoiceList(utama)
            ' Shown opens print_invoices through the Cetak menu item and hands back the text that
            ' the report viewer rendered.
            Dim laporan = Shown(Of print_invoices, String)(Function(layar) layar.ReportViewer1.RenderedText, AddressOf daftar.CetakToolStripMenuItem.PerformClick)
            ' "terbilang" spells out the 1.375.000 balance in words; the last entry expects the
            ' business name followed by two empty fields.
            For Each nilai In {"customer: Budi", "Jl. Merdeka 1", "Bandung, Jawa Barat", "model: : Kaos", "order_date: : 05-03-2026", "finish_date: : 20-03-2026",
                               "total: 1.560.000", "ongkir: 25.000", "diskon: 60.000", "grand_total: 1.525.000", "dp: 150.000", "sisa: 1.375.000",
                               "terbilang: Satu Juta Tiga Ratus Tujuh Puluh Lima Ribu Rupiah", "Dewasa | L | 12 | 50000 | 600000", "Anak | M | 24 | 40000 | 960000", "DalmeTix |  | "}
                Assert.Contains(nilai, laporan)
            Next
            Assert.Empty(boxes.Texts)
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AddPiutang_AddsAReceivableForAnInvoiceWithoutOne()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            ' The invoice is seeded without a receivable, so the add_piutang dialog has an order
            ' to offer.
            SeedInvoice(piutang:=False)
            Dim utama = SignIn()
            utama.PiutangToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of piutang)().Single()
            OnDialog(Of add_piutang)(Sub(layar)
                                         ' Saving with no order chosen gives "Pilih Purchase Order
                                         ' / PO terlebih dahulu!" before the real save.
                                         layar.savebtn.PerformClick()
                                         layar.poCmb.SelectedIndex = 0
                                         layar.savebtn.PerformClick()
                                     End Sub)
            daftar.TambahToolStripMenuItem.PerformClick()
            Assert.Equal({"Pilih Purchase Order / PO terlebih dahulu!", "Data berhasil disimpan"}, boxes.Texts)
            ' The new receivable takes the invoice's grand total of 1.525.000, with nothing paid
            ' yet.
            Assert.Equal({"1 | 1 | 1 | Budi | 1.525.000 | 0 | 1.525.000 | Belum Lunas"}, Rows(daftar.lv))
            ' Payments past Integer's range are summed as they are.
            Sql("INSERT INTO receive_receivables (accreceiv_id, invoice_id, po_id, date, total, cash_id) VALUES (1, 1, 1, '2026-03-06', 3000000000, 1)")
            daftar.Tampil()
            Assert.Equal({"1 | 1 | 1 | Budi | 1.525.000 | 3.000.000.000 | -2.998.475.000 | Belum Lunas"}, Rows(daftar.lv))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ReceivePiutang_RecordsPaymentsUntilTheReceivableIsPaid()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedInvoice()
            Dim utama = SignIn()
            utama.PiutangToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of piutang)().Single()
            For Each bayar In {"1000000", "375000"}
                daftar.lv.Items(0).Selected = True
                OnDialog(Of receive_piutang)(Sub(layar)
                                                 ' Only the first pass saves once with no amount,
                                                 ' which gives the single "Data belum lengkap" box.
                                                 If bayar = "1000000" Then layar.savebtn.PerformClick()
                                                 layar.totalTxt.Text = bayar
                                                 layar.savebtn.PerformClick()
                                             End Sub)
                daftar.TerimaPiutangToolStripMenuItem.PerformClick()
                WaitForLoad(utama)
                ' After 1.000.000 is paid on the 1.375.000 receivable, 375.000 remains.
                If bayar = "1000000" Then Assert.Equal({"1 | 1 | 1 | Budi | 1.375.000 | 1.000.000 | 375.000 | Belum Lunas"}, Rows(daftar.lv))
            Next
            Assert.Equal({"Data belum lengkap", "Data berhasil disimpan", "Data berhasil disimpan"}, boxes.Texts)
            ' The second payment covers the rest, so the remainder is 0 and the status becomes
            ' Lunas.
            Assert.Equal({"1 | 1 | 1 | Budi | 1.375.000 | 1.375.000 | 0 | Lunas"}, Rows(daftar.lv))
            daftar.lv.Items(0).Selected = True
            ' The detail window lists each payment with its cash account.
            Dim rincian = Shown(Of detail_receivpiutang, IEnumerable(Of String))(Function(layar) Rows(layar.lv, 3), AddressOf daftar.DetailToolStripMenuItem.PerformClick)
            Assert.Equal({"1.000.000 | Kas Besar | ", "375.000 | Kas Besar | "}, rincian)
            daftar.lv.Items(0).Selected = True
            daftar.hapusInv.PerformClick()
            ' Deleting the receivable also removes the payments recorded against it.
            Assert.Equal("0 0", Sql("SELECT (SELECT COUNT(*) FROM accounts_receivables) || ' ' || (SELECT COUNT(*) FROM receive_receivables)"))
            utama.Close()
        End Using
    End Sub
End Class
