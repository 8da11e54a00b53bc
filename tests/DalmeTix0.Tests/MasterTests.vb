Imports System.IO

''' <summary>
''' Exercises the main window's sign-out, the business profile settings, item editing, backup and
''' restore, and the database reset. Each test works in a fresh program folder, signs in and drives
''' the real menus. Its Dialogs instance answers each message box with Yes and keeps the texts in
''' order, so confirmations go through and the messages can be checked. The checks cover window
''' state, the rows shown, the database and the dp.xml and dp.xsd files that the settings form
''' writes next to the database.
''' </summary>
Public Class MasterTests
    <Fact>
    Public Sub Main_SignsOutToTheSignIn()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = SignIn()
            ' Signing out disables TopMenu, hides TS_name and leaves a login form as the only
            ' child window.
            utama.SignOutToolStripMenuItem.PerformClick()
            Assert.False(utama.TopMenu.Enabled)
            Assert.False(utama.TS_name.Visible)
            Assert.IsType(Of login)(utama.MdiChildren.Single())
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Settings_SavesTheBusinessProfileThatHomeAndTheReportsShow()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = SignIn()
            Assert.Equal("DalmeTix", utama.MdiChildren.OfType(Of Home)().Single().titleTxt.Text)
            OnDialog(Of Settings)(Sub(layar)
                                      Assert.Equal("DalmeTix", layar.nameTxt.Text)
                                      ' This first save runs while telephone, city, province and
                                      ' address are still empty, which gives "Data Belum Lengkap".
                                      layar.savebtn.PerformClick()
                                      layar.nameTxt.Text = "Konveksi Maju"
                                      layar.telephoneTxt.Text = "0227"
                                      layar.cityTxt.Text = "Bandung"
                                      layar.provinceTxt.Text = "Jawa Barat"
                                      layar.addressTxt.Text = "Jl. Asia Afrika 8"
                                      layar.savebtn.PerformClick()
                                      layar.Close()
                                  End Sub)
            utama.PengaturanUmumToolStripMenuItem.PerformClick()
            ' Opening Beranda again shows the title read from the saved profile.
            utama.BerandaToolStripMenuItem.PerformClick()
            Assert.Equal({"Data Belum Lengkap", "Data berhasil diubah"}, boxes.Texts)
            Assert.Equal("Konveksi Maju", utama.MdiChildren.OfType(Of Home)().Single().titleTxt.Text)
            Dim profil As New DataSet()
            profil.ReadXml(Path.Combine(folder.Path, "dp.xml"))
            ' The first five columns of the datadp row hold name, city, province, address and
            ' telephone, in that order.
            Assert.Equal("Konveksi Maju Bandung Jawa Barat Jl. Asia Afrika 8 0227", String.Join(" ", profil.Tables("datadp").Rows(0).ItemArray.Take(5)))
            ' A saved logo is written into dp.xml as a byte array.
            Assert.IsType(Of Byte())(profil.Tables("datadp").Rows(0)("logo"))
            Assert.True(File.Exists(Path.Combine(folder.Path, "dp.xsd")))
            ' A profile without a logo opens, and dp.xml is written without one.
            Sql("UPDATE settings SET logo = NULL")
            ' The form is opened and closed without saving; that alone rewrites dp.xml, and no new
            ' box appears, so the count stays at 2.
            OnDialog(Of Settings)(Sub(layar) layar.Close())
            utama.PengaturanUmumToolStripMenuItem.PerformClick()
            Assert.Equal(2, boxes.Texts.Count)
            profil = New DataSet()
            profil.ReadXml(Path.Combine(folder.Path, "dp.xml"))
            Assert.Equal("Konveksi Maju", profil.Tables("datadp").Rows(0)("name"))
            Assert.True(IsDBNull(profil.Tables("datadp").Rows(0)("logo")))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Items_EditsAndDeletesAnItem()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedItems()
            Dim utama = SignIn()
            utama.BahanItemToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of Items)().Single()
            ' Row 1 is Kain, whose unit is Meter; index 0 of the unit list is Gulung.
            daftar.lv.Items(1).Selected = True
            OnDialog(Of add_items)(Sub(layar)
                                       Assert.Equal("Meter", layar.satuanCmb.Text)
                                       layar.bahanTxt.Text = "Kain Katun"
                                       layar.satuanCmb.SelectedIndex = 0
                                       layar.savebtn.PerformClick()
                                   End Sub)
            daftar.UbahToolStripMenuItem.PerformClick()
            ' The list is sorted by name, so the renamed item now sorts after Benang.
            Assert.Equal({"Benang | Gulung", "Kain Katun | Gulung"}, Rows(daftar.lv, 2))
            daftar.lv.Items(1).Selected = True
            daftar.HapusToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            ' The delete confirmation names the item and is answered Yes, so the delete goes
            ' ahead.
            Assert.Equal({"Data berhasil diubah", "Hapus Kain Katun dari daftar Bahan / Item?", "Data berhasil dihapus"}, boxes.Texts)
            Assert.Equal({"Benang | Gulung"}, Rows(daftar.lv, 2))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub BackupAndRestore_PutTheSavedDatabaseBack()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Sql("INSERT INTO customers (name) VALUES (@p0)", "Budi")
            Dim utama = SignIn()
            utama.BackupDatabaseToolStripMenuItem.PerformClick()
            ' SQLite takes the name C:\Backup_dd_MM_yyyy_HHmmss.bak as it is, in the working folder.
            Dim cadangan = Directory.GetFiles(folder.Path, "*.bak").Single()
            ' The stored path ends in the literal backslash name, with the date and time digits in
            ' place.
            Assert.Matches("C:\\Backup_\d\d_\d\d_\d{4}_\d{6}\.bak$", cadangan)
            ' A user picks the copy under a plain name: MONO_IOMAP reads a backslash as a folder.
            Using salin As New Data.SQLite.SQLiteConnection("Data Source=" & cadangan.Substring(cadangan.LastIndexOf("/"c) + 1))
                salin.Open()
                ' VACUUM INTO writes a full copy named pulih.bak in the working folder, the
                ' program folder that the restore below points to.
                Call New Data.SQLite.SQLiteCommand("VACUUM INTO 'pulih.bak'", salin).ExecuteNonQuery()
            End Using
            ' The customer row is removed so that only the restore can bring it back.
            Sql("DELETE FROM customers")
            OnDialog(Of restore)(Sub(layar)
                                     layar.dirTxt.Text = Path.Combine(folder.Path, "pulih.bak")
                                     layar.restoreBtn.PerformClick()
                                     layar.Close()
                                 End Sub)
            utama.RestoreDatabaseToolStripMenuItem.PerformClick()
            ' After the backup the program opens C:\ in the file manager, which this machine has not.
            Assert.Equal({"Database telah di backup" & vbCrLf & "Simpan file backup di lokasi yang aman!", "Cannot find the specified file", "Database telah di restore"}, boxes.Texts)
            ' Budi exists again, so the restore replaced the database with the copy.
            Assert.Equal("Budi", Sql("SELECT name FROM customers"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ResetDatabase_EmptiesTheTablesItNamesAfterConfirmation()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedProductionCost()
            SeedItems()
            ' The invoice, receivable, payment, material use, cost and capital rows give each
            ' table that the reset should empty at least one row.
            Sql("INSERT INTO invoices (po_id, total, delivery_cost, discount, grand_total) VALUES (1, 1560000, 25000, 60000, 1525000)")
            Sql("INSERT INTO accounts_receivables (po_id, invoice_id, total) VALUES (1, 1, 1375000)")
            Dim hari = Date.Today.ToString("yyyy-MM-dd")
            Sql("INSERT INTO receive_receivables (accreceiv_id, invoice_id, po_id, date, total, cash_id) VALUES (1, 1, 1, @p0, 300000, 1)", hari)
            Sql("INSERT INTO used_items (po_id, date, total, description) VALUES (1, @p0, '2.00', '')", hari)
            Sql("INSERT INTO used_item_lists (ui_id, item_id, total) VALUES (1, 1, '2.00')")
            Sql("INSERT INTO costs (date, description, total, cash_id) VALUES ('2026-03-10', 'Listrik', 350000, 1)")
            Sql("INSERT INTO capitals (date, total, cash_id) VALUES ('2026-03-01', 5000000, 1)")
            Dim utama = SignIn()
            ' The warning box is answered Yes, so the reset runs.
            utama.ResetDatabaseToolStripMenuItem.PerformClick()
            Assert.StartsWith("Pastikan backup database anda terlebih dahulu !", boxes.Texts(0))
            Assert.Equal("Reset database berhasil", boxes.Texts(1))
            ' Orders, costs and capitals are emptied, while customers and cash accounts keep their
            ' one row each.
            Assert.Equal("0 0 0 1 1", Sql("SELECT (SELECT COUNT(*) FROM purchase_orders) || ' ' || (SELECT COUNT(*) FROM costs) || ' ' || (SELECT COUNT(*) FROM capitals)" &
                " || ' ' || (SELECT COUNT(*) FROM customers) || ' ' || (SELECT COUNT(*) FROM cashs)"))
            Assert.IsType(Of Home)(utama.MdiChildren.Single())
            ' Each COUNT comes back as a 64-bit integer, so the sum is compared with 0L.
            Assert.Equal(0L, Sql("SELECT (SELECT COUNT(*) FROM po_items) + (SELECT COUNT(*) FROM invoices) + (SELECT COUNT(*) FROM accounts_receivables) + (SELECT COUNT(*) FROM receive_receivables)" &
                " + (SELECT COUNT(*) FROM production_costs) + (SELECT COUNT(*) FROM production_cost_lists) + (SELECT COUNT(*) FROM used_items) + (SELECT COUNT(*) FROM used_item_lists)"))
            utama.LaporanKasToolStripMenuItem.PerformClick()
            ' The cash account remains, with a balance of 0.
            Assert.Equal({"1 | Kas Besar | 0"}, Rows(utama.MdiChildren.OfType(Of Cashs)().Single().lv))
            utama.StockToolStripMenuItem1.PerformClick()
            WaitForLoad(utama)
            ' Items remain in the stock list with every figure at zero.
            Assert.Equal({"Benang | 0,00 | 0,00 | 0,00 | 0,00 | Gulung", "Kain | 0,00 | 0,00 | 0,00 | 0,00 | Meter"}, Rows(utama.MdiChildren.OfType(Of stocks)().Single().lv))
            utama.Close()
        End Using
    End Sub
End Class
