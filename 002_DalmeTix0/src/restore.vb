' Lets the user pick a .bak SQLite file and copies its main database over the local
' data_storage.sqlite3 using the SQLite online backup API. Picking a file fills the path box,
' whose change handler enables the restore button. Restoring checks that the file exists, copies
' it, then clears the box, which disables the button again.
Imports System.Data.SQLite
Public Class restore
    Private Sub addbtn_Click(sender As Object, e As EventArgs) Handles addbtn.Click
        Try
            OFD.Title = "Pilih File Backup"
            OFD.Filter = "Database Files (*.bak)|*.bak"
            OFD.FilterIndex = 1
            ' Cancelling leaves any earlier path in place.
            If OFD.ShowDialog <> DialogResult.Cancel Then
                dirTxt.Text = OFD.FileName
            End If
        Catch ex As Exception
            mNotif.notif("error", ex.Message)
        End Try
    End Sub

    Private Sub restoreBtn_Click(sender As Object, e As EventArgs) Handles restoreBtn.Click
        Try
            If Not IO.File.Exists(dirTxt.Text) Then
                mNotif.notif("warning", "File backup database tidak ditemukan")
                Exit Sub
            End If
            Using sourceConnection As New SQLiteConnection("Data Source='" & dirTxt.Text & "'; Version=3;")
                ' A relative path, so the target is resolved against the process's current
                ' directory.
                Using destinationConnection As New SQLiteConnection("Data Source=data_storage.sqlite3; Version=3;")
                    sourceConnection.Open()
                    destinationConnection.Open()
                    ' A page count of -1 copies all pages in one step, overwriting the
                    ' destination's main database with the backup's.
                    sourceConnection.BackupDatabase(destinationConnection, "main", "main", -1, Nothing, 0)
                    sourceConnection.Close()
                    destinationConnection.Close()

                    MsgBox("Database telah di restore", vbInformation, "Restore Database")
                    ' Clearing fires TextChanged, which disables the restore button.
                    dirTxt.Clear()
                    Label2.Text = "Pilih File !!!!"
                End Using
            End Using

        Catch ex As Exception
            mNotif.notif("error", ex.Message)
        End Try
    End Sub

    Private Sub dirTxt_TextChanged(sender As Object, e As EventArgs) Handles dirTxt.TextChanged
        ' Any non-empty text enables restore; whether the file exists is checked only when restore
        ' is clicked.
        If dirTxt.Text <> "" Then
            Label2.Text = "Ready to restore backup file....."
            restoreBtn.Enabled = True
        ElseIf dirTxt.Text = "" Then
            restoreBtn.Enabled = False
            Label2.Text = "Pilih File !!!!"
        End If
    End Sub
End Class
