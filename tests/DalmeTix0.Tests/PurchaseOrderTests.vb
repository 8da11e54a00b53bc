''' <summary>
''' Drives the purchase-order screens of the running program as a user would, each test inside a
''' fresh ProgramFolder and a Dialogs recorder whose Texts keep the message boxes in the order they
''' appeared. Rows come from SeedOrderLists or SeedOrder, screens are reached through SignIn and
''' Main's menu items, and WaitForLoad holds the test until a screen's timer has filled it. Results
''' are checked both on the controls and in the database through Sql. OrderList is the shared way in
''' for tests that act on an existing order, so SeedOrder must run before it.
''' </summary>
Public Class PurchaseOrderTests
    ''' <summary>Opens Operasional > Daftar PO and selects the first order in progress.</summary>
    Private Function OrderList(ByVal utama As Main) As Purchase_order
        utama.DaftarPOToolStripMenuItem.PerformClick()
        Dim daftar = utama.MdiChildren.OfType(Of Purchase_order)().Single()
        ' The list is filled by the screen's timer, so selecting before WaitForLoad returns would
        ' index an empty lv.
        WaitForLoad(utama)
        ' Items(0) is order 1, the only order SeedOrder creates.
        daftar.lv.Items(0).Selected = True
        Return daftar
    End Function

    <Fact>
    Public Sub AddPo_SavesOrdersWithTheirItemsAndRefusesAnIncompleteOne()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrderLists()
            Dim utama = SignIn()
            utama.TambahToolStripMenuItem.PerformClick()
            Dim layar = utama.MdiChildren.OfType(Of Add_po)().Single()
            WaitForLoad(utama)
            ' Saving with nothing entered must raise only the "Data Belum Lengkap" box and store
            ' no row.
            layar.savebtn.PerformClick()
            Assert.Equal({"Data Belum Lengkap"}, boxes.Texts)
            For Each warna In {"Hitam", "Putih"}
                ' A second order is entered in the same screen after the first is saved and cleared.
                If warna = "Putih" Then
                    ' Saving clears the item list, so an empty lv shows the first order is stored
                    ' before the second is typed into the same Add_po.
                    WaitFor(Function() layar.lv.Items.Count = 0)
                    Threading.Thread.Sleep(2100)
                End If
                layar.colorTxt.Text = warna
                layar.materialTxt.Text = "Cotton 30s"
                layar.cut_patternTxt.Text = "Reguler"
                ' Each tuple is (order type index, size index, qty). As the query below shows,
                ' index 0 of ordersTypeCmb is stored as Anak, the second type seeded, so the
                ' combo's order is not insertion order.
                For Each baris In {(0, 0, "12"), (1, 1, "24")}
                    layar.ordersTypeCmb.SelectedIndex = baris.Item1
                    layar.sizeCmb.SelectedIndex = baris.Item2
                    layar.qtyTxt.Text = baris.Item3
                    layar.addbtn.PerformClick()
                Next
                layar.dpTxt.Text = "150000"
                ' The grand total is the sum of the added quantities: 12 + 24 = 36.
                Assert.Equal("36", layar.gtotalTxt.Text)
                ' The box shows 150000 with a dot for thousands, yet dp is stored as the plain
                ' 150000.
                Assert.Equal("150.000", layar.dpTxt.Text)
                layar.savebtn.PerformClick()
            Next
            Assert.Equal({"Data Belum Lengkap", "Data berhasil disimpan", "Data berhasil disimpan"}, boxes.Texts)
            Assert.Equal("Hitam 150000 Proses, Putih 150000 Proses", Sql("SELECT group_concat(fabric_color || ' ' || dp || ' ' || status, ', ') FROM purchase_orders"))
            ' The inner query sorts by fabric_color, then order_type, so group_concat joins the
            ' four rows in a fixed order. The joins turn the stored ids back into names.
            Assert.Equal("Hitam Anak L 12, Hitam Dewasa M 24, Putih Anak L 12, Putih Dewasa M 24", Sql("SELECT group_concat(fabric_color || ' ' || order_type || ' ' || size || ' ' || qty, ', ') FROM (SELECT * FROM po_items" &
                " JOIN purchase_orders ON purchase_orders.id = po_id JOIN order_types ON order_types.id = order_type_id JOIN sizes ON sizes.id = size_id ORDER BY fabric_color, order_type)"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseOrder_EditsTheOrderInAddPo()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrder()
            Dim utama = SignIn()
            Dim daftar = OrderList(utama)
            ' ubahCMproses opens Add_po filled from the selected order rather than empty.
            daftar.ubahCMproses.PerformClick()
            Dim layar = utama.MdiChildren.OfType(Of Add_po)().Single()
            WaitForLoad(utama)
            Assert.Equal("Hitam", layar.colorTxt.Text)
            ' The total is rebuilt from order 1's seeded items: 12 + 24 = 36.
            Assert.Equal("36", layar.gtotalTxt.Text)
            layar.colorTxt.Text = "Putih"
            layar.savebtn.PerformClick()
            ' "diubah" instead of "disimpan" shows that the save updated order 1 instead of adding
            ' a second order.
            Assert.Equal({"Data berhasil diubah"}, boxes.Texts)
            Assert.Equal("Putih", Sql("SELECT fabric_color FROM purchase_orders WHERE id = 1"))
            ' The items survive the edit unchanged, still summing to 36.
            Assert.Equal(36L, Sql("SELECT sum(qty) FROM po_items WHERE po_id = 1"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseOrder_DeletesTheOrderAfterConfirmation()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrder()
            Dim utama = SignIn()
            Dim daftar = OrderList(utama)
            daftar.hapusCMproses.PerformClick()
            ' The delete goes ahead after the confirmation box, so the recorder lets it through.
            ' The list is reloaded afterwards, hence the wait.
            WaitFor(Function() daftar.lv.Items.Count = 0)
            Assert.Equal({"Hapus dari daftar Purchase Order?", "Data berhasil dihapus"}, boxes.Texts)
            ' The order's two po_items rows go with it.
            Assert.Equal("0 0", Sql("SELECT (SELECT COUNT(*) FROM purchase_orders) || ' ' || (SELECT COUNT(*) FROM po_items)"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PrintPo_ShowsTheOrderInTheReport()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrder()
            Dim cetak As New print_po()
            ' LoadData takes the order id as text and writes the files the report reads.
            cetak.LoadData("1")
            ' The files LoadData wrote are read from the program's folder, wherever the working folder is.
            IO.Directory.SetCurrentDirectory(IO.Path.GetTempPath())
            cetak.Show()
            IO.Directory.SetCurrentDirectory(folder.Path)
            Dim laporan = cetak.ReportViewer1.RenderedText
            ' Stored year-month-day dates appear as day/month/year, and each item line is type |
            ' size | qty, following the seeded ids.
            For Each nilai In {"customer: Budi", "model: Kaos", "date: 05/03/2026", "finish_date: 20/03/2026", "color: Hitam", "total: 36", "Dewasa | L | 12", "Anak | M | 24", "DalmeTix |  |  |  |  | ("}
                Assert.Contains(nilai, laporan)
            Next
            Assert.Empty(boxes.Texts)
            cetak.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PurchaseOrder_MovesAFinishedOrderToTheSecondListAndBack()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrder()
            ' An order with no finish date or down payment is listed with those cells empty.
            Sql("UPDATE purchase_orders SET finish_date = NULL, dp = NULL")
            Dim utama = SignIn()
            Dim daftar = OrderList(utama)
            daftar.SelesaiToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Assert.Empty(daftar.lv.Items)
            ' Rows from column 21 gives the finish date, dp, cash account and status. The first
            ' two are empty because they were set to NULL.
            Assert.Equal({" |  | Kas Besar | Selesai"}, Rows(daftar.lv2, 21))
            ' lv2 sits on the second tab, which is shown before its row is selected.
            daftar.tab.SelectedIndex = 1
            daftar.lv2.Items(0).Selected = True
            daftar.ToolStripMenuItem6.PerformClick()
            WaitForLoad(utama)
            Assert.Empty(daftar.lv2.Items)
            ' Status is cell 24, the fourth cell counted from column 21, and it is back to
            ' "Proses".
            Assert.Equal("Proses", daftar.lv.Items(0).SubItems(24).Text)
            ' Each move saves the status once, so there is one "diubah" box per move.
            Assert.Equal({"Data berhasil diubah", "Data berhasil diubah"}, boxes.Texts)
            utama.Close()
        End Using
    End Sub
End Class
