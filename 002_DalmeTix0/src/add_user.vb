Imports System.Data.SQLite

''' <summary>
''' Adds a user from Users; Users' timer then reloads its list.
''' </summary>
Public Class add_user
    ''' <summary>
    ''' Builds the role choices from getRoleStr as entries shown by Key with the role number as
    ''' Value; index 1 makes Admin the default.
    ''' </summary>
    Private Sub add_user_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        roleCmb.Items.Clear()
        For Each role In {1, 2}
            roleCmb.Items.Add(New DictionaryEntry(getRoleStr(role), role))
        Next
        roleCmb.DisplayMember = "Key"
        roleCmb.ValueMember = "Value"
        roleCmb.SelectedIndex = 1
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        Try
            If cekReg("users") = False Then
                notif("notreg")
            ElseIf nameTxt.Text = "" Or usernameTxt.Text = "" Or passwordTxt.Text = "" Or roleCmb.Text = "" Then
                notif("warning", "Data belum lengkap")
            Else
                Connect()
                cmd = New SQLiteCommand("INSERT INTO users(name,username,password,role)values(@name,@username,@password,@role)", conn)
                cmd.Parameters.AddWithValue("@name", nameTxt.Text)
                cmd.Parameters.AddWithValue("@username", usernameTxt.Text)
                cmd.Parameters.AddWithValue("@password", passwordTxt.Text)
                ' Value is the role number 1 or 2, not its display text.
                cmd.Parameters.AddWithValue("@role", roleCmb.SelectedItem.Value)
                cmd.ExecuteNonQuery()
                conn.Close()
                notif("save")
                ' Users must be the active MDI child for this cast; turning on its Timer1 reloads
                ' the list through the progress bar.
                CType(Main.ActiveMdiChild, Users).Timer1.Enabled = True
                Me.Close()
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the text fields on every close, so the next add starts empty; the role combo is
    ''' rebuilt on Load.
    ''' </summary>
    Private Sub add_user_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        nameTxt.Text = ""
        usernameTxt.Text = ""
        passwordTxt.Text = ""
    End Sub
End Class
