' Shows the production cost report for the date range picked on the production_cost_reports form.
' It sets the range text parameter first. It then binds dp.xml and the rows that form saved to
' lapBiayaProduksi.xml, and names and renders the report.
Imports Microsoft.Reporting.WinForms

Public Class print_pcr

    ''' <summary>
    ''' Frees the local report's sandbox domain on close so repeated openings don't hold onto it.
    ''' </summary>
    Private Sub print_pcr_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ReportViewer1.LocalReport.ReleaseSandboxAppDomain()
    End Sub

    Private Sub print_pcr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim parameters As New List(Of ReportParameter)
            ' The range is shown with full month names, e.g. both ends formatted as day, month
            ' name, four-digit year.
            parameters.Add(New ReportParameter("ket", Format(production_cost_reports.fromDate.Value, "dd MMMM yyyy") & " - " & Format(production_cost_reports.toDate.Value, "dd MMMM yyyy")))

            ReportViewer1.LocalReport.SetParameters(parameters)

            Dim dataset As New DataSet
            dataset.ReadXml(Application.StartupPath & "\dp.xml")
            datadpBindingSource.DataSource = dataset

            Dim dset As New DataSet
            ' Report rows come from the file production_cost_reports wrote, so it needs a
            ' DataBaiya table to match the binding's DataMember.
            dset.ReadXml(Application.StartupPath & "\lapBiayaProduksi.xml")
            DataBaiyaBindingSource.DataSource = dset

            ' The export name uses numeric day, month and year, unlike the long-month text in the
            ' "ket" parameter.
            ReportViewer1.LocalReport.DisplayName = "Biaya Produksi - (" & production_cost_reports.fromDate.Value.ToString("dd MM yyyy") & " - " & production_cost_reports.toDate.Value.ToString("dd MM yyyy") & ")"
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.ZoomMode = ZoomMode.Percent

            ReportViewer1.RefreshReport()
        Catch ex As Exception
            Call mNotif.notif("error", ex.Message)
        End Try
    End Sub
End Class
