''' <summary>
''' Lets the user add a new row to the cashs table or rename an existing one, depending on the save
''' button's caption. Both paths first pass the cekReg check, then require a non-empty name. They
''' open the shared conn through Connect and run a parameterized command on the shared cmd. On
''' success they notify, enable Timer1 on the active Cashs MDI child and close; any exception is
''' reported through notif.
''' </summary>
Public Class add_cash

    Private Sub Simpan()
        Try
            If cekReg("cashs") = False Then
                notif("notreg", "")
                Exit Sub
            End If

            ' Only an exactly empty string is rejected; a name of spaces passes.
            If nameTxt.Text = "" Then
                notif("warning", "Data belum lengkap")
                Exit Sub
            End If

            Call Connect()

            Dim addQuery As String = "INSERT INTO cashs(name)values(@name)"
            cmd = New SQLite.SQLiteCommand(addQuery, conn)
            cmd.Parameters.AddWithValue("@name", nameTxt.Text)
            cmd.ExecuteNonQuery()
            conn.Close()

            notif("save", "")
            ' The cast throws if another form type is active, after the row is already written.
            CType(Main.ActiveMdiChild, Cashs).Timer1.Enabled = True
            Me.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub Up_date()
        Try
            If cekReg("cashs") = False Then
                notif("notreg", "")
                Exit Sub
            End If

            If nameTxt.Text = "" Then
                notif("warning", "Data belum lengkap")
            Else
                Call Connect()

                Dim CID As String = idTxt.Text
                Dim upquery As String = "UPDATE cashs SET name =@name WHERE id =@id"
                cmd = New SQLite.SQLiteCommand(upquery, conn)
                cmd.Parameters.AddWithValue("@name", nameTxt.Text)
                cmd.Parameters.AddWithValue("@id", CID)
                ' The affected-row count is ignored, so an id matching no row still reports a
                ' successful update.
                cmd.ExecuteNonQuery()
                conn.Close()
                notif("update", "")
                CType(Main.ActiveMdiChild, Cashs).Timer1.Enabled = True
                Me.Close()
            End If

        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        ' Any caption other than "Simpan" means edit mode, using the id held in idTxt.
        If savebtn.Text = "Simpan" Then
            Simpan()
        Else
            Up_date()
        End If
    End Sub
End Class
