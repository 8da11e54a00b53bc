' Shows the payments received against one receivable, selected by the ID in piutangIdTxt, and lets
' the user delete a payment. Load builds the list columns once and fills the list from
' receive_receivables joined with cashs. Each fill also recomputes the received total and the
' remaining balance, and the balance drives the paid or unpaid status box. A deletion marks the
' receivable as 'Belum Lunas' and refreshes the list through Timer1. Closing the form refreshes
' the receivables form underneath it.
Imports System.Data.SQLite
Public Class detail_receivpiutang

    Public Sub header_lv()
        ' The column check keeps repeated calls from adding the columns a second time, so the
        ' SubItems indexes used elsewhere stay fixed.
        If lv.Columns.Count <= 0 Then
            lv.Columns.Add("NO", 30, HorizontalAlignment.Center)
            lv.Columns.Add("ID", 120, HorizontalAlignment.Center)
            lv.Columns.Add("TANGGAL", 150, HorizontalAlignment.Center)
            lv.Columns.Add("TOTAL", 120, HorizontalAlignment.Right)
            lv.Columns.Add("KAS", 150, HorizontalAlignment.Left)
            lv.Columns.Add("KETERANGAN", 287, HorizontalAlignment.Left)
        End If
    End Sub
    Private Sub WarnaListview(ByVal lv As ListView)
        Try
            For Each item As ListViewItem In lv.Items
                ' Even indexes get WhiteSmoke and odd ones White, which gives striped rows.
                If item.Index Mod 2 = 0 Then
                    item.BackColor = Color.WhiteSmoke
                Else
                    item.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            Call mNotif.notif("error", ex.Message)
        End Try
    End Sub

    Private Sub Tampil()
        Try
            lv.Items.Clear()
            Call Connect()
            ' The joined cashs row supplies the name shown in the KAS column.
            cmd = New SQLiteCommand("SELECT * FROM receive_receivables INNER JOIN cashs ON receive_receivables.cash_id = cashs.id WHERE receive_receivables.accreceiv_id = @id order by receive_receivables.id asc", conn)
            cmd.Parameters.AddWithValue("@id", piutangIdTxt.Text)
            da = New SQLiteDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            Dim no As Integer = 1
            For C As Integer = 0 To dt.Rows.Count - 1
                With lv
                    ' The running number starts at 1 and follows the query's ascending id order,
                    ' not the row id.
                    .Items.Add(no)
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(dt.Rows(C).Item("id")) = True, "", dt.Rows(C).Item("id")))
                        .Add(If(IsDBNull(dt.Rows(C).Item("date")) = True, "", Convert.ToDateTime(dt.Rows(C).Item("date")).ToString("dd/MM/yyyy")))
                        .Add(If(IsDBNull(dt.Rows(C).Item("total")) = True, "", FormatNumber(dt.Rows(C).Item("total"), 0)))
                        .Add(IIf(IsDBNull(dt.Rows(C).Item("name")) = True, "", dt.Rows(C).Item("name")))
                        .Add(IIf(IsDBNull(dt.Rows(C).Item("description")) = True, "", dt.Rows(C).Item("description")))
                    End With
                End With
                no = no + 1
            Next
            conn.Close()
            ' Runs after conn.Close because Total_Terima opens and closes its own connection
            ' through Connect.
            Call Total_Terima()
            WarnaListview(lv)

        Catch ex As Exception
            Call mNotif.notif("error", ex.Message)
        End Try
    End Sub


    Private Sub Total_Terima()
        On Error Resume Next
        Call Connect()
        Dim c As New SQLite.SQLiteCommand("SELECT SUM(total) From receive_receivables WHERE accreceiv_id = @id", conn)
        c.Parameters.AddWithValue("@id", piutangIdTxt.Text)
        ' SUM returns NULL when the receivable has no payments, so the received total falls back
        ' to 0.
        Dim o As Decimal = IIf(IsDBNull(c.ExecuteScalar), 0, c.ExecuteScalar)
        ttlTerimaPiutangTxt.Text = FormatNumber(o, 0)
        ' The balance is the receivable total text minus the sum received. For example, 500000
        ' minus 200000 gives 300000. Setting sisaTxt raises sisaTxt_TextChanged, which updates the
        ' status.
        sisaTxt.Text = FormatNumber(ttlPiutangTxt.Text - o, 0)
        conn.Close()
    End Sub

    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        ' The delete menu item is shown only while a row is selected.
        If lv.SelectedItems.Count > 0 Then
            HapusToolStripMenuItem.Visible = True
        Else
            HapusToolStripMenuItem.Visible = False
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        On Error Resume Next
        Main.TSProgressBar.Visible = True
        ' Every tick advances the main progress bar by one. The list reloads at 50, and the bar
        ' resets and the timer stops at 100.
        Main.TSProgressBar.Value = Main.TSProgressBar.Value + 1
        If Main.TSProgressBar.Value = 50 Then
            Call Tampil()
        ElseIf Main.TSProgressBar.Value = 100 Then
            Main.TSProgressBar.Value = 0
            Timer1.Enabled = False
            Main.TSProgressBar.Visible = False
        End If
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        If lv.SelectedItems.Count > 0 Then
            If MessageBox.Show("Hapus Penerimaan Piutang ini?", "Konfirmasi", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Call Connect()
                Dim query As String = "DELETE FROM receive_receivables where id = @id"
                Dim delCmd As New SQLite.SQLiteCommand(query, conn)
                ' SubItems(1) is the ID column set up in header_lv. Changing the column order breaks
                ' this lookup.
                delCmd.Parameters.AddWithValue("@id", lv.SelectedItems(0).SubItems(1).Text)
                delCmd.ExecuteNonQuery()
                ' Removing a payment leaves the receivable not fully paid, so its status is reset.
                Dim str As String = "UPDATE accounts_receivables SET status = 'Belum Lunas' WHERE id = @id"
                cmd = New SQLiteCommand(str, conn)
                cmd.Parameters.AddWithValue("@id", piutangIdTxt.Text)
                cmd.ExecuteNonQuery()
                conn.Close()
                ' Starts the progress-bar sequence that reloads the list at tick 50.
                Timer1.Enabled = True
            End If
        End If
    End Sub

    Private Sub detail_receivpiutang_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Expects the active MDI child to be a piutang form at close time, and reloads that form's
        ' list.
        CType(Main.ActiveMdiChild, piutang).Tampil()
    End Sub

    Private Sub detail_receivpiutang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call header_lv()
        Call Tampil()
    End Sub

    Private Sub sisaTxt_TextChanged(sender As Object, e As EventArgs) Handles sisaTxt.TextChanged
        ' Only a zero balance shows Lunas. Any other value, including a negative one, shows Belum
        ' Lunas.
        If sisaTxt.Text = 0 Then
            statusTxt.Text = "Lunas"
            statusTxt.BackColor = Color.Green
        Else
            statusTxt.Text = "Belum Lunas"
            statusTxt.BackColor = Color.DarkRed
        End If
    End Sub
End Class
