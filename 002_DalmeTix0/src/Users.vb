''' <summary>
''' Shows the users stored in the SQLite users table in the lv list, and lets one be deleted from a
''' context menu. On load the form is sized, lv gets its columns once, and Tampil_user fills it
''' through the shared cmd, da and conn set up by Connect. Deleting refuses to remove the last Super
''' Admin, then runs a parameterised delete. It then starts Timer1, which drives the progress bar on
''' Main, reloads the list halfway and hides the bar at the end.
''' </summary>
Public Class Users
    Private Sub responsive()
        ' Sizes the form 15 past the values of lebar and tinggi. lv fills the rest: with lebar 800
        ' and lv.Left 10, lv.Width is 778.
        Me.Width = lebar() + 15
        Me.Height = tinggi() + 15
        lv.Width = lebar() - (lv.Left + 12)
        lv.Height = tinggi() - (lv.Top + Label31.Height + 30)
        Label31.Width = lv.Width
    End Sub
    Public Sub header_lv()

        ' Guard so calling this again does not add a second set of columns.
        If lv.Columns.Count > 0 Then Exit Sub
        lv.Columns.Add("No", 40, HorizontalAlignment.Center)
        lv.Columns.Add("Nama", 250, HorizontalAlignment.Center)
        lv.Columns.Add("Username", 250, HorizontalAlignment.Center)
        lv.Columns.Add("Role", 250, HorizontalAlignment.Center)
    End Sub
    Sub Tampil_user()
        On Error GoTo pesan
        lv.Items.Clear()
        Connect()
        Dim dt As DataTable, i As Integer, no As Integer
        cmd = New SQLite.SQLiteCommand("SELECT * FROM users order by name DESC", conn)
        da = New SQLite.SQLiteDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        no = 1

        For i = 0 To dt.Rows.Count - 1
            With lv
                ' The row number counts from 1 in display order, which is name descending.
                .Items.Add(CStr(no))
                With .Items(.Items.Count - 1).SubItems
                    .Add(IIf(IsDBNull(dt.Rows(i).Item("name")), "", dt.Rows(i).Item("name")))
                    .Add(IIf(IsDBNull(dt.Rows(i).Item("username")), "", dt.Rows(i).Item("username")))
                    ' Null values show as empty text. The role goes through getRoleStr, and the
                    ' deletion check later compares this column's text with "Super Admin".
                    .Add(IIf(IsDBNull(dt.Rows(i).Item("role")), "", getRoleStr(dt.Rows(i).Item("role"))))
                End With
                no = no + 1
            End With
        Next
        conn.Close()
        WarnaListview(lv)
        Exit Sub
pesan:
        notif("error", Err.Description)
    End Sub
    Private Sub WarnaListview(ByVal lv As ListView)
        On Error GoTo pesan
        Dim lvi As ListViewItem
        For Each lvi In lv.Items
            ' Index 0 is even, so the first row and every other row after it get WhiteSmoke,
            ' giving alternating stripes.
            If lvi.Index Mod 2 = 0 Then
                lvi.BackColor = Color.WhiteSmoke
            Else
                lvi.BackColor = Color.White
            End If
        Next
        Exit Sub
pesan:
        notif("error", Err.Description)
    End Sub
    Private Sub Users_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        responsive()
        header_lv()
        Tampil_user()
    End Sub

    Private Sub ListView1_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        If lv.SelectedItems.Count > 0 Then
            ' The delete item is offered only while at least one row is selected.
            HapusToolStripMenuItem.Visible = True
        Else
            HapusToolStripMenuItem.Visible = False
        End If
    End Sub

    Private Sub TambahPenggunaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TambahPenggunaToolStripMenuItem.Click
        add_user.ShowDialog(Me)
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        On Error GoTo pesan
        Dim count As Integer = 0, i As Integer
        If lv.Items.Count > 0 Then
            'cek role super admin berapa
            For i = 0 To lv.Items.Count - 1
                ' Counts Super Admin rows by their displayed role text, not by querying the table.
                If lv.Items(i).SubItems(3).Text = "Super Admin" Then
                    count += 1
                End If
            Next
            If count < 2 And lv.FocusedItem.SubItems(3).Text = "Super Admin" Then
                Dim pesan As String
                pesan = StrConv("Akun dengan Role Super Admin sisa 1", vbUpperCase) & vbNewLine
                pesan = pesan & "buat akun Role Super Admin terlebih dahulu sebelum menghapus akun ini !"
                MsgBox(pesan, vbCritical, "Info")
                Exit Sub
            End If
            If lv.SelectedItems.Count > 0 Then
                If MessageBox.Show("Anda akan menghapus user ini?", "Konfirmasi", MessageBoxButtons.YesNo) = vbYes Then
                    Connect()
                    Dim query As String
                    query = "Delete from users where username = @username"
                    cmd = New SQLite.SQLiteCommand(query, conn)
                    ' Matches on the selected row's username text, so every row with that username
                    ' is removed.
                    cmd.Parameters.AddWithValue("@username", lv.SelectedItems(0).SubItems(2).Text)
                    cmd.ExecuteNonQuery()
                    conn.Close()

                    notif("delete", "")
                    ' The list is not reloaded here; the timer calls Tampil_user when the bar
                    ' reaches 50.
                    Timer1.Enabled = True
                End If
            End If

        End If
        Exit Sub
pesan:
        notif("error", Err.Description)
    End Sub
    Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        On Error GoTo pesan
        Main.TSProgressBar.Visible = True
        ' Each tick adds 1. Starting from 0, the list reloads on the 50th tick, and on the 100th
        ' the bar resets and the timer stops.
        Main.TSProgressBar.Value = Main.TSProgressBar.Value + 1
        If Main.TSProgressBar.Value = 50 Then
            Tampil_user()
        ElseIf Main.TSProgressBar.Value = 100 Then
            Main.TSProgressBar.Value = 0
            Timer1.Enabled = False
            Main.TSProgressBar.Visible = False
        End If
        Exit Sub
pesan:
        notif("error", Err.Description)
    End Sub
End Class
