Imports System.Reflection

''' <summary>
''' Answers the program's message boxes while a test runs: a timer on the test's thread closes
''' each one with the given answer and keeps its text.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly timer As New Timer With {.Interval = 20}
    Private ReadOnly answer As DialogResult

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.Yes)
        Me.answer = answer
        AddHandler timer.Tick, AddressOf CloseBoxes
        timer.Start()
    End Sub

    Private Sub CloseBoxes(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If form.GetType().Name <> "MessageBoxForm" Then Continue For
            Texts.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
            Dim tombol = form.Controls.OfType(Of Button).ToList()
            tombol.Find(Function(b) b.Text.Replace("&", "") = answer.ToString() OrElse tombol.Count = 1).PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
