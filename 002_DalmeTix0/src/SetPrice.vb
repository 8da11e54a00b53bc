''' <summary>
''' Dialog for editing one purchase-order item's price. The price box accepts only digits. Enter
''' saves the price and the quantity-times-price total to po_items for the row in itemsIdTxt,
''' refreshes add_invoice's list for poIdTxt and closes. Escape closes without saving.
''' </summary>
Public Class SetPrice
    'input number only
    Private Sub priceTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles priceTxt.KeyPress
        If Not ((e.KeyChar >= "0" And e.KeyChar <= "9") Or e.KeyChar = vbBack) Then
            e.Handled = True
        End If

        ' Enter is not a digit, so it is already suppressed above but still triggers the save
        ' here.
        If e.KeyChar = Chr("13") Then
            Call Up_date()
        ElseIf e.KeyChar = Chr("27") Then
            Call Me.Close()
        End If
    End Sub

    'format number thousands
    Private Sub priceTxt_TextChanged(sender As Object, e As EventArgs) Handles priceTxt.TextChanged
        FormatAngka(priceTxt)
    End Sub

    ' update price invoice items
    Private Sub Up_date()
        Dim sql As String
        Try
            ' Rejecting an empty box or a bare zero keeps a zero price out of the table.
            If priceTxt.Text = "" Or priceTxt.Text = "0" Then
                Call notif("warning", "Data Belum Lengkap")
            Else
                Call Connect()

                sql = "UPDATE po_items SET price = @price,total_price = @total_price WHERE id = @id"
                cmd = New SQLite.SQLiteCommand(sql, conn)
                ' With no group digits, the stored value is a plain integer string, e.g. 1500,
                ' however the box displays it.
                cmd.Parameters.AddWithValue("@price", FormatNumber(priceTxt.Text, 0, , , TriState.False))
                ' The strings are converted to numbers by VB's implicit conversion. For example,
                ' qty 3 and price 1500 store 4500.
                cmd.Parameters.AddWithValue("@total_price", FormatNumber(qtyTxt.Text * priceTxt.Text, 0, , , TriState.False))
                cmd.Parameters.AddWithValue("@id", itemsIdTxt.Text)
                cmd.ExecuteNonQuery()
                conn.Close()

                ' The invoice list is reloaded before closing so it shows the new totals.
                add_invoice.showList(poIdTxt.Text)
                Call Me.Close()
            End If

        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
End Class
