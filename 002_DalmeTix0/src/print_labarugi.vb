' Builds a monthly profit-and-loss report from the SQLite database for the month and year chosen
' on the active labarugi child window. The Load handler binds dp.xml, then calls LoadData to sum
' revenue, production costs and other costs for that month and push them as formatted report
' parameters. The viewer is refreshed only after that. Closing the form releases the report's
' sandbox domain.
Imports Microsoft.Reporting.WinForms
Imports System.Data.SQLite

Public Class print_labarugi

    Private Sub print_labarugi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Frees the sandbox domain the local report set up, so reports opened again and again
        ' don't pile up resources.
        ReportViewer1.LocalReport.ReleaseSandboxAppDomain()
    End Sub

    Private Sub print_labarugi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim dataset As New DataSet
            dataset.ReadXml(Application.StartupPath & "\dp.xml")
            datadpBindingSource.DataSource = dataset

            ' Parameters must be set before RefreshReport below, or the report renders without the
            ' month totals.
            LoadData()

            ' If the active MDI child is not a labarugi form, the cast throws and the catch shows
            ' the message instead of the report.
            ReportViewer1.LocalReport.DisplayName = "Labarugi - " & CType(Main.ActiveMdiChild, labarugi).monthCmb.SelectedItem.Key & " " & CType(Main.ActiveMdiChild, labarugi).tahun.Value
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.ZoomMode = ZoomMode.Percent

            ReportViewer1.RefreshReport()
        Catch ex As Exception
            Call mNotif.notif("error", ex.Message)
        End Try
    End Sub
    Private Sub LoadData()
        Try
            ' The filter text is year, dash, then the month item's Value; strftime pads months to
            ' two digits, so that Value must match that form for any row to be counted.
            Dim bnd As String = CType(Main.ActiveMdiChild, labarugi).tahun.Value & "-" & CType(Main.ActiveMdiChild, labarugi).monthCmb.SelectedItem.Value
            Dim ket As String = CType(Main.ActiveMdiChild, labarugi).monthCmb.SelectedItem.Key & " " & CType(Main.ActiveMdiChild, labarugi).tahun.Value
            Dim parameters As New List(Of ReportParameter)
            parameters.Add(New ReportParameter("month", ket))

            Call mConnection.Connect()

            ' Revenue is dated by the linked purchase order's date, not by the invoice's own date.
            Dim byk_omset As New SQLiteCommand("SELECT SUM(invoices.grand_total) FROM invoices LEFT JOIN purchase_orders ON purchase_orders.id =  invoices.po_id WHERE Strftime('%Y-%m', purchase_orders.date) = @bnd", conn)
            byk_omset.Parameters.AddWithValue("@bnd", bnd)
            ' SUM gives NULL when no row matches the month, so that case becomes 0.
            Dim total_omset As Integer = IIf(IsDBNull(byk_omset.ExecuteScalar), 0, byk_omset.ExecuteScalar)
            parameters.Add(New ReportParameter("omset", "Rp " & FormatNumber(total_omset, 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))

            Dim byk_hpp As New SQLiteCommand("SELECT SUM(total) FROM production_costs WHERE Strftime('%Y-%m', date) = @bnd", conn)
            byk_hpp.Parameters.AddWithValue("@bnd", bnd)
            Dim total_hpp As Integer = IIf(IsDBNull(byk_hpp.ExecuteScalar), 0, byk_hpp.ExecuteScalar)
            parameters.Add(New ReportParameter("hpp", "Rp " & FormatNumber(total_hpp, 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))

            Dim byk_cost As New SQLiteCommand("SELECT SUM(total) FROM costs WHERE Strftime('%Y-%m', date) = @bnd", conn)
            byk_cost.Parameters.AddWithValue("@bnd", bnd)
            Dim total_cost As Integer = IIf(IsDBNull(byk_cost.ExecuteScalar), 0, byk_cost.ExecuteScalar)
            parameters.Add(New ReportParameter("cost", "Rp " & FormatNumber(total_cost, 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))

            parameters.Add(New ReportParameter("total_beban", "Rp " & FormatNumber(total_hpp + total_cost, 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))

            ' Profit is revenue minus the combined costs, e.g. 10,000,000 − (4,000,000 +
            ' 1,000,000) shows as Rp 5,000,000, with no decimals and digit grouping.
            parameters.Add(New ReportParameter("laba", "Rp " & FormatNumber(total_omset - (total_hpp + total_cost), 0, TriState.True, TriState.UseDefault, TriState.UseDefault)))

            conn.Close()
            ReportViewer1.LocalReport.SetParameters(parameters)
        Catch ex As Exception
            Call mNotif.notif("error", ex.Message)
        End Try
    End Sub
End Class
