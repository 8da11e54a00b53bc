''' <summary>
''' A form that adds a row to the SQLite capitals table or edits one, linking each amount to a cash
''' account chosen from a combo box filled from the cashs table. The caption of savebtn sets the
''' mode. With "Simpan", loading fills the combo and clears the inputs, and the button inserts a
''' row. With any other caption, loading reads the row whose id is already in idTxt, and the button
''' updates that row. Both write paths check the inputs, store the date as yyyy-MM-dd, enable Timer1
''' on the active MDI child and close the form.
''' </summary>
Public Class add_capital
    ''' <summary>
    ''' Fills cashCmb with DictionaryEntry items sorted by name, then selects the entry whose id
    ''' equals the argument; with rows A (id 3) and B (id 7), passing "7" selects index 1.
    ''' </summary>
    Sub dtcmb_cashs(ByVal id As String)
        On Error Resume Next
        Dim idx As Integer = 0
        cashCmb.Items.Clear()
        Call Connect()
        cmd = New SQLite.SQLiteCommand("select * from cashs order by name asc", conn)
        Dim da As SQLite.SQLiteDataAdapter = New SQLite.SQLiteDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        da.Fill(dt)
        For i As Integer = 0 To dt.Rows.Count - 1
            ' The entry's value holds the account id, which the insert and update read back
            ' through SelectedItem.value as cash_id.
            Dim item As New DictionaryEntry(dt.Rows(i).Item("name"), dt.Rows(i).Item("id"))
            cashCmb.Items.Add(item)
            ' If no row matches, idx stays 0 and the first cash account is selected.
            If id = dt.Rows(i).Item("id") Then
                idx = i
            End If
        Next
        If id = "" Then
            cashCmb.SelectedIndex = 0
        Else
            cashCmb.SelectedIndex = idx
        End If
    End Sub
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles totalTxt.KeyPress
        ' Only the digits 0 to 9 and backspace reach the box; any other key is marked handled and
        ' dropped.
        If Not ((e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub totalTxt_TextChanged(sender As Object, e As EventArgs) Handles totalTxt.TextChanged
        FormatAngka(totalTxt)
    End Sub
    Private Sub Bersih()
        totalTxt.Text = ""
        dateTxt.Value = Now
        ' Resets the held id to 0, so a later update cannot target the previously edited row.
        idTxt.Text = 0
    End Sub

    Private Sub add_capital_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Resets the combo and the fields on close, so the next load starts with the first account
        ' and a blank amount.
        dtcmb_cashs("")
        Bersih()
    End Sub

    Private Sub add_capital_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If savebtn.Text = "Simpan" Then
            dtcmb_cashs("")
            Bersih()
        Else
            Call Tampil_Edit(idTxt.Text)
        End If
    End Sub

    Private Sub Simpan()
        Dim s As String
        Try
            If cekReg("capitals") = False Then
                notif("notreg", "")
            Else
                If totalTxt.Text = "" Or cashCmb.Text = "" Then
                    notif("warning", "Data belum lengkap")
                Else
                    Call Connect()
                    s = "INSERT INTO capitals(date,total,cash_id)values(@date,@total,@cash_id)"
                    cmd = New SQLite.SQLiteCommand(s, conn)
                    cmd.Parameters.AddWithValue("@date", dateTxt.Value.ToString("yyyy-MM-dd"))
                    ' FormatNumber with no decimals and grouping off turns the displayed text,
                    ' such as "1,500,000" under a comma-grouping culture, into "1500000".
                    cmd.Parameters.AddWithValue("@total", FormatNumber(totalTxt.Text, 0, , , 0))
                    cmd.Parameters.AddWithValue("@cash_id", CStr(cashCmb.SelectedItem.value))
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    notif("save", "")
                    ' If the active MDI child is not a capitals form, this cast throws after the
                    ' row is written, and the Catch shows the error.
                    CType(Main.ActiveMdiChild, capitals).Timer1.Enabled = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try

    End Sub
    Private Sub Up_date()
        Dim s, ids As String
        Try
            If cekReg("capitals") = False Then
                notif("notreg", "")
            Else
                If totalTxt.Text = "" Or cashCmb.Text = "" Then
                    notif("warning", "Data belum lengkap")
                Else
                    Call Connect()
                    ' This id comes from Tampil_Edit, which stored it when the form loaded in edit
                    ' mode.
                    ids = idTxt.Text
                    s = "UPDATE capitals SET date = @date,total = @total,cash_id = @cash_id WHERE id = @id"
                    cmd = New SQLite.SQLiteCommand(s, conn)
                    cmd.Parameters.AddWithValue("@date", dateTxt.Value.ToString("yyyy-MM-dd"))
                    cmd.Parameters.AddWithValue("@total", FormatNumber(totalTxt.Text, 0, , , 0))
                    cmd.Parameters.AddWithValue("@cash_id", CStr(cashCmb.SelectedItem.value))
                    cmd.Parameters.AddWithValue("@id", ids)
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    notif("update", "")
                    CType(Main.ActiveMdiChild, capitals).Timer1.Enabled = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        If savebtn.Text = "Simpan" Then
            Call Simpan()
        Else
            Call Up_date()
        End If
    End Sub
    ''' <summary>
    ''' Stores the id in idTxt for Up_date, then copies the date and total into the inputs. It
    ''' preselects the stored cash account by passing cash_id to dtcmb_cashs. If no row matches, the
    ''' inputs and the combo are left unchanged.
    ''' </summary>
    Sub Tampil_Edit(ByVal id As String)
        Try
            idTxt.Text = id
            Call Connect()
            cmd = New SQLite.SQLiteCommand("SELECT * From capitals WHERE id = @id", conn)
            cmd.Parameters.AddWithValue("@id", id)
            dr = cmd.ExecuteReader
            dr.Read()
            If dr.HasRows Then
                dateTxt.Value = dr.Item("date")
                totalTxt.Text = dr.Item("total")
                Call dtcmb_cashs(dr.Item("cash_id"))
            End If
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
End Class
