' Lists stock purchase records, each joined with its supplier and cash account, in a ListView and
' routes add, edit, delete and item-list actions to other forms. On load the form sizes itself,
' builds the columns, then fills rows through Tampil, which uses the shared connection conn,
' command cmd and adapter da. Handlers that edit or inspect a row read the record id from the
' second column. After a delete, Timer1 steps Main's progress bar and reloads the list halfway
' through.
Imports System.Data.SQLite
Public Class Stores

    Private Sub responsive()
        ' The form takes the size from lebar() and tinggi() plus a 15 pixel margin, and the list
        ' stretches to the right edge less 12 pixels.
        Me.Width = lebar() + 15
        Me.Height = tinggi() + 15
        lv.Width = lebar() - (lv.Left + 12)

        ' The list height leaves room for Label31 below it plus 30 pixels.
        lv.Height = tinggi() - (lv.Top + Label31.Height + 30)
        Label31.Width = lv.Width
    End Sub
    Sub header_lv()
        ' Columns are added only when none exist, so calling this again never duplicates them.
        If lv.Columns.Count > 0 Then
        Else
            lv.Columns.Add("No", 40, HorizontalAlignment.Center)
            ' Column index 1 holds the store id that the edit, delete and item-list handlers read
            ' through SubItems(1).
            lv.Columns.Add("Id", 150, HorizontalAlignment.Center)
            lv.Columns.Add("Tanggal", 150, HorizontalAlignment.Center)
            lv.Columns.Add("No Nota", 150, HorizontalAlignment.Center)
            lv.Columns.Add("Supplier", 200, HorizontalAlignment.Left)

            lv.Columns.Add("Total Harga", 120, HorizontalAlignment.Right)
            lv.Columns.Add("Diskon", 120, HorizontalAlignment.Right)
            lv.Columns.Add("Grand Total", 120, HorizontalAlignment.Right)
            lv.Columns.Add("Kas", 100, HorizontalAlignment.Left)
        End If
    End Sub

    Public Sub Tampil()
        On Error GoTo e
        lv.Items.Clear()
        Call Connect()
        ' Both suppliers and cashs have a name column, so the filled DataTable names the second
        ' one name1. As a result, "name" is the supplier name and "name1" is the cash account
        ' name.
        cmd = New SQLiteCommand("SELECT * FROM stores INNER JOIN suppliers ON stores.supplier_id = suppliers.id INNER JOIN cashs ON stores.cash_id = cashs.id order by stores.date DESC", conn)
        da = New SQLiteDataAdapter(cmd)
        Dim dt As New DataTable

        da.Fill(dt)
        ' The row number starts at 1 and is independent of the database id.
        Dim cc = 1
        For i = 0 To dt.Rows.Count - 1
            With lv
                .Items.Add(cc)
                With .Items(.Items.Count - 1).SubItems
                    .Add(IIf(IsDBNull(dt.Rows(i)("id")), "", dt.Rows(i)("id")))
                    .Add(If(IsDBNull(dt.Rows(i)("date")), "", Convert.ToDateTime(dt.Rows(i)("date")).ToString("dd-MM-yyyy")))

                    .Add(IIf(IsDBNull(dt.Rows(i)("inv_no")), "", dt.Rows(i)("inv_no")))
                    .Add(IIf(IsDBNull(dt.Rows(i)("name")), "", dt.Rows(i)("name")))

                    ' Amounts are shown with no decimals and with digit grouping, so 1500000
                    ' appears as 1,500,000 under a culture that uses comma separators.
                    .Add(If(IsDBNull(dt.Rows(i)("price")), "", FormatNumber(dt.Rows(i)("price"), 0, , , TriState.True)))
                    .Add(If(IsDBNull(dt.Rows(i)("discount")), "", FormatNumber(dt.Rows(i)("discount"), 0, , , TriState.True)))
                    .Add(If(IsDBNull(dt.Rows(i)("total_price")), "", FormatNumber(dt.Rows(i)("total_price"), 0, , , TriState.True)))

                    .Add(IIf(IsDBNull(dt.Rows(i)("name1")), "", dt.Rows(i)("name1")))
                End With
            End With
            cc = cc + 1
        Next
        conn.Close()
        ' Row striping runs after all rows exist because it depends on each item's final index.
        warnalistview(lv)
        Exit Sub

