' Lists accounts receivable in a ListView, joined with their invoice, purchase order and customer,
' and lets the user filter by status, search, delete a receivable, record a payment or open its
' details. Rows are loaded by showAll or showSearch; both fill a DataTable through the shared cmd,
' da and conn, then run one extra SUM query per row against receive_receivables to show the
' received and remaining amounts. Tampil and the event handlers choose between them: an empty
' search box means the status-filtered showAll, otherwise showSearch. The context-menu handlers
' read the selected row by fixed column position, so the column order set in header_lv is relied
' on by them. After a delete, Timer1 drives a progress bar and reloads the list midway.
Imports System.Data.SQLite

Public Class piutang
    ''' <summary>
    ''' Sizes the form from AssistantModule.lebar and tinggi plus 15, then stretches panel, Label31
    ''' and lv to the form's width less the panel's left offset and a 12-pixel margin, leaving 60
    ''' pixels below lv.
    ''' </summary>
    Private Sub responsive()
        Me.Width = AssistantModule.lebar() + 15
        Me.Height = AssistantModule.tinggi() + 15

        panel.Width = lebar() - (panel.Left + 12)
        Label31.Width = panel.Width
        lv.Width = panel.Width
        lv.Height = tinggi() - (lv.Top + 60)

    End Sub

    ''' <summary>
    ''' Adds the nine columns only when lv has none, so repeated calls never duplicate them; the
    ''' menu handlers read SubItems 1 to 8 by these positions, so reordering here changes what they
    ''' copy.
    ''' </summary>
    Public Sub header_lv()
        If lv.Columns.Count <= 0 Then
            lv.Columns.Add("No", 40, HorizontalAlignment.Center)
            lv.Columns.Add("Id", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Purchase Order Id", 130, HorizontalAlignment.Center)
            lv.Columns.Add("Invoice Id", 150, HorizontalAlignment.Center)
            lv.Columns.Add("Pelanggan", 250, HorizontalAlignment.Left)
            lv.Columns.Add("Total (Rp)", 100, HorizontalAlignment.Right)
            lv.Columns.Add("Total Penerimaan Piutang (Rp)", 200, HorizontalAlignment.Right)
            lv.Columns.Add("Sisa (Rp)", 100, HorizontalAlignment.Right)
            lv.Columns.Add("Status", 150, HorizontalAlignment.Left)
        End If
    End Sub

    ''' <summary>
    ''' Each entry's Value is the status text stored in accounts_receivables.status, while "Semua"
    ''' carries Nothing so that showAll takes the branch without a WHERE clause.
    ''' </summary>
    Public Sub dtcmb_status()
        On Error Resume Next

        statusCmb.Items.Clear()
        statusCmb.Items.Add(New DictionaryEntry("Semua", Nothing))
        statusCmb.Items.Add(New DictionaryEntry("Lunas", "Lunas"))
        statusCmb.Items.Add(New DictionaryEntry("Belum Lunas", "Belum Lunas"))
        ' Setting the index raises SelectedIndexChanged, which already calls showAll once before
        ' piutang_Load makes its own call.
        statusCmb.SelectedIndex = 0

    End Sub

    Public Sub showAll(status As String)
        Try
            lv.Items.Clear()
            Connect()

            ' For a String, comparing with Nothing through = also matches "", so an empty status
            ' loads the unfiltered list as well.
            If status = Nothing Then
                cmd = New SQLiteCommand("SELECT * FROM accounts_receivables INNER JOIN invoices ON accounts_receivables.invoice_id = invoices.id INNER JOIN purchase_orders ON invoices.po_id = purchase_orders.id INNER JOIN customers ON purchase_orders.customer_id = customers.id ORDER BY accounts_receivables.id DESC LIMIT 1000", conn)
            Else
                cmd = New SQLiteCommand("SELECT * FROM accounts_receivables INNER JOIN invoices ON accounts_receivables.invoice_id = invoices.id INNER JOIN purchase_orders ON invoices.po_id = purchase_orders.id INNER JOIN customers ON purchase_orders.customer_id = customers.id WHERE accounts_receivables.status = @status ORDER BY accounts_receivables.id DESC LIMIT 1000", conn)
                cmd.Parameters.AddWithValue("@status", status)
            End If

            ' Both queries cap the list at the 1000 receivables with the highest id.
            da = New SQLiteDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            Dim Nomor = 1
            For i As Integer = 0 To dt.Rows.Count - 1
                With lv
                    .Items.Add(Nomor)
                    With .Items(.Items.Count - 1).SubItems
                        ' With SELECT * over joined tables that share column names, the adapter
                        ' keeps the plain name for the first such column and renames later ones,
                        ' so "id" here is accounts_receivables.id.
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("id")), "", dt.Rows(i).Item("id")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("po_id")), "", dt.Rows(i).Item("po_id")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("invoice_id")), "", dt.Rows(i).Item("invoice_id")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("name")), "", dt.Rows(i).Item("name")))
                        ' Amounts are shown as whole numbers grouped by the current culture, e.g.
                        ' 1500000 becomes "1,500,000" where the comma is the group separator.
                        .Add(If(IsDBNull(dt.Rows(i).Item("total")), "", FormatNumber(dt.Rows(i).Item("total"), 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))
                        ' cmd2 reuses conn for every row, so conn has to stay open through the
                        ' whole loop; that is why Close comes after it.
                        Dim cmd2 As New SQLiteCommand("SELECT SUM(total) From receive_receivables WHERE invoice_id = @invoice_id", conn)
                        cmd2.Parameters.AddWithValue("@invoice_id", dt.Rows(i).Item("invoice_id").ToString())
                        ' Received payments are summed per invoice, not per receivable.
                        Dim totalPiutang As Decimal = IIf(IsDBNull(cmd2.ExecuteScalar), 0, cmd2.ExecuteScalar)
                        cmd2.Dispose()
                        .Add(FormatNumber(totalPiutang, 0, TriState.True, TriState.UseDefault, TriState.UseDefault))
                        ' Remaining is total minus received, e.g. a total of 1,000,000 with
                        ' 400,000 received shows 600,000.
                        .Add(FormatNumber(dt.Rows(i).Item("total") - totalPiutang, 0, TriState.True, TriState.UseDefault, TriState.UseDefault))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("status")), "", dt.Rows(i).Item("status")))
                    End With
                End With
                Nomor += 1
            Next
            conn.Close()
            WarnaListview(lv)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same row layout as showAll, but it filters by a substring of the purchase order id or
    ''' customer name, ignores the status combo and orders by invoices.id instead.
    ''' </summary>
    Public Sub showSearch()
        Try
            lv.Items.Clear()
            Connect()

            cmd = New SQLiteCommand("SELECT * FROM accounts_receivables INNER JOIN invoices ON accounts_receivables.invoice_id = invoices.id INNER JOIN purchase_orders ON invoices.po_id = purchase_orders.id INNER JOIN customers ON purchase_orders.customer_id = customers.id WHERE (purchase_orders.id LIKE @search or customers.name LIKE @search) order by invoices.id DESC limit 1000", conn)
            ' The text is wrapped in % for a contains match; a % or _ typed by the user also acts
            ' as a LIKE wildcard.
            cmd.Parameters.AddWithValue("@search", "%" & searchTxt.Text & "%")
            da = New SQLiteDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            Dim Nomor = 1
            For i As Integer = 0 To dt.Rows.Count - 1
                With lv
                    .Items.Add(Nomor)
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("id")), "", dt.Rows(i).Item("id")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("po_id")), "", dt.Rows(i).Item("po_id")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("invoice_id")), "", dt.Rows(i).Item("invoice_id")))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("name")), "", dt.Rows(i).Item("name")))
                        .Add(If(IsDBNull(dt.Rows(i).Item("total")), "", FormatNumber(dt.Rows(i).Item("total"), 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))
                        Dim cmd2 As New SQLiteCommand("SELECT SUM(total) From receive_receivables WHERE invoice_id = @invoice_id", conn)
                        cmd2.Parameters.AddWithValue("@invoice_id", dt.Rows(i).Item("invoice_id").ToString())
                        Dim totalPiutang As Decimal = IIf(IsDBNull(cmd2.ExecuteScalar), 0, cmd2.ExecuteScalar)
                        cmd2.Dispose()
                        .Add(FormatNumber(totalPiutang, 0, TriState.True, TriState.UseDefault, TriState.UseDefault))
                        .Add(FormatNumber(dt.Rows(i).Item("total") - totalPiutang, 0, TriState.True, TriState.UseDefault, TriState.UseDefault))
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("status")), "", dt.Rows(i).Item("status")))
                    End With
                End With
                Nomor += 1
            Next
            conn.Close()
            WarnaListview(lv)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Value() is read late-bound from the DictionaryEntry, so the "Semua" entry passes Nothing and
    ''' gets the unfiltered list.
    ''' </summary>
    Public Sub Tampil()
        If searchTxt.Text = "" Then
            showAll(statusCmb.SelectedItem.Value())
        Else
            showSearch()
        End If
    End Sub

    ''' <summary>
    ''' Stripes rows by index, with even rows WhiteSmoke and odd rows White; the parameter shadows
    ''' the form's own lv field.
    ''' </summary>
    Private Sub WarnaListview(ByVal lv As ListView)
        Try
            For Each li As ListViewItem In lv.Items
                If li.Index Mod 2 = 0 Then
                    li.BackColor = Color.WhiteSmoke
                Else
                    li.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here: columns must exist before rows are added, and the combo must be filled
    ''' before its SelectedItem is read.
    ''' </summary>
    Private Sub piutang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        responsive()
        header_lv()
        dtcmb_status()
        showAll(statusCmb.SelectedItem.Value())
    End Sub

    Private Sub searchbtn_Click(sender As Object, e As EventArgs) Handles searchbtn.Click
        showSearch()
    End Sub

    ''' <summary>
    ''' Chr(13) is Enter, so pressing Enter in the box searches without the button.
    ''' </summary>
    Private Sub searchTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles searchTxt.KeyPress
        If e.KeyChar = Chr(13) Then
            showSearch()
        End If
    End Sub

    ''' <summary>
    ''' Clearing the box returns to the status-filtered list; typing text does not search until
    ''' Enter or the button.
    ''' </summary>
    Private Sub searchTxt_TextChanged(sender As Object, e As EventArgs) Handles searchTxt.TextChanged
        If searchTxt.Text = "" Then
            showAll(statusCmb.SelectedItem.value())
        End If
    End Sub

    ''' <summary>
    ''' The row actions appear only while a row is selected, since their handlers read
    ''' SelectedItems(0).
    ''' </summary>
    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        If lv.SelectedItems.Count > 0 Then
            hapusInv.Visible = True
            TerimaPiutangToolStripMenuItem.Visible = True
            DetailToolStripMenuItem.Visible = True
        Else
            hapusInv.Visible = False
            TerimaPiutangToolStripMenuItem.Visible = False
            DetailToolStripMenuItem.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the main form's progress bar as a counter: each tick adds 1, the list reloads at 50
    ''' using the same choice as Tampil, and at 100 the bar resets and hides and the timer stops.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Main.TSProgressBar.Visible = True
            Main.TSProgressBar.Value = Main.TSProgressBar.Value + 1
            If Main.TSProgressBar.Value = 50 Then
                If searchTxt.Text = "" Then
                    showAll(statusCmb.SelectedItem.value())
                Else
                    showSearch()
                End If
            ElseIf Main.TSProgressBar.Value = 100 Then
                Main.TSProgressBar.Value = 0
                Timer1.Enabled = False
                Main.TSProgressBar.Visible = False
            End If
        Catch ex As Exception
            notif("error", Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Opens add_piutang modally in add mode; this form does not reload its list afterwards.
    ''' </summary>
    Private Sub TambahToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahToolStripMenuItem.Click
        add_piutang.Text = "Tambah Piutang"
        add_piutang.savebtn.Text = "Simpan"
        add_piutang.ShowDialog(Me)
    End Sub

    Private Sub hapusInv_Click(sender As Object, e As EventArgs) Handles hapusInv.Click
        Try
            ' conn is opened before the confirmation and closed afterwards whether or not the user
            ' confirms.
            Connect()
            ' SubItems(1) is accounts_receivables.id; its receive_receivables rows go with it
            ' (ON DELETE CASCADE in schema.sql).
            Dim id = lv.SelectedItems(0).SubItems(1).Text

            If MessageBox.Show("Hapus dari daftar Piutang?", "Konfirmasi", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim sql As String
                sql = "delete from accounts_receivables where id = @id"
                cmd = New SQLiteCommand(sql, conn)
                cmd.Parameters.AddWithValue("@id", id)
                cmd.ExecuteNonQuery()
                notif("delete", "")
                ' Enables Timer1 instead of reloading directly, so the list refreshes on the
                ' timer's 50th tick.
                Timer1.Enabled = True
            End If
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads with the newly chosen filter regardless of any text in the search box.
    ''' </summary>
    Private Sub statusCmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles statusCmb.SelectedIndexChanged
        showAll(statusCmb.SelectedItem.value())
    End Sub

    Private Sub TerimaPiutangToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TerimaPiutangToolStripMenuItem.Click
        ' Copies the selected row's ids, customer and formatted total into receive_piutang, then
        ' computes the remainder from a fresh SUM rather than from the displayed column.
        receive_piutang.accreceivId.Text = lv.SelectedItems(0).SubItems(1).Text
        receive_piutang.poId.Text = lv.SelectedItems(0).SubItems(2).Text
        receive_piutang.invId.Text = lv.SelectedItems(0).SubItems(3).Text
        receive_piutang.custTxt.Text = lv.SelectedItems(0).SubItems(4).Text
        receive_piutang.ttlpiutangTxt.Text = lv.SelectedItems(0).SubItems(5).Text

        Connect()
        cmd = New SQLiteCommand("SELECT SUM(total) From receive_receivables WHERE invoice_id = @invoice_id", conn)
        cmd.Parameters.AddWithValue("@invoice_id", lv.SelectedItems(0).SubItems(3).Text)
        Dim totalPiutang As Decimal = IIf(IsDBNull(cmd.ExecuteScalar), 0, cmd.ExecuteScalar)
        conn.Close()
        ' SubItems(5) holds formatted text, which VB converts back to a number under the current
        ' culture: "1,000,000" minus 250,000 received gives "750,000".
        receive_piutang.sisapiutangTxt.Text = FormatNumber(lv.SelectedItems(0).SubItems(5).Text - totalPiutang, 0, TriState.True, TriState.UseDefault, TriState.UseDefault)

        receive_piutang.ShowDialog()
    End Sub

    Private Sub DetailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DetailToolStripMenuItem.Click
        ' Copies the row's displayed values into detail_receivpiutang; idTxt receives column 2,
        ' the purchase order id.
        detail_receivpiutang.piutangIdTxt.Text = lv.SelectedItems(0).SubItems(1).Text
        detail_receivpiutang.idTxt.Text = lv.SelectedItems(0).SubItems(2).Text
        detail_receivpiutang.custTxt.Text = lv.SelectedItems(0).SubItems(4).Text
        detail_receivpiutang.ttlPiutangTxt.Text = lv.SelectedItems(0).SubItems(5).Text
        detail_receivpiutang.ttlTerimaPiutangTxt.Text = lv.SelectedItems(0).SubItems(6).Text
        detail_receivpiutang.sisaTxt.Text = lv.SelectedItems(0).SubItems(7).Text
        detail_receivpiutang.statusTxt.Text = lv.SelectedItems(0).SubItems(8).Text
        ' Only the exact text "Lunas" turns the status green; "Belum Lunas" or an empty status
        ' shows dark red.
        If lv.SelectedItems(0).SubItems(8).Text = "Lunas" Then
            detail_receivpiutang.statusTxt.BackColor = Color.Green
        Else
            detail_receivpiutang.statusTxt.BackColor = Color.DarkRed
        End If
        detail_receivpiutang.ShowDialog(Me)
    End Sub
End Class
