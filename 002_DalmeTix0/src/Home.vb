' On load, the form sizes itself from the AssistantModule dimensions and sets its title to the
' business name in the settings row with id 'settings_id', using the shared conn, cmd and dr.
Imports System.Data.SQLite

Public Class Home
    Private Sub Tampil()
        Try
            Connect()
            cmd = New SQLiteCommand("SELECT * From settings WHERE id = 'settings_id'", conn)
            dr = cmd.ExecuteReader()
            dr.Read()
            ' If no row matches, the title is left unchanged.
            If dr.HasRows Then
                titleTxt.Text = dr.Item("bussiness_name")
            End If
            conn.Close()
        Catch ex As Exception
            mNotif.notif("error", ex.Message)
        End Try
    End Sub
    Private Sub home_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = AssistantModule.lebar() + 15
        Me.Height = AssistantModule.tinggi() + 15
        Tampil()
    End Sub
End Class
