Imports System.Data.SQLite

''' <summary>
''' The customers list with its entry fields: Simpan adds, Ubah loads a row for Update, Hapus
''' deletes. Suppliers is the same screen on the suppliers table.
''' </summary>
Public Class Customers
    ''' <summary>
    ''' Every query here builds on this table name, and Suppliers sets it to "suppliers" in its
    ''' constructor, so the columns used here must exist in both tables. It is joined into the SQL
    ''' text because a table name cannot be bound as a parameter.
    ''' </summary>
    Protected tabel As String = "customers"

    Private Sub Customers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Responsif(Me, lv, Label31)
        ' The header order fixes the sub-item indexes that Ubah and Hapus read: 0 is the row
        ' number, 1 the id, 2 the name, and 3 to 6 address, city, province and telephone.
        Kolom(lv, "Id", "Nama", "Alamat", "Kota", "Provinsi", "Telepon")
        Tampil()
    End Sub

    Public Sub Tampil()
        Try
            Connect()
            cmd = New SQLiteCommand("SELECT * FROM " & tabel & " ORDER BY name ASC", conn)
            IsiList(lv, cmd, "id", "name", "address", "city", "province", "telephone")
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the fields back into add mode: the id becomes "0" and the caption becomes "Simpan",
    ''' which savebtn_Click reads to choose INSERT.
    ''' </summary>
    Private Sub Bersih()
        nameTxt.Text = ""
        addressTxt.Text = ""
        cityTxt.Text = ""
        provinceTxt.Text = ""
        telephoneTxt.Text = ""
        idTxt.Text = "0"
        savebtn.Text = "Simpan"
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        Try
            ' The row count is checked before the mode, so once the table holds BatasUjiCoba rows
            ' an Update is refused as well as a new row.
            If cekReg(tabel) = False Then
                notif("notreg")
            ElseIf nameTxt.Text = "" Then
                notif("warning", "Data belum lengkap")
            Else
                Connect()
                ' The button caption is the mode: "Simpan" inserts a new row, and any other
                ' caption updates the row whose id is in idTxt.
                If savebtn.Text = "Simpan" Then
                    cmd = New SQLiteCommand("INSERT INTO " & tabel & "(name,address,city,province,telephone)values(@name,@address,@city,@province,@telephone)", conn)
                Else
                    cmd = New SQLiteCommand("UPDATE " & tabel & " SET name = @name,address = @address,city = @city,province = @province,telephone = @telephone WHERE id = @id", conn)
                    cmd.Parameters.AddWithValue("@id", idTxt.Text)
                End If
                cmd.Parameters.AddWithValue("@name", nameTxt.Text)
                cmd.Parameters.AddWithValue("@address", addressTxt.Text)
                cmd.Parameters.AddWithValue("@city", cityTxt.Text)
                cmd.Parameters.AddWithValue("@province", provinceTxt.Text)
                cmd.Parameters.AddWithValue("@telephone", telephoneTxt.Text)
                cmd.ExecuteNonQuery()
                conn.Close()
                ' The caption is read before Bersih resets it, so the notice matches the action
                ' just done.
                notif(If(savebtn.Text = "Simpan", "save", "update"))
                Bersih()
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
        ' Copies the selected row back into the fields by the column order Kolom set; the Update
        ' caption then makes the next save an UPDATE of that id.
        With lv.SelectedItems(0)
            idTxt.Text = .SubItems(1).Text
            nameTxt.Text = .SubItems(2).Text
            addressTxt.Text = .SubItems(3).Text
            cityTxt.Text = .SubItems(4).Text
            provinceTxt.Text = .SubItems(5).Text
            telephoneTxt.Text = .SubItems(6).Text
        End With
        savebtn.Text = "Update"
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        Try
            ' The prompt names the row (sub-item 2) and deletes by its id (sub-item 1); HapusData
            ' returns False when the user answers No, so the list is not reloaded then.
            If HapusData("Hapus " & lv.SelectedItems(0).SubItems(2).Text & "?", lv.SelectedItems(0).SubItems(1).Text, "DELETE FROM " & tabel & " WHERE id = @id") Then Tampil()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
End Class
