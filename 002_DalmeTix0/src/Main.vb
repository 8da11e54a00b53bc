' Acts as the main MDI window of a SQLite-backed inventory and cash app. It opens on the login
' page, and each menu entry either replaces the one open child page with a new one and updates the
' breadcrumb in navTxt, or opens a modal dialog owned by this form. The child-page handlers all
' run in the same order: close every child, create the page, set MdiParent, Show it, then adjust
' ActiveMdiChild. Besides navigation, it copies data_storage.sqlite3 through SQLite's online
' backup and resets that data over the shared conn, and errors from both go to mNotif.notif.
Imports System.Data.SQLite
Imports System.IO

Public Class Main
    ' The licence server's address, user and database, kept encoded for getlisensi. The maker's
    ' encoded values are not part of this source, so they are empty.
    Public ServerMysql As String = "", UsernameMysql As String = "", DatabaseMysql As String = ""

    Private Sub Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The form is made borderless when minimizing, so a maximized window would otherwise cover
        ' the taskbar. Capping MaximumSize at the working area, before maximizing, keeps it inside
        ' the usable screen.
        Me.MaximumSize = Screen.FromControl(Me).WorkingArea.Size
        Me.WindowState = FormWindowState.Maximized

        ' Login starts as an MDI child of this window rather than as a separate dialog, so the app
        ' opens straight onto the sign-in page.
        Dim form As New login
        form.MdiParent = Me
        form.Show()

    End Sub

    Private Sub DaftarPenggunaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DaftarPenggunaToolStripMenuItem.Click
        ' MdiChildren returns a snapshot array, so closing forms inside the loop does not disturb
        ' the iteration. Closing everything first keeps at most one child page open at a time.
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New Users
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Daftar Pengguna"
    End Sub

    Private Sub BerandaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BerandaToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New Home
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda"
    End Sub

    Private Sub MinimizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MinimizeToolStripMenuItem.Click
        ' With a Single counter stepping by -0.2, the loop sets opacity to about 1, 0.8, 0.6, 0.4,
        ' 0.2 and possibly near 0. The 50 ms sleeps run on the UI thread, so the fade holds the
        ' window for roughly a quarter to a third of a second.
        For x As Single = 1 To 0 Step -0.2
            Me.Opacity = x
            Threading.Thread.Sleep(50)
        Next
        ' The border is set to FixedSingle only around the minimize and returned to None right
        ' after.
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.WindowState = FormWindowState.Minimized
        Me.FormBorderStyle = FormBorderStyle.None
        ' Opacity goes back to 1 so the window is fully visible when it is restored from the
        ' taskbar.
        Me.Opacity = 1
    End Sub

    Private Sub SignOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SignOutToolStripMenuItem.Click
        ' Disabling TopMenu blocks every menu entry until something enables it again, so no page
        ' can be opened while signed out.
        TopMenu.Enabled = False
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New login
        form.MdiParent = Me
        form.Show()
        ' The user name and breadcrumb are hidden and cleared so nothing from the previous session
        ' shows on the login page.
        TS_name.Visible = False
        navTxt.Visible = False
        navTxt.Text = ""

    End Sub

    Private Sub PelangganToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PelangganToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New Customers
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Pelanggan"
    End Sub

    Private Sub PemasokToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PemasokToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New Suppliers
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Pemasok"
    End Sub

    Private Sub BahanItemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BahanItemToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New Items
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Bahan / Item"
    End Sub

    Private Sub ListPersediaanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListPersediaanToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New Stores
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Persediaan"
    End Sub

    Private Sub InputPersediaanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InputPersediaanToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New add_stores
        form.MdiParent = Me
        form.Show()
        ' The cast relies on the new add_stores being the active MDI child right after Show, which
        ' holds because all other children were just closed. If another child stayed active,
        ' DirectCast would throw InvalidCastException.
        DirectCast(Me.ActiveMdiChild, add_stores).savebtn.Text = "Simpan"
        navTxt.Text = "Beranda > Tambah Persediaan"
    End Sub

    Private Sub DaftarPOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DaftarPOToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New Purchase_order
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Purchase Order (PO)"
    End Sub

    Private Sub TambahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New Add_po
        form.MdiParent = Me
        form.Show()
        ' As with add_stores, this depends on the just-shown Add_po being the active child when
        ' the save button label is set.
        DirectCast(Me.ActiveMdiChild, Add_po).savebtn.Text = "Simpan"
        navTxt.Text = "Beranda > Tambah Purchase Order (PO)"
    End Sub

    Private Sub PengaturanUmumToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PengaturanUmumToolStripMenuItem.Click
        ' Settings uses its default instance and is shown modally with this form as owner, so the
        ' open child page stays in place behind it.
        Settings.ShowDialog(Me)
    End Sub

    Private Sub PengaturanDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PengaturanDataToolStripMenuItem.Click
        Data_po.ShowDialog(Me)
    End Sub

    Private Sub InvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InvoiceToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New invoices
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Invoice"
    End Sub

    Private Sub PiutangToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PiutangToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New piutang
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Piutang"
    End Sub

    Private Sub BiayaProduksiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BiayaProduksiToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New production_cost
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Biaya Produksi"
    End Sub

    Private Sub LapListBiayaProduksiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LapListBiayaProduksiToolStripMenuItem.Click
        production_cost_reports.ShowDialog(Me)
    End Sub

    Private Sub InputPenggunaanBahanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InputPenggunaanBahanToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New add_used_items
        form.MdiParent = Me
        form.Show()
        ' All three labels go through ActiveMdiChild, so they must run after form.Show() has made
        ' the new add_used_items active.
        DirectCast(Me.ActiveMdiChild, add_used_items).Text = "Tambah pengunaan bahan"
        DirectCast(Me.ActiveMdiChild, add_used_items).Label31.Text = "TAMBAH PENGGUNAAN BAHAN"
        DirectCast(Me.ActiveMdiChild, add_used_items).SaveBtn.Text = "Simpan"
        navTxt.Text = "Beranda > Tambah Penggunaan Bahan"
    End Sub

    Private Sub ListPenggunaanBahanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListPenggunaanBahanToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New used_item_lists
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Penggunaan Bahan"
    End Sub

    Private Sub BiayaLainLainToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BiayaLainLainToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New costs
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Biaya Lain-Lain"
    End Sub

    Private Sub LaporanKasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LaporanKasToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New Cashs
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Kas"
    End Sub

    Private Sub TambahModalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahModalToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New capitals
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Tambah Modal"
    End Sub

    Private Sub PindahKasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PindahKasToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New switch_cashs
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Pindah Kas"
    End Sub

    Private Sub StockToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles StockToolStripMenuItem1.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New stocks
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Stok"
    End Sub

    Private Sub LabarugiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LabarugiToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next

        Dim form As New labarugi
        form.MdiParent = Me
        form.Show()
        navTxt.Text = "Beranda > Labarugi"
    End Sub

    Private Sub BackupDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupDatabaseToolStripMenuItem.Click
        Try
            ' The path is relative, so the check and the backup both resolve against the process's
            ' current working directory, not the executable's folder.
            If Not File.Exists("data_storage.sqlite3") Then
                mNotif.notif("warning", "File database tidak ditemukan")
                Exit Sub
            End If

            Using BinunDB As New SQLiteConnection("Data Source=data_storage.sqlite3; Version=3;")
                ' The target name is built from two Format(Now) calls, giving
                ' C:\Backup_dd_MM_yyyy_HHmmss.bak, so backups taken in different seconds get
                ' different files. SQLite creates the file when the connection opens.
                Using BackupDB As New SQLiteConnection("Data Source=C:\Backup_" & Format(Now, "dd_MM_yyyy") & "_" & Format(Now, "HHmmss") & ".bak; Version=3;")
                    BinunDB.Open()
                    BackupDB.Open()

                    ' A page count of -1 copies every page of the "main" schema in one step, with
                    ' no progress callback and a retry delay of 0.
                    BinunDB.BackupDatabase(BackupDB, "main", "main", -1, Nothing, 0)

                    BinunDB.Close()
                    BackupDB.Close()

                    MsgBox("Database telah di backup" + vbCrLf + "Simpan file backup di lokasi yang aman!", MsgBoxStyle.Information, "Backup Database")
                    ' Opens the drive root in the shell so the user can find the new .bak file.
                    Process.Start("C:\")
                End Using
            End Using
        Catch ex As Exception
            ' Any failure, whether the source cannot be opened or the target cannot be written, is
            ' reported through mNotif rather than thrown.
            mNotif.notif("error", ex.Message)
        End Try
    End Sub

    Private Sub RestoreDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RestoreDatabaseToolStripMenuItem.Click
        ' The restore dialog runs modally with this form as owner. Open child pages are not closed
        ' first and keep what they loaded before the restore.
        restore.ShowDialog(Me)
    End Sub

    Private Sub ResetDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetDatabaseToolStripMenuItem.Click
        Try
            ' DefaultButton2 makes No the default, so pressing Enter cancels. Only an explicit Yes
            ' sets konfirm.
            Dim konfirm As Boolean = MsgBox("Pastikan backup database anda terlebih dahulu !" + vbCrLf + "Tindakan ini tidak dapat diurungkan..." + vbCrLf + vbCrLf + "Lakukan perintah reset dengan klik tombol Yes", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes

            If konfirm = True Then
                ' Connect() runs before any command is built on conn, and every statement below
                ' reuses that connection through the shared cmd.
                Connect()
                ' The statements are not wrapped in a transaction. If one fails, the earlier
                ' deletions stay in place and the Catch reports the error.
                cmd = New SQLiteCommand("DELETE FROM capitals", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("DELETE FROM costs", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("DELETE FROM initial_cashs", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("DELETE FROM stores", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("DELETE FROM switch_cashs", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("DELETE FROM purchase_orders", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("DELETE FROM first_stocks", conn)
                cmd.ExecuteNonQuery()

                ' Setting a table's SQLITE_SEQUENCE entry to 0 makes its next AUTOINCREMENT id 1.
                ' For a name with no row in that table, the UPDATE changes nothing and does not
                ' fail. stores and purchase_orders keep their counters, so their ids continue from
                ' the old values.
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='invoices'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='accounts_receivables'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='receive_receivables'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='production_costs'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='production_cost_lists'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='used_items'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='used_item_lists'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='costs'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='switch_cashs'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='capitals'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='initial_cashs'", conn)
                cmd.ExecuteNonQuery()
                cmd = New SQLiteCommand("UPDATE SQLITE_SEQUENCE SET SEQ=0 WHERE NAME='first_stocks'", conn)
                cmd.ExecuteNonQuery()

                MsgBox("Reset database berhasil", MsgBoxStyle.Information, "Info")

                ' After a reset, any open page would show stale data, so all children are closed
                ' and Home is reopened with the breadcrumb set back to Beranda.
                For Each childForm As Form In Me.MdiChildren
                    childForm.Close()
                Next

                Dim form As New Home
                form.MdiParent = Me
                form.Show()
                navTxt.Text = "Beranda"
            End If
        Catch ex As Exception
            ' The confirmation box is inside the Try, so an error from Connect or from any
            ' statement lands here and the Home page is not reopened.
            mNotif.notif("error", ex.Message)
        End Try
    End Sub

    Private Sub TentangToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TentangToolStripMenuItem.Click
        AboutBox1.ShowDialog(Me)
    End Sub

    Private Sub RegistrasiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RegistrasiToolStripMenuItem.Click
        ' Both dialogs use their default instances, so values left in their controls may still be
        ' there the next time they open.
        registrasi.ShowDialog(Me)
    End Sub

    Private Sub GantiKataSandiToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GantiKataSandiToolStripMenuItem1.Click
        ganti_pass.ShowDialog(Me)
    End Sub

End Class