e:
        notif("error", Err.Description)
    End Sub
    Private Sub warnalistview(lv As ListView)
        Try
            For Each lvt As ListViewItem In lv.Items
                ' The first row has index 0, so it gets WhiteSmoke and rows alternate from there.
                If lvt.Index Mod 2 = 0 Then
                    lvt.BackColor = Color.WhiteSmoke
                Else
                    lvt.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
    Private Sub Stores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call responsive()
        Call header_lv()
        Call Tampil()
    End Sub


    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' Edit, delete and item-list actions appear only while a row is selected.
        If lv.SelectedItems.Count > 0 Then
            UbahToolStripMenuItem.Visible = True
            HapusToolStripMenuItem.Visible = True
            DaftarItemToolStripMenuItem.Visible = True
        Else
            UbahToolStripMenuItem.Visible = False
            HapusToolStripMenuItem.Visible = False
            DaftarItemToolStripMenuItem.Visible = False
        End If
    End Sub

    Private Sub TambahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahToolStripMenuItem.Click
        On Error Resume Next
        ' Every open MDI child, this form included, is closed before the entry form opens.
        For Each f As Form In Main.MdiChildren
            f.Close()
        Next
        Dim form As New add_stores
        form.MdiParent = Main
        form.Show()
        ' After Show, ActiveMdiChild is the new add_stores form, and the button text "Simpan"
        ' marks it as adding rather than updating.
        CType(Main.ActiveMdiChild, add_stores).savebtn.Text = "Simpan"
        Main.navTxt.Text = "Beranda > Tambah Persediaan"
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        On Error GoTo e
        Main.TSProgressBar.Visible = True
        ' Each tick adds 1. At 50 the list reloads, and at 100 the bar resets, hides and the timer
        ' stops.
        Main.TSProgressBar.Value = Main.TSProgressBar.Value + 1
        If Main.TSProgressBar.Value = 50 Then
            Call Tampil()

        ElseIf Main.TSProgressBar.Value = 100 Then
            Main.TSProgressBar.Value = 0
            Timer1.Enabled = False
            Main.TSProgressBar.Visible = False

        End If
        Exit Sub

e:
        notif("error", Err.Description)
    End Sub

    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        If lv.SelectedItems.Count > 0 Then

            ' A row with an empty id is not opened for editing.
            If lv.SelectedItems(0).SubItems(1).Text <> "" Then
                For Each f As Form In Main.MdiChildren
                    f.Close()
                Next

                Dim form As New add_stores
                form.MdiParent = Main
                form.Show()
                CType(Main.ActiveMdiChild, add_stores).savebtn.Text = "Update"
                ' The selected store id is passed so the entry form loads that record.
                CType(Main.ActiveMdiChild, add_stores).Tampil_Edit(lv.SelectedItems(0).SubItems(1).Text)
                Main.navTxt.Text = "Beranda > Ubah Persediaan"

            End If
        End If

    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        Try
            Call Connect()
            ' With no row selected, this indexing throws, and the Catch reports it as an error.
            Dim id As String = lv.SelectedItems(0).SubItems(1).Text
            Dim hps = MessageBox.Show("Hapus dari daftar Persediaan?", "Konfirmasi", MessageBoxButtons.YesNo)

            If hps = DialogResult.Yes Then
                Dim str As String
                str = "delete from stores where id = @id"
                cmd = New SQLiteCommand(str, conn)
                cmd.Parameters.AddWithValue("@id", id)
                cmd.ExecuteNonQuery()
                notif("delete", "")
                ' The list is not reloaded here. The timer calls Tampil when the progress bar
                ' reaches 50.
                Timer1.Enabled = True
            End If

        Catch ex As Exception
            notif("error", ex.Message)
        End Try

    End Sub

    Private Sub DaftarItemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DaftarItemToolStripMenuItem.Click
        If lv.SelectedItems.Count > 0 Then
            ' The item list is filled for the selected store before it is shown modally over this
            ' form.
            Store_items.Tampil(lv.SelectedItems(0).SubItems(1).Text)
            Store_items.ShowDialog(Me)
        End If

    End Sub
End Class
