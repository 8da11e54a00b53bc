Imports System.Data.SQLite

''' <summary>
''' Maintains a one-column list: the units table here; costs_list and Data_po use the same screen
''' on their tables. On closing, the form that opened it reloads its choices.
''' </summary>
Public Class units
    Protected tabel As String = "units"
    Protected kolomNama As String = "name"
    ' The name saved last, which the opening form's combo then selects.
    Protected terakhir As String = ""

    Protected Sub Muat_Awal(sender As Object, e As EventArgs) Handles MyBase.Load
        Kolom(lv, "Id", "Nama")
        Tampil()
    End Sub

    Public Sub Tampil()
        Try
            Connect()
            cmd = New SQLiteCommand("SELECT * FROM " & tabel & " ORDER BY " & kolomNama & " ASC", conn)
            IsiList(lv, cmd, "id", kolomNama)
            conn.Close()
            Pilih()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The id of the row to select after a reload; Data_po gives the one its caller passed in.
    ''' </summary>
    Protected Overridable Function IdTerpilih() As String
        Return ""
    End Function

    Private Sub Pilih()
        For Each baris As ListViewItem In lv.Items
            If baris.SubItems(1).Text = IdTerpilih() Then baris.Selected = True
        Next
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        Try
            If cekReg(tabel) = False Then
                notif("notreg")
            ElseIf nameTxt.Text = "" Then
                notif("warning", "Data belum lengkap")
            Else
                Connect()
                If savebtn.Text = "Simpan" Then
                    cmd = New SQLiteCommand("INSERT INTO " & tabel & "(" & kolomNama & ")values(@name)", conn)
                Else
                    cmd = New SQLiteCommand("UPDATE " & tabel & " SET " & kolomNama & " = @name WHERE id = @id", conn)
                    cmd.Parameters.AddWithValue("@id", idTxt.Text)
                End If
                cmd.Parameters.AddWithValue("@name", nameTxt.Text)
                cmd.ExecuteNonQuery()
                conn.Close()
                notif(If(savebtn.Text = "Simpan", "save", "update"))
                terakhir = nameTxt.Text
                nameTxt.Text = ""
                savebtn.Text = "Simpan"
                Tampil()
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        UbahToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
        HapusToolStripMenuItem.Visible = lv.SelectedItems.Count > 0
    End Sub

    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        idTxt.Text = lv.SelectedItems(0).SubItems(1).Text
        nameTxt.Text = lv.SelectedItems(0).SubItems(2).Text
        savebtn.Text = "Update"
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        Try
            If HapusData("Hapus " & lv.SelectedItems(0).SubItems(2).Text & "?", lv.SelectedItems(0).SubItems(1).Text, "DELETE FROM " & tabel & " WHERE id = @id") Then Tampil()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' add_items' unit combo then shows the units as they are now, with the one saved last
    ''' selected. The open forms are searched, because a dialog shown from another dialog or an
    ''' MDI child does not always have that form as its Owner.
    ''' </summary>
    Protected Overridable Sub Segarkan_Pemilik()
        For Each pemilik In Application.OpenForms.OfType(Of add_items)().ToList()
            pemilik.dtcmb_units(If(terakhir <> "", terakhir, pemilik.satuanCmb.Text))
        Next
    End Sub

    Private Sub units_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        nameTxt.Text = ""
        savebtn.Text = "Simpan"
        Segarkan_Pemilik()
        terakhir = ""
    End Sub
End Class
