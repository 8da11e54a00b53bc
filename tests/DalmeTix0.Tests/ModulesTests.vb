Imports System.IO

''' <summary>
''' Checks the shared module routines directly, without a signed-in window: Terbilang for zero,
''' negative and multi-group amounts, Connect building the schema and default rows in an empty
''' folder, and getRoleStr for numbers, strings and unknown roles.
''' </summary>
Public Class ModulesTests
    <Fact>
    Public Sub Terbilang_SaysAmountsInIndonesian()
        Assert.Equal("satu juta lima ratus ribu", Terbilang("1.500.000"))
        Assert.Equal("sebelas", Terbilang("11"))
        Assert.Equal("dua belas ribu seratus sepuluh", Terbilang("12.110"))
        ' Leading ones use the "se" forms: seribu and not satu ribu.
        Assert.Equal("seribu sembilan ratus sembilan puluh sembilan", Terbilang("1.999"))
        Assert.Equal("dua miliar tiga juta", Terbilang("2.003.000.000"))
        Assert.Equal("nol", Terbilang("0"))
        Assert.Equal("minus lima ribu", Terbilang("-5.000"))
    End Sub

    <Fact>
    Public Sub Connect_CreatesTheSchemaInAFreshFolder()
        Using folder As New ProgramFolder()
            Connect()
            ' cmd and conn are module fields; Connect leaves conn open, and the test closes it.
            cmd = New SQLite.SQLiteCommand("SELECT bussiness_name FROM settings WHERE id = 'settings_id'", conn)
            Assert.Equal("DalmeTix", cmd.ExecuteScalar())
            cmd = New SQLite.SQLiteCommand("SELECT role FROM users WHERE username = 'admin' AND password = 'admin'", conn)
            Assert.Equal("Super Admin", getRoleStr(cmd.ExecuteScalar()))
            conn.Close()
            Assert.True(File.Exists(Path.Combine(folder.Path, "data_storage.sqlite3")))
        End Using
    End Sub

    <Fact>
    Public Sub GetRoleStr_NamesEachRole()
        Assert.Equal("Super Admin", getRoleStr(1))
        Assert.Equal("Admin", getRoleStr("2"))
        ' An unknown role number gives an empty string.
        Assert.Equal("", getRoleStr(9))
    End Sub
End Class
