''' <summary>
''' Pengaturan Data: the lists that Add_po's combos load, one at a time on the units screen. The
''' hidden labels hold the ids selected in Add_po; that row is selected when its list is shown, and
''' on closing Add_po reloads its combos with them.
''' </summary>
Public Class Data_po
    Inherits units

    Friend WithEvents dataCmb As New ComboBox
    Friend jenisTxt As New Label, labelTxt As New Label, pressTxt As New Label
    Friend modelTxt As New Label, typeTxt As New Label, sizeTxt As New Label

    ' Table, name column, caption and id holder of each list.
    Private ReadOnly daftar As Object(,)

    Public Sub New()
        MyBase.New()
        daftar = {{"models", "model", "Model", modelTxt}, {"sizes", "size", "Ukuran", sizeTxt},
                  {"order_types", "order_type", "Jenis Order", typeTxt}, {"types", "printing_type", "Jenis Sablon", jenisTxt},
                  {"labels", "printing_label", "Label", labelTxt}, {"press", "printing_press", "Press", pressTxt}}
        Text = "Pengaturan Data"
        Label31.Text = "PENGATURAN DATA"
        dataCmb.DropDownStyle = ComboBoxStyle.DropDownList
        dataCmb.Location = New Point(Label31.Right + 10, Label31.Top + 2)
        dataCmb.Width = 190
        For i = 0 To daftar.GetUpperBound(0)
            dataCmb.Items.Add(daftar(i, 2))
        Next
        Controls.Add(dataCmb)
        dataCmb.SelectedIndex = 0
    End Sub

    Private Sub dataCmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dataCmb.SelectedIndexChanged
        tabel = daftar(dataCmb.SelectedIndex, 0)
        kolomNama = daftar(dataCmb.SelectedIndex, 1)
        nameTxt.Text = ""
        savebtn.Text = "Simpan"
        If Visible Then Tampil()
    End Sub

    Protected Overrides Function IdTerpilih() As String
        Return CType(daftar(dataCmb.SelectedIndex, 3), Label).Text
    End Function

    Protected Overrides Sub Segarkan_Pemilik()
        For Each pemilik In Application.OpenForms.OfType(Of Add_po)().ToList()
            With pemilik
                .dtcmb_models(modelTxt.Text)
                .dtcmb_size(sizeTxt.Text)
                .dtcmb_orders_types(typeTxt.Text)
                .dtcmb_types(jenisTxt.Text)
                .dtcmb_labels(labelTxt.Text)
                .dtcmb_press(pressTxt.Text)
            End With
        Next
    End Sub
End Class
