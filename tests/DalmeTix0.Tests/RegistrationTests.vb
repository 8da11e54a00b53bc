Imports System.IO

''' <summary>
''' Checks the trial allowance and the two registration screens. The first test saves cash accounts
''' through add_cash until cekReg reports the allowance used, then counts rows and boxes. The other
''' two need no ProgramFolder: they read only the controls and the recorded boxes.
''' </summary>
Public Class RegistrationTests
    <Fact>
    Public Sub CekReg_RefusesTheSaveAfterTheTrialAllowance()
        Using folder As New ProgramFolder(), boxes As New Dialogs()
            Dim utama = Global.DalmeTix._0.My.MyProject.Forms.Main
            utama.Show()
            Dim daftar As New Cashs With {.MdiParent = utama}
            daftar.Show()
            Dim layar As New add_cash()
            ' cekReg holds true for each of the first BatasUjiCoba saves.
            For i = 1 To BatasUjiCoba
                Assert.True(cekReg("cashs"))
                ' Each fresh add_cash gets the button text "Simpan" before its click.
                layar.savebtn.Text = "Simpan"
                layar.nameTxt.Text = "Kas " & i
                layar.Show()
                layar.savebtn.PerformClick()
                layar = New add_cash()
            Next
            ' Once BatasUjiCoba rows exist, cekReg turns false.
            Assert.False(cekReg("cashs"))
            layar.savebtn.Text = "Simpan"
            layar.nameTxt.Text = "Kas lebih"
            layar.Show()
            layar.savebtn.PerformClick()
            Application.DoEvents()
            Connect()
            ' COUNT(*) comes back from SQLite as a Long, hence CLng; the refused save added no
            ' row.
            Assert.Equal(CLng(BatasUjiCoba), New SQLite.SQLiteCommand("SELECT COUNT(*) FROM cashs", conn).ExecuteScalar())
            conn.Close()
            Assert.Equal(BatasUjiCoba, boxes.Texts.Where(Function(t) t = "Data berhasil disimpan").Count())
            ' The refusal is the last box, after the BatasUjiCoba "disimpan" boxes.
            Assert.Contains("Aplikasi belum terdaftar", boxes.Texts.Last())
            layar.Close()
            utama.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Registrasi_ShowsThisMachinesProcessorAndRefusesEveryCode()
        Using boxes As New Dialogs()
            Dim layar As New registrasi()
            layar.Show()
            ' Takes the first "model name" line of /proc/cpuinfo and trims the text after its
            ' colon. This ties the test to Linux.
            Dim nama = File.ReadLines("/proc/cpuinfo").First(Function(l) l.StartsWith("model name")).Split(":"c)(1).Trim()
            Assert.Equal(nama, layar.txtProcessorName.Text)
            ' The code is five groups of five uppercase hex digits joined by dashes, 29
            ' characters.
            Assert.Matches("^([0-9A-F]{5}-){4}[0-9A-F]{5}$", layar.txtRegistrasi.Text)
            layar.registerbtn.PerformClick()
            Application.DoEvents()
            Assert.Equal({"Kode lisensi tidak valid"}, boxes.Texts)
            layar.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Getlisensi_SendAndCheckEndInRefusals()
        Using boxes As New Dialogs()
            Dim layar As New getlisensi()
            layar.Show()
            layar.txtNama.Text = "Budi"
            layar.txtEmail.Text = "budi@contoh.id"
            layar.txtHp.Text = "0812"
            ' Copying the label's text into the input makes the captcha check pass, so the later
            ' refusals come from the network steps.
            layar.txtCaptcha.Text = layar.lblCaptcha.Text
            layar.CheckBox1.Checked = True
            layar.btnKirim.PerformClick()
            layar.TabControl1.SelectedIndex = 1
            layar.Button1.PerformClick()
            layar.btnConnect.PerformClick()
            Application.DoEvents()
            ' One box for each of the three clicks: send, check and connect.
            Assert.Equal(3, boxes.Texts.Count)
            Assert.All(boxes.Texts.Take(2), Sub(t) Assert.StartsWith("Hubungkan aplikasi ke jaringan terlebih dahulu.", t))
            Assert.StartsWith("Periksa koneksi jaringan anda", boxes.Texts(2))
            ' A failed connect leaves the button reading "Reconnecting", and no license code is
            ' filled in.
            Assert.Equal("Reconnecting", layar.btnConnect.Text)
            Assert.Equal("", layar.txtKodelisensi.Text)
            layar.Close()
        End Using
    End Sub
End Class
