Imports System.Data.SQLite
Public Class Items
    ''' <summary>
    ''' Fits the form to the sizes returned by lebar() and tinggi(), then stretches the list to the
    ''' form with a 12-pixel right margin and leaves room below it for Label31 plus 30 pixels.
    ''' </summary>
    Private Sub responsive()
        Me.Width = lebar() + 15
        Me.Height = tinggi() + 15
        lv.Width = lebar() - (lv.Left + 12)
        lv.Height = tinggi() - (lv.Top + Label31.Height + 30)
        Label31.Width = lv.Width
    End Sub
    ''' <summary>
    ''' Columns are added only while the list has none, so calling this again never duplicates
    ''' headers; their order fixes the SubItems indices read later: 1 is the id, 2 the name, 3 the
    ''' unit.
    ''' </summary>
    Public Sub header_lv()
        If lv.Columns.Count <= 0 Then
            lv.Columns.Add("No", 40, HorizontalAlignment.Center)
            lv.Columns.Add("Id", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Nama", 150, HorizontalAlignment.Center)
            lv.Columns.Add("Satuan", 150, HorizontalAlignment.Center)
        End If
    End Sub

    Public Sub Tampil()
        Try
            lv.Items.Clear()
            Call Connect()
            ' The inner join leaves out items whose unit_id matches no unit row, and because both
            ' tables have id and name columns, the filled DataTable names the unit's name column
            ' name1.
            cmd = New SQLiteCommand("SELECT * FROM items INNER JOIN units ON items.unit_id = units.id order by items.name ASC", conn)
            da = New SQLiteDataAdapter(cmd)
            Dim dts As DataTable = New DataTable
            da.Fill(dts)
            ' Running row number shown in the first column, starting at 1 whatever the item ids
            ' are.
            Dim no = 1
            For a As Integer = 0 To dts.Rows.Count - 1
                With lv
                    .Items.Add(no)
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(dts.Rows(a)("id")) = True, "", dts.Rows(a)("id")))
                        .Add(IIf(IsDBNull(dts.Rows(a)("name")) = True, "", dts.Rows(a)("name")))
                        ' The null check is on unit_id, but the text shown is the unit's name
                        ' taken from name1.
                        .Add(IIf(IsDBNull(dts.Rows(a)("unit_id")) = True, "", dts.Rows(a)("name1")))
                    End With
                End With
                no = no + 1
            Next
            conn.Close()
            WarnaListview(lv)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Stripes rows by index: index 0, 2, 4 get WhiteSmoke and 1, 3, 5 get White, so the first row
    ''' is always the shaded one.
    ''' </summary>
    Private Sub WarnaListview(lv As ListView)
        Try
            For Each item As ListViewItem In lv.Items
                If item.Index Mod 2 = 0 Then
                    item.BackColor = Color.WhiteSmoke
                Else
                    item.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub Items_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        responsive()
        ' Headers must exist before Tampil adds rows, because each row's subitems fill these
        ' columns by position.
        header_lv()
        Tampil()
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' Edit and delete stay hidden without a selection, since both handlers read
        ' SelectedItems(0).
        If lv.SelectedItems.Count > 0 Then
            UbahToolStripMenuItem.Visible = True
            HapusToolStripMenuItem.Visible = True
        Else
            UbahToolStripMenuItem.Visible = False
            HapusToolStripMenuItem.Visible = False
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        On Error GoTo keluar
        ' Each tick advances the main form's progress bar by one: at 50 the list reloads, at 100
        ' the bar resets to 0, hides, and the timer stops until enabled again.
        With Main.TSProgressBar
            .Visible = True
            .Value = .Value + 1
            If .Value = 50 Then
                Tampil()
            ElseIf .Value = 100 Then
                .Value = 0
                Timer1.Enabled = False
                .Visible = False
            End If
        End With
        Exit Sub
keluar:
        notif("error", Err.Description)
    End Sub

    Private Sub TambahPenggunaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahPenggunaToolStripMenuItem.Click
        With add_items
            .Text = "Tambah Bahan"
            .savebtn.Text = "Simpan"
            .ShowDialog(Me)
        End With
    End Sub

    ''' <summary>
    ''' Loads the selected row into add_items: name from subitem 2, unit name passed to dtcmb_units,
    ''' id from subitem 1, with the button text set to Update for edit mode.
    ''' </summary>
    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        Try
            With add_items
                .bahanTxt.Text = lv.SelectedItems(0).SubItems(2).Text
                .dtcmb_units(lv.SelectedItems(0).SubItems(3).Text)
                .idTxt.Text = lv.SelectedItems(0).SubItems(1).Text
                .savebtn.Text = "Update"
                .Text = "Ubah Bahan"
                .ShowDialog(Me)
            End With
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        On Error GoTo keluar
        Connect()
        Dim id = lv.SelectedItems(0).SubItems(1).Text
        Dim nama = lv.SelectedItems(0).SubItems(2).Text
        ' The prompt shows the item's name, but the delete matches on its id through a parameter.
        If MessageBox.Show("Hapus " & nama & " dari daftar Bahan / Item?", "Konfirmasi", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim query = "delete from items where id = @id"
            cmd = New SQLiteCommand(query, conn)
            cmd.Parameters.AddWithValue("@id", id)
            cmd.ExecuteNonQuery()
            notif("delete")
            ' Reloading is left to Timer1, so the list refreshes when its progress bar reaches 50.
            Timer1.Enabled = True
        End If
        ' Exit Sub keeps the normal path from running into the error handler below.
        Exit Sub
keluar:
        notif("error", Err.Description)
    End Sub
End Class
