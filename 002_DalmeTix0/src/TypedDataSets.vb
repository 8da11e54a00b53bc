''' <summary>
''' The data sets the report forms' designers bind, each holding the table and columns the code
''' writes to its XML file: dp.xml (Settings), ds_invoice.xml (invoices), ds_po_items.xml and
''' ds_po_image.xml (print_po), lapBiayaProduksi.xml (production_cost_reports).
''' </summary>
Public Class dp
    Inherits DataSet

    Public Sub New()
        Dim t = Tables.Add("datadp")
        For Each nama In {"name", "city", "province", "address", "telephone"}
            t.Columns.Add(nama, GetType(String))
        Next
        t.Columns.Add("logo", GetType(Byte()))
    End Sub
End Class

Public Class invoice
    Inherits DataSet

    Public Sub New()
        Dim t = Tables.Add("data_invoice")
        For Each nama In {"order_type", "size", "qty", "price", "total_price"}
            t.Columns.Add(nama, GetType(String))
        Next
    End Sub
End Class

Public Class po_items
    Inherits DataSet

    Public Sub New()
        Dim t = Tables.Add("data_po_items")
        For Each nama In {"order_type", "size", "qty"}
            t.Columns.Add(nama, GetType(String))
        Next
    End Sub
End Class

Public Class po_image
    Inherits DataSet

    Public Sub New()
        Tables.Add("data_po_image").Columns.Add("img", GetType(Byte()))
    End Sub
End Class

Public Class LapBiayaProduksi
    Inherits DataSet

    Public Sub New()
        Dim t = Tables.Add("DataBaiya")
        For Each nama In {"No", "Jenis_Biaya", "Total"}
            t.Columns.Add(nama, GetType(String))
        Next
    End Sub
End Class
