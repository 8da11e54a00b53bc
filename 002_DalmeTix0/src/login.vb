Imports System.Data.SQLite

''' <summary>
''' Sign-in, shown by Main_Load and Sign Out. A match in users enables Main's menu and opens Home.
''' </summary>
Public Class login
    Private Sub loginbtn_Click(sender As Object, e As EventArgs) Handles loginbtn.Click
        Try
            ' An empty field stops the sign-in before the database is opened.
            If usernameTxt.Text = "" Or passwordTxt.Text = "" Then
                notif("warning", "Username dan password wajib diisi")
                Exit Sub
            End If
            Connect()
            cmd = New SQLiteCommand("SELECT * FROM users WHERE username = @username AND password = @password", conn)
            cmd.Parameters.AddWithValue("@username", usernameTxt.Text)
            cmd.Parameters.AddWithValue("@password", passwordTxt.Text)
            dr = cmd.ExecuteReader()
            ' When no user matches, the reader and the connection are closed before the early
            ' exit, which skips the closes further down.
            If Not dr.Read() Then
                dr.Close()
                conn.Close()
                notif("warning", "Username atau password salah")
                Exit Sub
            End If
            ' The name and username are read while the reader is still open.
            Main.TS_name.Text = dr("name")
            ' Main.usernameTxt keeps the username, which ganti_pass uses to find the signed-in
            ' user's row.
            Main.usernameTxt.Text = dr("username")
            dr.Close()
            conn.Close()
            ' The menu is enabled only after a match.
            Main.TopMenu.Enabled = True
            Main.TS_name.Visible = True
            Main.navTxt.Visible = True
            Main.navTxt.Text = "Beranda"
            Dim beranda As New Home
            ' Home opens as an MDI child of Main, shown after the login form has closed.
            beranda.MdiParent = Main
            Me.Close()
            beranda.Show()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub passwordTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles passwordTxt.KeyPress
        If e.KeyChar = ControlChars.Cr Then loginbtn.PerformClick()
    End Sub
End Class
