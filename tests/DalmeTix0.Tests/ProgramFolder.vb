Imports System.IO

''' <summary>
''' Runs the program in its own folder, as the start command does: the tests' output folder, where
''' test.sh puts xunit.console, so Application.StartupPath and the working folder are one. Each
''' test starts there without data_storage.sqlite3 and the XML files the screens write for the
''' reports, and with the business profile dp.xml as the program ships it, and leaves it so.
''' </summary>
Public Class ProgramFolder
    Implements IDisposable

    Private ReadOnly lama As String = Directory.GetCurrentDirectory()
    Public ReadOnly Path As String = Application.StartupPath

    ' dp.xml as the build put it here, before any test saved the profile.
    Private Shared ReadOnly profil As Byte() = File.ReadAllBytes(IO.Path.Combine(Application.StartupPath, "dp.xml"))

    Private Declare Function unlink Lib "libc" (ByVal nama As String) As Integer

    Public Sub New()
        Directory.SetCurrentDirectory(Path)
        Bersihkan()
    End Sub

    Private Sub Bersihkan()
        For Each pola In {"data_storage.sqlite3", "dp.*", "ds_*.*", "lapBiayaProduksi.*", "*.bak"}
            For Each berkas In Directory.GetFiles(Path, pola)
                ' unlink takes the name as it is; the backup's name holds a backslash, which
                ' MONO_IOMAP would turn into a folder.
                unlink(berkas)
            Next
        Next
        File.WriteAllBytes(IO.Path.Combine(Path, "dp.xml"), profil)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A test that failed halfway leaves its screens open; the next one starts from none.
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
        ' The dialogs the program shows through My.Forms stay there, hidden, after they close.
        Dim forms = Global.DalmeTix._0.My.MyProject.Forms
        For Each field In forms.GetType().GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If Not GetType(Form).IsAssignableFrom(field.FieldType) Then Continue For
            CType(field.GetValue(forms), Form)?.Dispose()
            field.SetValue(forms, Nothing)
        Next
        If DalmeTix._0.mConnection.conn IsNot Nothing Then DalmeTix._0.mConnection.conn.Close()
        Data.SQLite.SQLiteConnection.ClearAllPools()
        Bersihkan()
        Directory.SetCurrentDirectory(lama)
        Dim kegagalan = Gagal
        Gagal = Nothing
        If kegagalan IsNot Nothing Then Throw New Exception("A step inside a dialog failed", kegagalan)
    End Sub
End Class
