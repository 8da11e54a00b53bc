Imports System.IO

''' <summary>
''' Makes a fresh folder the working directory, where the program keeps data_storage.sqlite3, and
''' puts the old one back afterwards.
''' </summary>
Public Class TempFolder
    Implements IDisposable

    Private ReadOnly lama As String = Directory.GetCurrentDirectory()
    Public ReadOnly Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "dalmetix-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Path)
        Directory.SetCurrentDirectory(Path)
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
        Directory.SetCurrentDirectory(lama)
        Data.SQLite.SQLiteConnection.ClearAllPools()
        Directory.Delete(Path, True)
    End Sub
End Class
