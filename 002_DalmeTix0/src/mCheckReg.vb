Imports System.Data.SQLite

''' <summary>
''' The trial check that runs before every save, and the licence code's encoding.
''' </summary>
Module mCheckReg
    ''' <summary>
    ''' How many rows an unregistered copy may hold in each table. Nothing in this program marks
    ''' the copy registered: only the maker's licence server issues a licence.
    ''' </summary>
    Public Const BatasUjiCoba As Integer = 10

    ''' <summary>
    ''' False once the table already holds BatasUjiCoba rows; the caller then shows notif("notreg").
    ''' </summary>
    Public Function cekReg(ByVal tableName As String) As Boolean
        Connect()
        Using hitung As New SQLiteCommand("SELECT COUNT(*) FROM " & tableName, conn)
            Return CInt(hitung.ExecuteScalar()) < BatasUjiCoba
        End Using
    End Function

    ''' <summary>
    ''' The maker's encoding of the licence server's settings and licence codes is not part of
    ''' this source, so neither function decodes or encodes anything: both give an empty text.
    ''' </summary>
    Public Function DecryptText(ByVal teks As String) As String
        Return ""
    End Function

    Public Function EncryptText(ByVal teks As String) As String
        Return ""
    End Function
End Module
