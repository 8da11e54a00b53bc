Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Registrasi App: this machine's processor and board data, read through WMI, and the
''' registration code made from it. Only the maker's licence server issues a licence code, and
''' this program accepts none.
''' </summary>
Public Class registrasi
    Private Sub registrasi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim lokator As Object = CreateObject("WbemScripting.SWbemLocator")
            Dim layanan As Object = lokator.ConnectServer(".", "root\cimv2")
            For Each cpu As Object In layanan.ExecQuery("SELECT * FROM Win32_Processor")
                Dim p As WbemScripting.SWbemPropertySet = cpu.Properties_
                txtProcessorName.Text = Nilai(p, "Name")
                txtProcessorID.Text = Nilai(p, "ProcessorId")
                txtProcessorDescription.Text = Nilai(p, "Description")
                txtProcessorManufacturer.Text = Nilai(p, "Manufacturer")
                txtProcessorL2ChaceSize.Text = Nilai(p, "L2CacheSize")
                txtProcessorClockSpeed.Text = Nilai(p, "MaxClockSpeed")
                txtProcessorDataWidth.Text = Nilai(p, "DataWidth")
                txtProcessorExtClock.Text = Nilai(p, "ExtClock")
                txtProcessorFamily.Text = Nilai(p, "Family")
                Exit For
            Next
            For Each papan As Object In layanan.ExecQuery("SELECT * FROM Win32_BaseBoard")
                Dim p As WbemScripting.SWbemPropertySet = papan.Properties_
                txtBoardDescription.Text = Nilai(p, "Description")
                txtBoardManufacturer.Text = Nilai(p, "Manufacturer")
                txtBoardName.Text = Nilai(p, "Product")
                txtBoardSerialNumber.Text = Nilai(p, "SerialNumber")
                txtBoardVersion.Text = Nilai(p, "Version")
                Exit For
            Next
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
        txtRegistrasi.Text = KodeRegistrasi()
    End Sub

    Private Function Nilai(ByVal properti As WbemScripting.SWbemPropertySet, ByVal nama As String) As String
        Dim isi = properti.Item(nama).Value
        Return If(isi Is Nothing, "", CStr(isi))
    End Function

    ''' <summary>
    ''' Five groups of five hex digits from a hash of the processor and board data.
    ''' </summary>
    Private Function KodeRegistrasi() As String
        Dim data As String = txtProcessorName.Text & txtProcessorID.Text & txtBoardManufacturer.Text & txtBoardName.Text & txtBoardSerialNumber.Text
        Dim hash As String
        Using sha As SHA1 = SHA1.Create()
            hash = BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(data))).Replace("-", "")
        End Using
        Dim kelompok As New List(Of String)
        For i = 0 To 4
            kelompok.Add(hash.Substring(i * 5, 5))
        Next
        Return String.Join("-", kelompok)
    End Function

    Private Sub lisensibtn_Click(sender As Object, e As EventArgs) Handles lisensibtn.Click
        getlisensi.txtSn.Text = txtRegistrasi.Text
        getlisensi.txtSoftware.Text = My.Application.Info.ProductName
        getlisensi.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Every licence code is refused: only the maker's licence server can tell a valid one.
    ''' </summary>
    Private Sub registerbtn_Click(sender As Object, e As EventArgs) Handles registerbtn.Click
        notif("warning", "Kode lisensi tidak valid")
    End Sub
End Class
