Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Imports Microsoft.Win32
Public Class getlisensi
    Public ConnMySql As New MySqlConnection, CmdMySql As MySqlCommand, DdMySql As New DataSet, DaMySql As MySqlDataAdapter, DrMySql As MySqlDataReader
    Public MyConn As String
    Public ConnODBC As OdbcConnection, CmdODBC As OdbcCommand, DsODBC As DataSet, DaODBC As OdbcDataAdapter, DrODBC As OdbcDataReader
    Dim totalConn As Integer = 0
    Sub ConnectDBMySql()
        Try
            totalConn += 1
            Dim myServer As String = DecryptText(Main.ServerMysql)
            Dim myUid As String = DecryptText(Main.UsernameMysql)
            Dim myPwd As String = DecryptText("ENCRYPTED_PASSWORD_PLACEHOLDER")
            Dim myDatabase As String = DecryptText(Main.DatabaseMysql)

            MyConn = "server=" & myServer & ";user=" & myUid & ";password=" & myPwd & ";database=" & myDatabase & ";port=3306;SslMode=Required"
            If ConnMySql.State = ConnectionState.Closed Then
                ConnMySql.ConnectionString = MyConn
                ConnMySql.Open()
            End If
            btnConnect.Text = "Connect"
            btnConnect.BackColor = Color.LawnGreen
        Catch ex As Exception
            If totalConn = 1 And Err.Number = 5 Then
                ConnectDBMySql()
            Else
                btnConnect.Text = "Reconnecting"
                btnConnect.BackColor = Color.Red
                MsgBox("Periksa koneksi jaringan anda, pastikan telah terhubung ke internet!", MsgBoxStyle.Exclamation, "Connection Failed")
            End If
        End Try

    End Sub

    Sub ConnectDBOdbc()
        Try
            If driverCmb.Items.Count < 1 Then
                MsgBox("Driver tidak ditemukan", MsgBoxStyle.Exclamation, "Info")
            ElseIf IsNothing(driverCmb.SelectedItem.ToString) Then
                MsgBox("Pilih Driver!", MsgBoxStyle.Exclamation, "Info")
            Else
                Dim driver As String = driverCmb.SelectedItem.ToString

                Dim myServer As String = DecryptText(Main.ServerMysql)
                Dim myUid As String = DecryptText(Main.UsernameMysql)
                Dim myPwd As String = DecryptText("ENCRYPTED_PASSWORD_PLACEHOLDER")
                Dim myDatabase As String = DecryptText(Main.DatabaseMysql)
                Dim myPort As String = "3306"
                ConnODBC = New OdbcConnection("Driver={" & driver & "};server=" & myServer & ";uid=" & myUid & ";password=" & myPwd & ";database=" & myDatabase & ";port=3306")
                If ConnODBC.State = ConnectionState.Closed Then ConnODBC.Open()
                btnConnect.Text = "Connect"
                btnConnect.BackColor = Color.LawnGreen
            End If
        Catch ex As Exception
            btnConnect.Text = "Reconnecting"
            btnConnect.BackColor = Color.Red
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub DsnLookup()
        On Error Resume Next
        Dim Key As String
        Dim temp As String
        Dim arr As New List(Of String)

        Dim subKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software")

        If Not subKey Is Nothing Then

            subKey = subKey.OpenSubKey("ODBC")

            If Not subKey Is Nothing Then

                subKey = subKey.OpenSubKey("ODBCINST.INI")
                If Not subKey Is Nothing Then

                    For Each Key In subKey.GetSubKeyNames
                        temp = Key
                        arr.Add(temp)
                    Next
                End If
            End If
        End If

        driverCmb.Items.Clear()
        For Each Item As String In arr
            If InStr(Item, "MySQL ODBC") <> 0 Then
                driverCmb.Items.Add(New DictionaryEntry(Item, Item))
            End If
        Next
        If driverCmb.Items.Count > 0 Then
            driverCmb.SelectedIndex = 0
        End If

    End Sub
    Private Sub getlisensi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Call Bersih()
    End Sub

    Private Sub Bersih()
        lblCaptcha.Text = Format(Now, "Hmmss") - 0 + Format(Now, "ddmmyy")
        txtNama.Text = ""
        txtEmail.Text = ""
        txtHp.Text = ""
        txtCaptcha.Text = ""
        ConnMySql.Dispose()
        ConnMySql.Close()

        btnConnect.Text = "Reconnecting"
        btnConnect.BackColor = Color.Red
        btnKirim.Enabled = False
        CheckBox1.Checked = False
        txtKodelisensi.Text = ""
        Button2.Visible = False
        Label10.Visible = False
        Label11.Visible = False
        Label12.Visible = False

        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
    End Sub

    Private Sub btnConnect_Click(sender As Object, e As EventArgs) Handles btnConnect.Click
        If btnConnect.BackColor = Color.Red Then
            ConnectDBMySql()
        Else
            MsgBox("Aplikasi sudah terhubung", MsgBoxStyle.Information, "Info")
        End If
    End Sub


    Private Sub btnKirim_Click(sender As Object, e As EventArgs) Handles btnKirim.Click
        Try
            If btnConnect.BackColor = Color.Red Then
                MsgBox("Hubungkan aplikasi ke jaringan terlebih dahulu." & vbCr & vbCr & "klik tombol [Reconnecting]", MsgBoxStyle.Information, "Info")
                Exit Sub
            End If
            If txtNama.Text = "" Or txtEmail.Text = "" Or txtHp.Text = "" Or txtCaptcha.Text = "" Then
                MsgBox("Lengkapi Nama, EMail, No Hp dan Captcha", MsgBoxStyle.Information, "Info")
                Exit Sub
            ElseIf Not InStr(txtEmail.Text, "@") <> 0 Then
                MsgBox("Email tidak valid", MsgBoxStyle.Information, "Info")
                Exit Sub
            ElseIf txtCaptcha.Text <> lblCaptcha.Text Then
                MsgBox("Captcha Salah", MsgBoxStyle.Information, "Info")
                lblCaptcha.Text = Format(Now, "Hmmss") - 0 + Format(Now, "ddmmyy")
                Exit Sub
            Else
                ConnectDBMySql()

                Main.Cursor = Cursors.WaitCursor
                'system data
                Dim sn As String = txtSn.Text
                Dim software As String = txtSoftware.Text
                Dim nama As String = txtNama.Text
                Dim email As String = txtEmail.Text
                Dim nohp As String = txtHp.Text
                Dim processorName As String = registrasi.txtProcessorName.Text
                Dim processorId As String = registrasi.txtProcessorID.Text
                Dim processorDesk As String = registrasi.txtProcessorDescription.Text
                Dim processorManu As String = registrasi.txtProcessorManufacturer.Text
                Dim processorL2C As String = registrasi.txtProcessorL2ChaceSize.Text
                Dim processorCs As String = registrasi.txtProcessorClockSpeed.Text
                Dim processorDw As String = registrasi.txtProcessorDataWidth.Text
                Dim processorEc As String = registrasi.txtProcessorExtClock.Text
                Dim processorFamily As String = registrasi.txtProcessorFamily.Text

                Dim boardDesk As String = registrasi.txtBoardDescription.Text
                Dim boardMenu As String = registrasi.txtBoardManufacturer.Text
                Dim boardName As String = registrasi.txtBoardName.Text
                Dim boardSn As String = registrasi.txtBoardSerialNumber.Text
                Dim boardVersion As String = registrasi.txtBoardVersion.Text

                Dim lisensi As String = EncryptText(registrasi.txtRegistrasi.Text)
                Dim waktu As String = Format(Now, "dd/MM/yyyy") & " - " & Format(Now, "H:mm:ss")
                Dim query As String = "INSERT INTO data_system(id_sn,software,nama,email,no_hp,p_name,p_id,p_desk,p_manu,p_l2c,p_cs,p_dw,p_ec,p_family,b_desk,b_manu,b_name,b_sn,b_version,lisensi,waktu)values(@id_sn,@software,@nama,@email,@no_hp,@p_name,@p_id,@p_desk,@p_manu,@p_l2c,@p_cs,@p_dw,@p_ec,@p_family,@b_desk,@b_manu,@b_name,@b_sn,@b_version,@lisensi,@waktu)"
                Dim cmd As New MySqlCommand(query, ConnMySql)
                cmd.Parameters.AddWithValue("@id_sn", sn)
                cmd.Parameters.AddWithValue("@software", software)
                cmd.Parameters.AddWithValue("@nama", nama)
                cmd.Parameters.AddWithValue("@email", email)
                cmd.Parameters.AddWithValue("@no_hp", nohp)
                cmd.Parameters.AddWithValue("@p_name", processorName)
                cmd.Parameters.AddWithValue("@p_id", processorId)
                cmd.Parameters.AddWithValue("@p_desk", processorDesk)
                cmd.Parameters.AddWithValue("@p_manu", processorManu)
                cmd.Parameters.AddWithValue("@p_l2c", processorL2C)
                cmd.Parameters.AddWithValue("@p_cs", processorCs)
                cmd.Parameters.AddWithValue("@p_dw", processorDw)
                cmd.Parameters.AddWithValue("@p_ec", processorEc)
                cmd.Parameters.AddWithValue("@p_family", processorFamily)
                cmd.Parameters.AddWithValue("@b_desk", boardDesk)
                cmd.Parameters.AddWithValue("@b_manu", boardMenu)
                cmd.Parameters.AddWithValue("@b_name", boardName)
                cmd.Parameters.AddWithValue("@b_sn", boardSn)
                cmd.Parameters.AddWithValue("@b_version", boardVersion)
                cmd.Parameters.AddWithValue("@lisensi", lisensi)
                cmd.Parameters.AddWithValue("@waktu", waktu)
                cmd.ExecuteNonQuery()
                MsgBox("Pengiriman data berhasil," & vbCr & vbCr & "Jika anda sudah membeli lisensi silahkan cek ketersediaan lisensi 1x24 jam !!!", MsgBoxStyle.Information, "Berhasil")
                Main.Cursor = Cursors.Default
                lblCaptcha.Text = Format(Now, "Hmmss") - 0 + Format(Now, "ddmmyy")
                txtNama.Text = ""
                txtEmail.Text = ""
                txtHp.Text = ""
                txtCaptcha.Text = ""
            End If


        Catch ex As Exception
            Console.WriteLine("Error : " & ex.Message)
            If InStr(Err.Description, "Duplicate entry") <> 0 Then
                Main.Cursor = Cursors.Default
                MsgBox(txtSn.Text & " Sudah tedaftar." & vbCr & vbCr & "Jika anda sudah membeli lisensi silahkan [cek ketersediaan kode lisensi]", MsgBoxStyle.Exclamation, "Gagal")
            Else
                Main.Cursor = Cursors.Default
                MsgBox("Gagal mengirim data", MsgBoxStyle.Exclamation, "Gagal")
            End If
        Finally
            ConnMySql.Dispose()
        End Try

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            btnKirim.Enabled = True
        Else
            btnKirim.Enabled = False
        End If
    End Sub

    Private Sub btnRecaptcha_Click(sender As Object, e As EventArgs) Handles btnRecaptcha.Click
        lblCaptcha.Text = Format(Now, "Hmmss") - 0 + Format(Now, "ddmmyy")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If txtKodelisensi.Text <> "Kode lisensi belum tersedia" Or txtKodelisensi.Text <> "Data tidak ditemukan" Then
            registrasi.TextBox1.Text = TextBox1.Text
            registrasi.TextBox2.Text = TextBox2.Text
            registrasi.TextBox3.Text = TextBox3.Text
            registrasi.TextBox5.Text = TextBox16.Text
            registrasi.TextBox6.Text = TextBox5.Text
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try

            Button2.Visible = False
            Label10.Visible = False
            Label11.Visible = False
            Label12.Visible = False
            If btnConnect.BackColor = Color.Red Then
                MsgBox("Hubungkan aplikasi ke jaringan terlebih dahulu." & vbCr & vbCr & "klik tombol [Reconnecting]", MsgBoxStyle.Information, "Info")
            Else
                ConnectDBMySql()
                Dim sn As String = txtSn.Text
                Dim cmd As New MySqlCommand("SELECT * From data_system  WHERE id_sn = @id_sn", ConnMySql)
                cmd.Parameters.AddWithValue("@id_sn", sn)
                DrMySql = cmd.ExecuteReader
                DrMySql.Read()
                If DrMySql.HasRows Then
                    Dim status As String = DrMySql.Item("status")

                    If status = "N" Then
                        txtKodelisensi.Text = ""
                        txtKodelisensi.Text = "Kode lisensi belum tersedia"
                        Label11.Visible = True
                        MsgBox("Kode lisensi belum tersedia." & vbCr & vbCr & "Pastikan anda sudah membeli lisensi !", MsgBoxStyle.Information, "Info")
                    ElseIf status = "Y" Then
                        txtKodelisensi.Text = ""
                        txtKodelisensi.Text = DecryptText(DrMySql.Item("lisensi"))
                        Button2.Visible = True
                        Label10.Visible = True
                        TextBox1.Text = Mid(txtKodelisensi.Text, 1, 5)
                        TextBox2.Text = Mid(txtKodelisensi.Text, 6, 5)
                        TextBox3.Text = Mid(txtKodelisensi.Text, 11, 5)
                        TextBox16.Text = Mid(txtKodelisensi.Text, 16, 5)
                        TextBox5.Text = Mid(txtKodelisensi.Text, 21, 5)
                    End If
                Else
                    txtKodelisensi.Text = ""
                    txtKodelisensi.Text = "Data tidak ditemukan"
                    Label12.Visible = True
                    MsgBox("Data tidak ditemukan." & vbCr & vbCr & "Kirim data jika anda sudah membeli lisensi !", MsgBoxStyle.Information, "Info")
                End If
                DrMySql.Close()
            End If
        Catch ex As Exception
            MsgBox("Gagal mendapatkan data", MsgBoxStyle.Exclamation, "Gagal")
        Finally
            If DrMySql IsNot Nothing Then DrMySql.Dispose()
            ConnMySql.Dispose()
        End Try

    End Sub

    Private Sub getlisensi_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Bersih()
        Call DsnLookup()
    End Sub

End Class
