Imports System.Data.SQLite

''' <summary>
''' Records a payment on a receivable; piutang fills the receivable's fields before showing it.
''' A payment that covers the remaining balance marks the receivable "Lunas".
''' </summary>
Public Class receive_piutang
    Private Sub receive_piutang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each Load resets the date to now and clears the amount and note left from an earlier
        ' payment.
        dateTxt.Value = Now
        totalTxt.Text = ""
        descTxt.Text = ""
        IsiKas(cashsCmb, "")
    End Sub

    Private Sub totalTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles totalTxt.KeyPress
        ' Only digits and backspace get through; any separators in the box come from FormatAngka.
        If Not ((e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = vbBack) Then e.Handled = True
    End Sub

    Private Sub totalTxt_TextChanged(sender As Object, e As EventArgs) Handles totalTxt.TextChanged
        FormatAngka(totalTxt)
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        Try
            ' An unregistered copy past its trial allowance for receive_receivables saves nothing
            ' and shows the registration message.
            If cekReg("receive_receivables") = False Then
                notif("notreg")
            ElseIf totalTxt.Text = "" Or totalTxt.Text = "0" Or cashsCmb.Text = "" Then
                notif("warning", "Data belum lengkap")
            Else
                ' The amount is parsed once, so the insert and the paid-in-full check below use
                ' the same value.
                Dim bayar As Decimal = CDec(totalTxt.Text)
                Connect()
                cmd = New SQLiteCommand("INSERT INTO receive_receivables(accreceiv_id,invoice_id,po_id,date,total,cash_id,description)values(@accreceiv_id,@invoice_id,@po_id,@date,@total,@cash_id,@description)", conn)
                cmd.Parameters.AddWithValue("@accreceiv_id", accreceivId.Text)
                cmd.Parameters.AddWithValue("@invoice_id", invId.Text)
                cmd.Parameters.AddWithValue("@po_id", poId.Text)
                cmd.Parameters.AddWithValue("@date", dateTxt.Value.ToString("yyyy-MM-dd"))
                cmd.Parameters.AddWithValue("@total", bayar)
                ' The cash account's id is the value of the item IsiKas put in the combo, not its
                ' shown name.
                cmd.Parameters.AddWithValue("@cash_id", CStr(cashsCmb.SelectedItem.Value))
                cmd.Parameters.AddWithValue("@description", descTxt.Text)
                cmd.ExecuteNonQuery()
                ' A payment at or over the remaining balance closes the receivable. With 500.000
                ' left, paying 500.000 or 600.000 marks it Lunas, while paying 300.000 leaves it
                ' open. Both statements run on the same open connection before Close.
                If bayar >= CDec(sisapiutangTxt.Text) Then
                    cmd = New SQLiteCommand("UPDATE accounts_receivables SET status = 'Lunas' WHERE id = @id", conn)
                    cmd.Parameters.AddWithValue("@id", accreceivId.Text)
                    cmd.ExecuteNonQuery()
                End If
                conn.Close()
                notif("save")
                ' The piutang screen reloads through its timer, which expects piutang to be the
                ' active MDI child when this dialog saves.
                CType(Main.ActiveMdiChild, piutang).Timer1.Enabled = True
                Me.Close()
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
End Class
