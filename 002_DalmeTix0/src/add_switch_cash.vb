' Records a transfer of money between two cash accounts, or edits an existing one, in the
' switch_cashs table. The save button's caption sets the mode. "Simpan" starts a new entry with
' blank fields; any other caption loads the row whose id is in idTxt through Tampil_Edit. Saving
' checks the input, writes through Simpan or Up_date, re-enables Timer1 on the switch_cashs form
' that is the main window's active MDI child, and closes. Closing refills the lists and blanks the
' fields, so the next opening starts clean.
Imports System.Data.SQLite

Public Class add_switch_cash

    ''' <summary>
    ''' Fills fromcashCmb with one DictionaryEntry per cashs row, sorted by name: the name is the
    ''' key and the id is the value read back on save. An empty id, or an id with no match, selects
    ''' index 0 because idx starts at 0. On Error Resume Next means a failed query, or SelectedIndex
    ''' 0 on an empty list, is skipped silently instead of raising.
    ''' </summary>
    Sub dtcmb_fromcashs(ByVal id As String)
        On Error Resume Next

        Dim idx As Integer = 0
        fromcashCmb.Items.Clear()
        Connect()
        cmd = New SQLiteCommand("select * from cashs order by name asc", conn)
        Dim da As New SQLiteDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim x As Integer
        For x = 0 To dt.Rows.Count - 1 Step 1
            Dim Kvp As New DictionaryEntry(dt.Rows(x)("name"), dt.Rows(x)("id"))
            fromcashCmb.Items.Add(Kvp)

            ' When ids repeat, the last matching row wins.
            If id = dt.Rows(x)("id") Then
                idx = x
            End If
        Next

        If id = "" Then
            fromcashCmb.SelectedIndex = 0
        Else
            fromcashCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Mirrors dtcmb_fromcashs for the destination list, so both lists offer the same accounts in
    ''' the same order.
    ''' </summary>
    Sub dtcmb_tocashs(ByVal id As String)
        On Error Resume Next

        Dim idx As Integer = 0
        tocashCmb.Items.Clear()

        Connect()
        cmd = New SQLiteCommand("select * from cashs order by name asc", conn)
        Dim da As New SQLiteDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        Dim x As Integer
        For x = 0 To dt.Rows.Count - 1 Step 1

            Dim Kvp As New DictionaryEntry(dt.Rows(x)("name"), dt.Rows(x)("id"))
            tocashCmb.Items.Add(Kvp)

            If id = dt.Rows(x)("id") Then
                idx = x
            End If

        Next

        If id = "" Then
            tocashCmb.SelectedIndex = 0
        Else
            tocashCmb.SelectedIndex = idx
        End If
    End Sub
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles totalTxt.KeyPress
        ' Only digits and Backspace are accepted, so minus signs and decimal separators never
        ' reach the total; pasted text is not filtered here.
        If Not ((e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If
    End Sub

    Private Sub totalTxt_TextChanged(sender As Object, e As EventArgs) Handles totalTxt.TextChanged
        FormatAngka(totalTxt)
    End Sub

    Private Sub Bersih()
        totalTxt.Text = ""
        dateTxt.Value = Now()
        ' idTxt holds the record id that Up_date writes back to.
        idTxt.Text = 0
    End Sub

    Private Sub add_switch_cash_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The reset runs on close so that a later showing of this form instance does not carry
        ' over the previous entry.
        dtcmb_fromcashs("")
        dtcmb_tocashs("")

        Bersih()
    End Sub

    Private Sub add_switch_cash_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The caller must set savebtn.Text, and idTxt for edits, before the form loads.
        If savebtn.Text = "Simpan" Then
            dtcmb_fromcashs("")
            dtcmb_tocashs("")

            Bersih()
        Else
            Tampil_Edit(idTxt.Text)
        End If
    End Sub

    Private Sub Simpan()
        Dim Sql As String
        Try
            ' The checks run in order: registration, then required fields, then distinct accounts.
            ' Accounts are compared by displayed name, so two different accounts with the same
            ' name are rejected.
            If cekReg("switch_cashs") = False Then
                notif("notreg")
            ElseIf totalTxt.Text = "" Or fromcashCmb.Text = "" Or tocashCmb.Text = "" Then
                notif("warning", "Data belum lengkap")
            ElseIf fromcashCmb.Text = tocashCmb.Text Then
                notif("warning", "Kas masuk dan Kas keluar harus berbeda")
            Else
                Connect()
                Sql = ("INSERT INTO switch_cashs(" _
                                             & "date," _
                                             & "from_cash_id," _
                                             & "total," _
                                             & "to_cash_id)" _
                                             & "values(" _
                                             & "@date," _
                                             & "@from_cash_id," _
                                             & "@total," _
                                             & "@to_cash_id" _
                                             & ")")
                cmd = New SQLiteCommand(Sql, conn)
                ' Only the calendar date is stored, as yyyy-MM-dd text; the time part is dropped.
                cmd.Parameters.AddWithValue("@date", dateTxt.Value.ToString("yyyy-MM-dd"))
                cmd.Parameters.AddWithValue("@from_cash_id", CStr(fromcashCmb.SelectedItem.value))
                ' FormatNumber with 0 decimals and GroupDigits off turns the box text into a plain
                ' whole number, so grouping separators shown while typing are not stored.
                cmd.Parameters.AddWithValue("@total", FormatNumber(totalTxt.Text, 0, GroupDigits:=TriState.False))
                cmd.Parameters.AddWithValue("@to_cash_id", CStr(tocashCmb.SelectedItem.value))
                cmd.ExecuteNonQuery()
                conn.Close()
                notif("save")
                ' The cast expects the active MDI child to be a switch_cashs form; if it is not,
                ' the catch below reports an error even though the row was already written.
                CType(My.Forms.Main.ActiveMdiChild, switch_cashs).Timer1.Enabled = True
                Me.Close()
            End If


        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
    Private Sub Up_date()
        Dim Idx As String
        Dim Sql As String
        Try
            If cekReg("switch_cashs") = False Then
                notif("notreg")
            ElseIf totalTxt.Text = "" Or fromcashCmb.Text = "" Or tocashCmb.Text = "" Then
                notif("warning", "Data belum lengkap")
            ElseIf fromcashCmb.Text = tocashCmb.Text Then
                notif("warning", "Kas masuk dan Kas keluar harus berbeda")
            Else
                Connect()
                ' The id comes from idTxt, which Tampil_Edit sets when the form opens in edit
                ' mode.
                Idx = idTxt.Text
                Sql = ("UPDATE switch_cashs SET " _
                                & "date = " & "@date," _
                                & "from_cash_id = " & "@from_cash_id," _
                                & "total = " & "@total," _
                                & "to_cash_id =" & "@to_cash_id " _
                                & "WHERE id =" & "@id")
                cmd = New SQLiteCommand(Sql, conn)
                cmd.Parameters.AddWithValue("@date", dateTxt.Value.ToString("yyyy-MM-dd"))
                cmd.Parameters.AddWithValue("@from_cash_id", CStr(fromcashCmb.SelectedItem.value))
                cmd.Parameters.AddWithValue("@total", FormatNumber(totalTxt.Text, 0, GroupDigits:=TriState.False))
                cmd.Parameters.AddWithValue("@to_cash_id", CStr(tocashCmb.SelectedItem.value))
                cmd.Parameters.AddWithValue("@id", Idx)
                cmd.ExecuteNonQuery()
                conn.Close()
                notif("update")
                CType(My.Forms.Main.ActiveMdiChild, switch_cashs).Timer1.Enabled = True
                Me.Close()
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        ' The same caption that chose the mode on load picks insert or update here.
        If savebtn.Text = "Simpan" Then
            Simpan()
        Else
            Up_date()
        End If
    End Sub

    Sub Tampil_Edit(ByVal id As String)
        Try
            idTxt.Text = id
            Connect()
            cmd = New SQLiteCommand("SELECT * From switch_cashs WHERE id = @id", conn)
            cmd.Parameters.AddWithValue("@id", id)
            dr = cmd.ExecuteReader
            ' Read is called once; if no row matches, HasRows is false and the fields keep
            ' whatever they held before.
            dr.Read()
            If dr.HasRows Then
                dateTxt.Value = dr("date")
                totalTxt.Text = dr("total")

                ' The lists are refilled with the stored account ids selected, so a save without
                ' changes writes back the same accounts.
                dtcmb_fromcashs(dr("from_cash_id"))
                dtcmb_tocashs(dr("to_cash_id"))

            End If
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

End Class
