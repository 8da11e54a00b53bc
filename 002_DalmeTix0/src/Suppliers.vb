''' <summary>
''' The suppliers list: the Customers screen on the suppliers table.
''' </summary>
Public Class Suppliers
    Inherits Customers

    Public Sub New()
        MyBase.New()
        tabel = "suppliers"
        Text = "Pemasok"
        Label31.Text = "DAFTAR PEMASOK"
    End Sub
End Class
