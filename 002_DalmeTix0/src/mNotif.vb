''' <summary>
''' The message box that every screen shows after a save, update or delete, for a warning or an
''' error, and when the trial allowance of an unregistered copy is used up.
''' </summary>
Module mNotif
    Public Sub notif(ByVal kind As String, Optional ByVal message As String = "")
        Select Case kind
            Case "save"
                MsgBox("Data berhasil disimpan", MsgBoxStyle.Information, "Info")
            Case "update"
                MsgBox("Data berhasil diubah", MsgBoxStyle.Information, "Info")
            Case "delete"
                MsgBox("Data berhasil dihapus", MsgBoxStyle.Information, "Info")
            Case "warning"
                MsgBox(message, MsgBoxStyle.Exclamation, "Peringatan")
            Case "error"
                MsgBox(message, MsgBoxStyle.Critical, "Error")
            Case "notreg"
                MsgBox("Aplikasi belum terdaftar. Batas data uji coba untuk tabel ini sudah tercapai, silakan registrasi aplikasi.", MsgBoxStyle.Exclamation, "Registrasi")
        End Select
    End Sub
End Module
