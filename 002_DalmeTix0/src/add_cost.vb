Imports System.Data.SQLite

''' <summary>
''' Adds ("Simpan") or updates another cost for costs, which sets the mode and, for an update, the
''' fields before showing it.
''' </summary>
Public Class add_cost
    ''' <summary>
    ''' Fills cashsCmb through IsiKas with name and id entries and selects the account with this id,
    ''' or the first one when none matches, as with an empty id.
    ''' </summary>
    Public Sub dtcmb_cashs(ByVal id As String)
        IsiKas(cashsCmb, id)
    End Sub

    Private Sub add_cost_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fields are reset only in Simpan mode; in Update mode the values the caller put in the
        ' fields before showing the form are kept.
        If savebtn.Text = "Simpan" Then
            idTxt.Text = "0"
            tanggal.Value = Now
            descTxt.Text = ""
            totalTxt.Text = ""
            dtcmb_cashs("")
        End If
    End Sub

    Private Sub totalTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles totalTxt.KeyPress
        ' Only digits and Backspace get through typing, so apart from the separators FormatAngka
        ' adds, the box holds a whole number.
        If Not ((e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = vbBack) Then e.Handled = True
    End Sub

    Private Sub totalTxt_TextChanged(sender As Object, e As EventArgs) Handles totalTxt.TextChanged
        FormatAngka(totalTxt)
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        Try
            If cekReg("costs") = False Then
                notif("notreg")
            ElseIf descTxt.Text = "" Or totalTxt.Text = "" Or totalTxt.Text = "0" Or cashsCmb.Text = "" Then
                notif("warning", "Data belum lengkap")
            Else
                Connect()
                If savebtn.Text = "Simpan" Then
                    cmd = New SQLiteCommand("INSERT INTO costs(date,description,total,cash_id)values(@date,@description,@total,@cash_id)", conn)
                Else
                    cmd = New SQLiteCommand("UPDATE costs SET date = @date,description = @description,total = @total,cash_id = @cash_id WHERE id = @id", conn)
                    cmd.Parameters.AddWithValue("@id", idTxt.Text)
                End If
                ' The date is stored as yyyy-MM-dd text, so sorting it as text also sorts it by
                ' date.
                cmd.Parameters.AddWithValue("@date", tanggal.Value.ToString("yyyy-MM-dd"))
                cmd.Parameters.AddWithValue("@description", descTxt.Text)
                ' Formatting with grouping off strips the separators: a box showing 1,500,000 is
                ' stored as 1500000.
                cmd.Parameters.AddWithValue("@total", FormatNumber(totalTxt.Text, 0, , , TriState.False))
                ' SelectedItem is the DictionaryEntry that IsiKas added, and its Value is the
                ' account id.
                cmd.Parameters.AddWithValue("@cash_id", CStr(cashsCmb.SelectedItem.Value))
                cmd.ExecuteNonQuery()
                conn.Close()
                notif(If(savebtn.Text = "Simpan", "save", "update"))
                ' The costs list must be the active MDI child for this cast; enabling its timer
                ' starts the progress-bar reload of its list.
                CType(Main.ActiveMdiChild, costs).Timer1.Enabled = True
                Me.Close()
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
End Class
