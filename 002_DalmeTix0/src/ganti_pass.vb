Imports System.Data.SQLite

''' <summary>
''' Changes the signed-in user's password (Main.usernameTxt holds the username).
''' </summary>
Public Class ganti_pass
    ''' <summary>
    ''' Changes the password only for the user named in Main.usernameTxt, and only when the old
    ''' password given is right.
    ''' </summary>
    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        Try
            ' All three boxes are required, and the two new entries must be the same.
            If oldTxt.Text = "" Or newTxt.Text = "" Or confirmTxt.Text = "" Then
                notif("warning", "Data belum lengkap")
            ElseIf newTxt.Text <> confirmTxt.Text Then
                notif("warning", "Kata sandi baru tidak sama")
            Else
                Connect()
                ' Matching on both the username and the old password turns the affected-row count
                ' into the check: 0 rows means the old password did not match.
                cmd = New SQLiteCommand("UPDATE users SET password = @new WHERE username = @username AND password = @old", conn)
                cmd.Parameters.AddWithValue("@new", newTxt.Text)
                cmd.Parameters.AddWithValue("@username", Main.usernameTxt.Text)
                cmd.Parameters.AddWithValue("@old", oldTxt.Text)
                Dim diubah As Integer = cmd.ExecuteNonQuery()
                conn.Close()
                If diubah = 0 Then
                    notif("warning", "Kata sandi lama salah")
                Else
                    notif("update")
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears all three boxes on every close, including after a successful change.
    ''' </summary>
    Private Sub ganti_pass_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        oldTxt.Text = ""
        newTxt.Text = ""
        confirmTxt.Text = ""
    End Sub
End Class
