''' <summary>
''' Exercises the program's other screens from Main: login, password change, users, the about box,
''' customers, order data lists and items. Modal dialogs are driven by OnDialog, set up before the
''' click that opens them because PerformClick returns only after the dialog closes. A failure
''' inside one is kept in Gagal and rethrown when ProgramFolder is disposed. Message boxes are
''' compared in order through boxes.Texts.
''' </summary>
Public Class ScreensTests
    <Fact>
    Public Sub Login_EnablesTheMenuOnlyForAMatchingUser()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = Global.DalmeTix._0.My.MyProject.Forms.Main
            utama.Show()
            ' Showing Main opens login as its only MDI child.
            Dim masuk = utama.MdiChildren.OfType(Of login)().Single()
            masuk.usernameTxt.Text = "admin"
            masuk.passwordTxt.Text = "salah"
            masuk.loginbtn.PerformClick()
            ' A wrong password leaves TopMenu disabled.
            Assert.False(utama.TopMenu.Enabled)
            Assert.Equal({"Username atau password salah"}, boxes.Texts)
            masuk.passwordTxt.Text = "admin"
            masuk.loginbtn.PerformClick()
            Assert.True(utama.TopMenu.Enabled)
            Assert.Equal("Administrator", utama.TS_name.Text)
            ' After a good login, Home is the only child, so the login screen has closed.
            Assert.IsType(Of Home)(utama.MdiChildren.Single())
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub GantiPass_ChangesThePasswordOnlyAfterTheOldOne()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = SignIn()
            OnDialog(Of ganti_pass)(Sub(layar)
                                        ' Three tries in order: wrong old password, mismatched new
                                        ' ones, then a valid change. Each gives exactly one box.
                                        For Each isian In {({"salah", "baru1", "baru1"}), ({"admin", "baru1", "baru2"}), ({"admin", "baru1", "baru1"})}
                                            layar.oldTxt.Text = isian(0)
                                            layar.newTxt.Text = isian(1)
                                            layar.confirmTxt.Text = isian(2)
                                            layar.savebtn.PerformClick()
                                        Next
                                    End Sub)
            utama.GantiKataSandiToolStripMenuItem1.PerformClick()
            Assert.Equal({"Kata sandi lama salah", "Kata sandi baru tidak sama", "Data berhasil diubah"}, boxes.Texts)
            ' The new password is stored exactly as typed.
            Assert.Equal("baru1", Sql("SELECT password FROM users WHERE username = 'admin'"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Users_AddsAUserAndKeepsTheLastSuperAdmin()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = SignIn()
            utama.DaftarPenggunaToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of Users)().Single()
            OnDialog(Of add_user)(Sub(layar)
                                      layar.nameTxt.Text = "Budi"
                                      layar.usernameTxt.Text = "budi"
                                      layar.passwordTxt.Text = "rahasia"
                                      layar.savebtn.PerformClick()
                                  End Sub)
            ' On Users, TambahPenggunaToolStripMenuItem opens add_user, which the OnDialog above
            ' fills and saves.
            daftar.TambahPenggunaToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            ' The new user is listed before admin and has the role Admin.
            Assert.Equal({"Budi budi Admin", "Administrator admin Super Admin"}, daftar.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & " " & i.SubItems(2).Text & " " & i.SubItems(3).Text))
            daftar.lv.Items(1).Selected = True
            ' Both Selected and FocusedItem are set, so the delete acts on this row whichever one
            ' the handler reads.
            daftar.lv.FocusedItem = daftar.lv.Items(1)
            ' Row 1 is the only Super Admin, so this delete is refused with the box at index 1,
            ' after the save box at index 0.
            daftar.HapusToolStripMenuItem.PerformClick()
            daftar.lv.Items(0).Selected = True
            daftar.lv.FocusedItem = daftar.lv.Items(0)
            daftar.HapusToolStripMenuItem.PerformClick()
            WaitForLoad(utama)
            Assert.StartsWith("AKUN DENGAN ROLE SUPER ADMIN SISA 1", boxes.Texts(1))
            Assert.Equal({"Anda akan menghapus user ini?", "Data berhasil dihapus"}, boxes.Texts.Skip(2))
            ' Only the admin row is left after the second delete.
            Assert.Equal(1, daftar.lv.Items.Count)
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AboutBox_ShowsTheProgramsAssemblyInformation()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = SignIn()
            Dim nama As String = Nothing
            OnDialog(Of AboutBox1)(Sub(layar)
                                       nama = layar.LabelProductName.Text & " " & layar.LabelVersion.Text
                                       layar.OKButton.PerformClick()
                                   End Sub)
            utama.TentangToolStripMenuItem.PerformClick()
            ' The version label shows "Versi" followed by the assembly version of the program.
            Assert.Equal("DalmeTix Versi " & GetType(Main).Assembly.GetName().Version.ToString(), nama)
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Customers_AddsEditsAndDeletesCustomers()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = SignIn()
            utama.PelangganToolStripMenuItem.PerformClick()
            Dim layar = utama.MdiChildren.OfType(Of Customers)().Single()
            ' An empty save gives "Data belum lengkap", lower case unlike Add_po's message.
            layar.savebtn.PerformClick()
            For Each pelanggan In {("Budi", "Bandung"), ("Sari", "Bogor")}
                layar.nameTxt.Text = pelanggan.Item1
                layar.cityTxt.Text = pelanggan.Item2
                layar.savebtn.PerformClick()
            Next
            layar.lv.Items(0).Selected = True
            ' UbahToolStripMenuItem loads the selected customer into the fields, so the next save
            ' updates that row.
            layar.UbahToolStripMenuItem.PerformClick()
            layar.cityTxt.Text = "Garut"
            layar.savebtn.PerformClick()
            ' SubItems(2) is the name and SubItems(4) the city.
            Assert.Equal({"Budi | Garut", "Sari | Bogor"}, layar.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text & " | " & i.SubItems(4).Text))
            layar.lv.Items(0).Selected = True
            ' The confirmation names the selected customer.
            layar.HapusToolStripMenuItem.PerformClick()
            Assert.Equal({"Data belum lengkap", "Data berhasil disimpan", "Data berhasil disimpan", "Data berhasil diubah", "Hapus Budi?", "Data berhasil dihapus"}, boxes.Texts)
            Assert.Equal("Sari", Sql("SELECT group_concat(name) FROM customers"))
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub DataPo_AddsAModelThatAddPoThenOffers()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            SeedOrderLists()
            Dim utama = SignIn()
            utama.TambahToolStripMenuItem.PerformClick()
            Dim pesanan = utama.MdiChildren.OfType(Of Add_po)().Single()
            WaitForLoad(utama)
            OnDialog(Of Data_po)(Sub(layar)
                                     Assert.Equal("Model", layar.dataCmb.Text)
                                     ' Data_po opens on the Model list with its first row already
                                     ' selected.
                                     Assert.True(layar.lv.Items(0).Selected)
                                     layar.nameTxt.Text = "Jaket"
                                     layar.savebtn.PerformClick()
                                     layar.Close()
                                 End Sub)
            ' Button1 on Add_po opens Data_po; the new model is offered when that dialog closes.
            pesanan.Button1.PerformClick()
            Assert.Equal({"Data berhasil disimpan"}, boxes.Texts)
            ' modelCmb holds DictionaryEntry items, and the keys come out in alphabetical order.
            Assert.Equal({"Jaket", "Kaos"}, pesanan.modelCmb.Items.Cast(Of DictionaryEntry).Select(Function(d) d.Key))
            ' Adding a model keeps the current choice.
            Assert.Equal("Kaos", pesanan.modelCmb.Text)
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Items_AddsAnItemWithAUnitMadeInUnits()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = SignIn()
            utama.BahanItemToolStripMenuItem.PerformClick()
            Dim daftar = utama.MdiChildren.OfType(Of Items)().Single()
            OnDialog(Of add_items)(Sub(layar)
                                       layar.bahanTxt.Text = "Kain"
                                       ' With no unit chosen, the save gives the incomplete-data
                                       ' box.
                                       layar.savebtn.PerformClick()
                                       ' This OnDialog is set up inside add_items because Button1
                                       ' opens units from within add_items' own modal loop.
                                       OnDialog(Of units)(Sub(satuan)
                                                              satuan.nameTxt.Text = "Meter"
                                                              satuan.savebtn.PerformClick()
                                                              satuan.Close()
                                                          End Sub)
                                       layar.Button1.PerformClick()
                                       ' The unit just saved is selected in satuanCmb.
                                       Assert.Equal("Meter", layar.satuanCmb.Text)
                                       layar.savebtn.PerformClick()
                                   End Sub)
            ' On Items, TambahPenggunaToolStripMenuItem opens add_items.
            daftar.TambahPenggunaToolStripMenuItem.PerformClick()
            Assert.Equal({"Data belum lengkap", "Data berhasil disimpan", "Data berhasil disimpan"}, boxes.Texts)
            Assert.Equal("Kain Meter", daftar.lv.Items(0).SubItems(2).Text & " " & daftar.lv.Items(0).SubItems(3).Text)
            utama.Close()
        End Using
    End Sub
End Class
