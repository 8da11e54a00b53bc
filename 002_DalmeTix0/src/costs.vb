' A form that lists cost records joined to their cash account for a chosen date range, and offers
' add, edit and delete from a context menu. Load sizes the controls, builds the columns once and
' fills the list. Date changes and deletes do not reload at once: they enable Timer1, whose ticks
' drive Main's progress bar and reload the list halfway through. Editing copies the selected row's
' subitems into the add_cost dialog by position, so the column order in ShowAll and header_lv is
' what the edit handler depends on.
Imports System.Data.SQLite

Public Class costs

    ''' <summary>
    ''' Sizes the form from lebar() and tinggi() plus 15. The panel stretches to 12 short of the
    ''' right edge, and the list fills the panel's width and leaves 60 below it.
    ''' </summary>
    Private Sub responsive()
        Me.Width = lebar() + 15
        Me.Height = tinggi() + 15

        panel.Width = lebar() - (panel.Left + 12)

        Label31.Width = panel.Width
        lv.Width = panel.Width

        lv.Height = tinggi() - (lv.Top + 60)
    End Sub

    Public Sub header_lv()
        ' Guard so that a second call does not add a duplicate set of columns.
        If lv.Columns.Count > 0 Then
            Exit Sub
        End If

        With lv
            .Columns.Add("No", 40, HorizontalAlignment.Center)
            .Columns.Add("Id", 100, HorizontalAlignment.Center)
            .Columns.Add("Tanggal", 150, HorizontalAlignment.Center)
            .Columns.Add("Keterangan", 400, HorizontalAlignment.Left)
            .Columns.Add("Total (Rp)", 100, HorizontalAlignment.Right)
            ' Width 0 hides this column but keeps the cash id, which the edit handler reads as
            ' SubItems(5).
            .Columns.Add("Kas Id", 0, HorizontalAlignment.Center)
            .Columns.Add("Kas", 150, HorizontalAlignment.Left)
        End With
    End Sub

    Public Sub ShowAll()
        Try
            lv.Items.Clear()
            ' Both bounds use yyyy-MM-dd so that the text comparison in BETWEEN lines up with the
            ' strftime output; both ends are inclusive, so a cost on the toDate day is listed.
            Dim tglawal As String = fromDate.Value.ToString("yyyy-MM-dd")
            Dim tglakhir As String = toDate.Value.ToString("yyyy-MM-dd")

            Connect()
            ' 'localtime' shifts the stored date to local time before it is compared, so the day
            ' boundaries follow the user's clock.
            cmd = New SQLiteCommand("SELECT * FROM costs INNER JOIN cashs ON costs.cash_id = cashs.id WHERE Strftime('%Y-%m-%d', costs.date, 'localtime') BETWEEN @tglawal AND @tglakhir order by costs.id DESC", conn)
            cmd.Parameters.AddWithValue("@tglawal", tglawal)
            cmd.Parameters.AddWithValue("@tglakhir", tglakhir)
            da = New SQLiteDataAdapter(cmd)
            Dim ds As DataTable = New DataTable
            da.Fill(ds)

            ' A display counter independent of the record id; since rows come in descending id
            ' order, No 1 is the highest id.
            Dim no As Integer = 1
            For i As Integer = 0 To ds.Rows.Count - 1

                With lv
                    .Items.Add(no)
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(ds.Rows(i).Item("id")), "", ds.Rows(i).Item("id"))) 'id
                        .Add(If(IsDBNull(ds.Rows(i).Item("date")), "", Convert.ToDateTime(ds.Rows(i).Item("date")).ToString("dd-MM-yyyy"))) 'tanggal
                        .Add(IIf(IsDBNull(ds.Rows(i).Item("description")), "", ds.Rows(i).Item("description"))) 'keterangan
                        ' Shows no decimals and groups digits with the current culture's
                        ' separator, e.g. 1500000 becomes 1,500,000 under a comma-grouping
                        ' culture.
                        .Add(If(IsDBNull(ds.Rows(i).Item("total")), "", FormatNumber(ds.Rows(i).Item("total"), 0, TriState.True))) 'total
                        .Add(IIf(IsDBNull(ds.Rows(i).Item("cash_id")), "", ds.Rows(i).Item("cash_id")))
                        .Add(IIf(IsDBNull(ds.Rows(i).Item("name")), "", ds.Rows(i).Item("name")))
                    End With
                End With
                no += 1

            Next

            conn.Close()
            WarnaListview(Me.lv)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub WarnaListview(ByVal lv As ListView)
        Try
            For Each lvi As ListViewItem In lv.Items
                ' Zebra striping: rows at index 0, 2, 4… get WhiteSmoke and the odd rows get
                ' White.
                If lvi.Index Mod 2 = 0 Then
                    lvi.BackColor = Color.WhiteSmoke
                Else
                    lvi.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub costs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        responsive()
        header_lv()
        ShowAll()
    End Sub

    Private Sub fromDate_ValueChanged(sender As Object, e As EventArgs) Handles fromDate.ValueChanged
        ' Pulls fromDate back to toDate; setting Value fires this handler again, but the condition
        ' is then false.
        If fromDate.Value > toDate.Value Then
            notif("warning", "Tanggal Awal lebih tinggi dari Tanggal Akhir, pilih rentang waktu minimal 1 hari !")
            fromDate.Value = toDate.Value
        End If
        ' Reload is deferred to the timer, which calls ShowAll on its 50th tick.
        Timer1.Enabled = True
    End Sub

    Private Sub toDate_ValueChanged(sender As Object, e As EventArgs) Handles toDate.ValueChanged
        If toDate.Value < fromDate.Value Then
            notif("warning", "Tanggal Akhir lebih rendah dari Tanggal Awal, pilih rentang waktu minimal 1 hari !")
            ' Pushes toDate to one day after fromDate, which fires this handler again with the
            ' condition now false.
            toDate.Value = fromDate.Value.AddDays(1)
        End If
        Timer1.Enabled = True
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' The edit and delete entries read SelectedItems(0), so they are shown only when a row is
        ' selected.
        If lv.SelectedItems.Count > 0 Then
            UbahToolStripMenuItem.Visible = True
            HapusToolStripMenuItem.Visible = True
        Else
            UbahToolStripMenuItem.Visible = False
            HapusToolStripMenuItem.Visible = False
        End If
    End Sub

    Private Sub TambahPenggunaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahPenggunaToolStripMenuItem.Click
        ' The same add_cost instance serves both modes; its title and button text mark this as an
        ' add.
        add_cost.Text = "Tambah Biaya"
        add_cost.savebtn.Text = "Simpan"
        add_cost.ShowDialog(Me)
    End Sub

    Private Sub UbahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UbahToolStripMenuItem.Click
        add_cost.Text = "Ubah Biaya"
        add_cost.savebtn.Text = "Update"

        add_cost.idTxt.Text = lv.SelectedItems(0).SubItems(1).Text
        ' This parses the text written in ShowAll, so the "dd-MM-yyyy" format there and this
        ' conversion must stay in step, whatever the culture's date order.
        add_cost.tanggal.Value = Date.ParseExact(lv.SelectedItems(0).SubItems(2).Text, "dd-MM-yyyy", Globalization.CultureInfo.InvariantCulture)
        add_cost.descTxt.Text = lv.SelectedItems(0).SubItems(3).Text
        add_cost.totalTxt.Text = lv.SelectedItems(0).SubItems(4).Text
        ' Passes the hidden cash id from column 5, not the displayed cash name in column 6.
        add_cost.dtcmb_cashs(lv.SelectedItems(0).SubItems(5).Text)

        add_cost.ShowDialog(Me)
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        Try
            Connect()
            ' The id is read before confirmation; answering No deletes nothing and only closes the
            ' connection.
            Dim id As String = lv.SelectedItems(0).SubItems(1).Text
            If MessageBox.Show("Hapus dari daftar Biaya Lain-Lain?", "Konfirmasi", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Dim str As String = "delete from costs where id = @id"
                cmd = New SQLiteCommand(str, conn)
                cmd.Parameters.AddWithValue("@id", id)
                cmd.ExecuteNonQuery()
                notif("delete", "")
                ' The list refreshes through the timer rather than by calling ShowAll directly.
                Timer1.Enabled = True
            End If
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick adds 1 to Main's progress bar: at 50 the list is reloaded, and at 100 the bar
    ''' resets to 0 and hides and the timer stops, so one trigger gives one reload.
    ''' </summary>
    Public Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Main.TSProgressBar.Visible = True
            Main.TSProgressBar.Value += 1
            If Main.TSProgressBar.Value = 50 Then
                ShowAll()
            ElseIf Main.TSProgressBar.Value = 100 Then
                Main.TSProgressBar.Value = 0
                Timer1.Enabled = False
                Main.TSProgressBar.Visible = False
            End If
        Catch ex As Exception
            notif("error", Err.Description)
        End Try
    End Sub


End Class
