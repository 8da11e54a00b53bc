' Creates accounts-receivable records from invoices that do not have one yet. On load, dtcmb_po
' fills the PO combo. Picking a PO copies its invoice figures into read-only text boxes. Saving
' inserts the receivable, refreshes the list in the active piutang window, and closes this form.
' The shared mConnection command, reader and connection are reused by each step, and each step
' closes them itself.
Imports System.Data.SQLite

Public Class add_piutang
    ''' <summary>
    ''' Each combo item is a DictionaryEntry shown as "customer name - PO id" with the PO id as its
    ''' value; the id argument chooses which row ends up selected.
    ''' </summary>
    Sub dtcmb_po(id As String)

        On Error Resume Next
        Dim idx As Integer = 0
        poCmb.Items.Clear()
        Call mConnection.Connect()
        ' Lists only POs with status Proses that have at least one invoice with no
        ' accounts_receivables row, so a PO drops out once its receivable is saved.
        mConnection.cmd = New SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id WHERE purchase_orders.status = 'Proses' AND EXISTS (SELECT * FROM(invoices) WHERE purchase_orders.id = invoices.po_id AND NOT EXISTS (SELECT * FROM(accounts_receivables) WHERE invoices.id = accounts_receivables.invoice_id)) ORDER BY customers.name DESC", mConnection.conn)
        Dim da As New SQLiteDataAdapter(mConnection.cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                poCmb.Items.Add(New DictionaryEntry(dt.Rows(i)("name") & " - " & dt.Rows(i)("id"), dt.Rows(i)("id")))
                If id = dt.Rows(i)("id") Then
                    idx = i
                End If
            Next
            poNoteTxt.Text = "*Pilih Purchase Order yang ada di list!"
        Else
            poNoteTxt.Text = "*Tidak ada Invoice yang belum dibuatkan piutang"
        End If

        ' An empty id clears the selection; a non-empty id that matches no row leaves idx at 0, so
        ' the first entry is selected.
        If id = "" Then
            poCmb.SelectedIndex = -1
        Else
            poCmb.SelectedIndex = idx
        End If

    End Sub

    Private Sub add_piutang_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call dtcmb_po("")

        invidTxt.Text = ""
        totalTxt.Text = ""
        ongkirTxt.Text = ""
        discountTxt.Text = ""
        balanceTxt.Text = ""
    End Sub

    Private Sub poCmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles poCmb.SelectedIndexChanged
        If poCmb.Items.Count > 0 Then
            Call mConnection.Connect()
            mConnection.cmd = New SQLiteCommand("SELECT * From invoices WHERE po_id = @po_id", mConnection.conn)
            mConnection.cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
            mConnection.dr = mConnection.cmd.ExecuteReader
            ' Only the first invoice row for the PO is read.
            mConnection.dr.Read()
            If mConnection.dr.HasRows Then

                invidTxt.Text = mConnection.dr("id")
                ' Shown with no decimals and with digit grouping, for example 1500000 as
                ' 1,500,000.
                totalTxt.Text = FormatNumber(mConnection.dr("total"), 0, True)
                ongkirTxt.Text = FormatNumber(mConnection.dr("delivery_cost"), 0, True)
                discountTxt.Text = FormatNumber(mConnection.dr("discount"), 0, True)
                balanceTxt.Text = FormatNumber(mConnection.dr("grand_total"), 0, True)

            End If
            mConnection.conn.Close()
        End If
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        ' Checks run in order, and only the first failing one shows its notification.
        If mCheckReg.cekReg("accounts_receivables") = False Then
            Call mNotif.notif("notreg")
        ElseIf poCmb.Text = "" Then
            Call mNotif.notif("warning", "Pilih Purchase Order / PO terlebih dahulu!")
        ElseIf balanceTxt.Text <= 0 Then
            Call mNotif.notif("warning", "Sisa Rp 0 tidak bisa di jadikan piutang")
        Else
            Try
                Dim sql As String
                Call mConnection.Connect()
                sql = "INSERT INTO accounts_receivables (po_id,invoice_id,total)values(@po_id,@invoice_id,@total)"
                mConnection.cmd = New SQLiteCommand(sql, mConnection.conn)
                mConnection.cmd.Parameters.AddWithValue("@po_id", CStr(poCmb.SelectedItem.Value))
                mConnection.cmd.Parameters.AddWithValue("@invoice_id", invidTxt.Text)
                ' Turning grouping off strips the separators again, so "1,500,000" is stored as
                ' 1500000.
                mConnection.cmd.Parameters.AddWithValue("@total", FormatNumber(balanceTxt.Text, 0, , , TriState.False))
                mConnection.cmd.ExecuteNonQuery()
                mConnection.conn.Close()

                Call mNotif.notif("save")

                ' The insert has already run when this line executes; if the active MDI child is
                ' not a piutang form, the cast throws and the Catch reports it while this form
                ' stays open.
                Call CType(My.Forms.Main.ActiveMdiChild, piutang).showAll(CType(My.Forms.Main.ActiveMdiChild, piutang).statusCmb.SelectedItem.Value)
                Me.Close()
            Catch ex As Exception
                Call mNotif.notif("error", ex.Message)
            End Try
        End If
    End Sub
End Class
