' Builds and shows a printable invoice report for the purchase order whose id is in poIdTxt. On
' load, two XML files are read into datasets that feed the report's binding sources. LoadData then
' reads the order, customer, model and invoice rows from SQLite into report parameters before the
' viewer is refreshed in print layout. Closing the form releases the report's sandbox app domain.
Imports System.Data.SQLite
Imports Microsoft.Reporting.WinForms

Public Class print_invoices

    Private Sub print_invoices_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Frees the sandboxed app domain the local report runs in, so it is not kept after the
        ' form closes.
        Me.ReportViewer1.LocalReport.ReleaseSandboxAppDomain()
    End Sub

    Private Sub print_invoices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '//dp
            Dim ds As New DataSet
            ' Read from the program's folder, where Settings and invoices write these files.
            ds.ReadXml(Application.StartupPath & "\dp.xml")
            Me.datadpBindingSource.DataSource = ds
            '//ds_invoice
            Dim ds_invoice As New DataSet
            ds_invoice.ReadXml(Application.StartupPath & "\ds_invoice.xml")
            Me.data_invoiceBindingSource.DataSource = ds_invoice

            ' Parameters are set here so that RefreshReport below renders with them.
            LoadData()
            Me.ReportViewer1.LocalReport.DisplayName = "Invoice - " + poIdTxt.Text
            Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            Me.ReportViewer1.ZoomMode = ZoomMode.FullPage
            Me.ReportViewer1.RefreshReport()
        Catch ex As Exception
            mNotif.notif("error", ex.Message)
        End Try
    End Sub

    Sub LoadData()
        Try
            ' Both stay 0 when their query finds no row, so the spelled-out balance then uses only
            ' the other value. For example, no invoice with a down payment of 500000 gives
            ' -500000.
            Dim dp As Integer = 0
            Dim grand_total As Integer = 0

            Dim count_model As Integer = 0
            Dim reportParameters As New List(Of ReportParameter)

            reportParameters.Add(New ReportParameter("po_id", poIdTxt.Text))

            Call Connect()
            cmd = New SQLiteCommand("SELECT * FROM purchase_orders INNER JOIN customers ON purchase_orders.customer_id = customers.id INNER JOIN models ON purchase_orders.model_id = models.id WHERE purchase_orders.id = @po_id LIMIT 1", conn)
            cmd.Parameters.AddWithValue("@po_id", poIdTxt.Text)
            dr = cmd.ExecuteReader
            ' Only the first row is read, and HasRows decides whether the customer, model, date
            ' and down-payment parameters are added at all.
            dr.Read()
            If dr.HasRows Then
                reportParameters.Add(New ReportParameter("customer", dr("name").ToString()))
                reportParameters.Add(New ReportParameter("address", dr("address").ToString() + vbNewLine + dr("city").ToString() + ", " + dr("province").ToString() + vbNewLine + dr("telephone").ToString()))
                reportParameters.Add(New ReportParameter("model", ": " + dr("model").ToString()))
                '//buat conver tanggal
                Dim orderDate As Date = Convert.ToDateTime(dr("date"))
                Dim finishDate As Date = Convert.ToDateTime(dr("finish_date"))
                reportParameters.Add(New ReportParameter("order_date", ": " + orderDate.ToString("dd-MM-yyyy")))
                reportParameters.Add(New ReportParameter("finish_date", ": " + finishDate.ToString("dd-MM-yyyy")))
                reportParameters.Add(New ReportParameter("dp", FormatNumber(dr("dp"), 0, True)))
                dp = dr("dp")
            End If

            '//get grand total
            cmd = New SQLiteCommand("SELECT * FROM invoices INNER JOIN purchase_orders ON invoices.po_id = purchase_orders.id WHERE invoices.po_id = @po_id LIMIT 1", conn)
            cmd.Parameters.AddWithValue("@po_id", poIdTxt.Text)
            dr = cmd.ExecuteReader
            dr.Read()
            If dr.HasRows Then
                reportParameters.Add(New ReportParameter("total", FormatNumber(dr("total"), 0, True)))
                reportParameters.Add(New ReportParameter("ongkir", FormatNumber(dr("delivery_cost"), 0, True)))
                reportParameters.Add(New ReportParameter("diskon", FormatNumber(dr("discount"), 0, True)))
                reportParameters.Add(New ReportParameter("grand_total", FormatNumber(dr("grand_total"), 0, True)))
                grand_total = dr("grand_total")

                ' The remaining balance is the grand total minus the down payment. For example,
                ' 1500000 - 500000 gives 1,000,000, grouped by the current culture.
                reportParameters.Add(New ReportParameter("sisa", FormatNumber(grand_total - dp, 0, True)))
            End If
            conn.Close()

            '//set terbilang
            reportParameters.Add(New ReportParameter("terbilang", StrConv(mTerbilang.Terbilang(FormatNumber(grand_total - dp, 0, True)) + " Rupiah", VbStrConv.ProperCase)))

            ReportViewer1.LocalReport.SetParameters(reportParameters)
        Catch ex As Exception
            mNotif.notif("error", ex.Message)
        End Try
    End Sub

End Class
