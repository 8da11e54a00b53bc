''' <summary>
''' The cost types that add_production_costs picks from: the units screen on cost_types.
''' </summary>
Public Class costs_list
    Inherits units

    Public Sub New()
        MyBase.New()
        tabel = "cost_types"
        kolomNama = "cost_name"
        Text = "Jenis Biaya"
        Label31.Text = "DAFTAR JENIS BIAYA"
    End Sub

    Protected Overrides Sub Segarkan_Pemilik()
        For Each pemilik In Application.OpenForms.OfType(Of add_production_costs)().ToList()
            pemilik.dtcmb_costs("")
        Next
    End Sub
End Class
