' Adds or edits an item's name and unit in the SQLite items table. The unit combo is filled from
' the units table with DictionaryEntry pairs of name and id, and the selected entry's Value is
' stored as unit_id. The save button's caption chooses insert or update. After either succeeds,
' the active MDI child, cast to Items, reloads its grid and this form closes.
Imports System.Data.SQLite

Public Class add_items
    Public Sub dtcmb_units(ByVal name As String)
        ' With On Error Resume Next, any failing step, such as connecting or filling, is skipped
        ' silently and the method carries on.
        On Error Resume Next
        Dim idx As Integer = 0
        satuanCmb.Items.Clear()
        Call Connect()
        cmd = New SQLiteCommand("select * from units order by name asc", conn)
        Dim adapter As New SQLiteDataAdapter(cmd)
        Dim dt As New DataTable
        adapter.Fill(dt)

        For i = 0 To dt.Rows.Count - 1 Step 1
            satuanCmb.Items.Add(New DictionaryEntry((dt.Rows(i)("name")), dt.Rows(i)("id")))
            ' idx keeps the last row whose name matches, else 0. For example, rows kg, liter, pcs
            ' with name "pcs" select index 2. With no rows, setting index 0 fails and the error is
            ' ignored.
            If (name = dt.Rows(i)("name")) Then
                idx = i
            End If
        Next
        satuanCmb.SelectedIndex = idx
    End Sub

    Private Sub bersih()
        bahanTxt.Text = ""
        If (satuanCmb.Items.Count > 0) Then satuanCmb.SelectedIndex = 0
        idTxt.Text = ""
    End Sub

    Private Sub add_bahan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only insert mode fills the combo and clears the fields on load. Otherwise the form keeps
        ' whatever was set before it was shown.
        If savebtn.Text = "Simpan" Then
            dtcmb_units("")
            bersih()
        End If
    End Sub

    Private Sub Simpan()
        Try
            If cekReg("items") = False Then
                Call notif("notreg")
            ElseIf bahanTxt.Text = "" Or satuanCmb.Text = "" Then
                Call notif("warning", "Data belum lengkap")
            Else
                Connect()
                Dim Str As String = "INSERT INTO " & "items(name,unit_id)" & "values(@name,@unit_id)"
                cmd = New SQLiteCommand(Str, conn)
                cmd.Parameters.AddWithValue("@name", bahanTxt.Text)
                cmd.Parameters.AddWithValue("@unit_id", satuanCmb.SelectedItem.Value)
                cmd.ExecuteNonQuery()
                conn.Close()
                Call notif("save")

                'jalankan tampil data grid
                CType(Main.ActiveMdiChild, Items).Tampil()
                ' If the active MDI child is not Items, the cast throws into the catch after the
                ' row is already saved.
                Me.Close()
            End If
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub

    Private Sub Up_date()
        Try
            If cekReg("items") = False Then
                Call notif("notreg")
            ElseIf bahanTxt.Text = "" Or satuanCmb.Text = "" Then
                Call notif("warning", "Data belum lengkap")
            Else
                Connect()
                Dim ID As String = idTxt.Text
                Dim Str As String

                Str = "UPDATE " & "items" & " SET name = @name,unit_id = @unit_id WHERE id = @id"
                cmd = New SQLiteCommand(Str, conn)
                cmd.Parameters.AddWithValue("@name", bahanTxt.Text)
                cmd.Parameters.AddWithValue("@unit_id", satuanCmb.SelectedItem.Value)
                ' The id is bound from the text box. Empty text matches no row, so nothing
                ' changes.
                cmd.Parameters.AddWithValue("@id", ID)
                cmd.ExecuteNonQuery()
                conn.Close()
                Call notif("update")
                'jalankan tampil data grid
                CType(Main.ActiveMdiChild, Items).Tampil()
                Me.Close()
            End If
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        units.ShowDialog(Me)
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        ' Any other caption does nothing.
        If savebtn.Text = "Simpan" Then
            Call Simpan()
        ElseIf savebtn.Text = "Update" Then
            Up_date()
        End If
    End Sub

End Class
