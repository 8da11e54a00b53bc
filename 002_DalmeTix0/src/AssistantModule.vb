Imports System.Data.SQLite

''' <summary>
''' Helpers the screens share: the size of Main's MDI client area, which they fit themselves to,
''' the display name of a user's role, and the list, reload and delete steps of the list screens.
''' </summary>
Module AssistantModule
    Public Function lebar() As Integer
        Return AreaMdi().Width
    End Function

    Public Function tinggi() As Integer
        Return AreaMdi().Height
    End Function

    Private Function AreaMdi() As Size
        For Each c As Control In Main.Controls
            If TypeOf c Is MdiClient Then Return c.ClientSize
        Next
        Return Main.ClientSize
    End Function

    ''' <summary>
    ''' Role 1 is "Super Admin"; Users counts that exact text before it lets one be deleted.
    ''' </summary>
    Public Function getRoleStr(ByVal role As Object) As String
        Select Case CStr(role)
            Case "1" : Return "Super Admin"
            Case "2" : Return "Admin"
            Case Else : Return ""
        End Select
    End Function

    ''' <summary>
    ''' Fits a list screen to the MDI client area, as Items does.
    ''' </summary>
    Public Sub Responsif(ByVal layar As Form, ByVal lv As ListView, ByVal judul As Label)
        layar.Width = lebar() + 15
        layar.Height = tinggi() + 15
        lv.Width = lebar() - (lv.Left + 12)
        lv.Height = tinggi() - (lv.Top + judul.Height + 30)
        judul.Width = lv.Width
    End Sub

    ''' <summary>
    ''' Adds the "No" column and the given headers once.
    ''' </summary>
    Public Sub Kolom(ByVal lv As ListView, ByVal ParamArray judul() As String)
        If lv.Columns.Count > 0 Then Exit Sub
        lv.Columns.Add("No", 40, HorizontalAlignment.Center)
        For Each j In judul
            lv.Columns.Add(j, 130, HorizontalAlignment.Center)
        Next
    End Sub

    ''' <summary>
    ''' Fills lv with a numbered, striped row for each record the command reads, showing the named
    ''' columns; a name starting with "#" is an amount and is shown with group separators.
    ''' </summary>
    Public Sub IsiList(ByVal lv As ListView, ByVal perintah As SQLiteCommand, ByVal ParamArray kolom() As String)
        lv.Items.Clear()
        Dim dt As New DataTable
        Using adapter As New SQLiteDataAdapter(perintah)
            adapter.Fill(dt)
        End Using
        For i = 0 To dt.Rows.Count - 1
            Dim baris = lv.Items.Add(CStr(i + 1))
            For Each k In kolom
                Dim nilai = dt.Rows(i)(k.TrimStart("#"c))
                If IsDBNull(nilai) Then
                    baris.SubItems.Add("")
                ElseIf k.StartsWith("#") Then
                    baris.SubItems.Add(FormatNumber(nilai, 0, TriState.True))
                Else
                    baris.SubItems.Add(CStr(nilai))
                End If
            Next
            baris.BackColor = If(i Mod 2 = 0, Color.WhiteSmoke, Color.White)
        Next
    End Sub

    ''' <summary>
    ''' One tick of a list screen's reload run on Main's progress bar: the list reloads at 50, and
    ''' at 100 the bar is reset and hidden and the timer stops.
    ''' </summary>
    Public Sub ProgresMuat(ByVal timer As Timer, ByVal muat As Action)
        With Main.TSProgressBar
            .Visible = True
            .Value = .Value + 1
            If .Value = 50 Then
                muat()
            ElseIf .Value = 100 Then
                .Value = 0
                timer.Enabled = False
                .Visible = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Asks first, then runs each statement with @id and shows the delete notice. True when the
    ''' rows were deleted.
    ''' </summary>
    Public Function HapusData(ByVal pertanyaan As String, ByVal id As String, ByVal ParamArray perintah() As String) As Boolean
        If MessageBox.Show(pertanyaan, "Konfirmasi", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Return False
        Connect()
        For Each perintahSql In perintah
            Using c As New SQLiteCommand(perintahSql, conn)
                c.Parameters.AddWithValue("@id", id)
                c.ExecuteNonQuery()
            End Using
        Next
        conn.Close()
        notif("delete")
        Return True
    End Function

    ''' <summary>
    ''' Loads the cash accounts into a combo (Key name, Value id) and selects the one with the
    ''' given id, else the first, as add_capital does.
    ''' </summary>
    Public Sub IsiKas(ByVal combo As ComboBox, ByVal id As String)
        combo.Items.Clear()
        Connect()
        Dim dt As New DataTable
        Using adapter As New SQLiteDataAdapter("select * from cashs order by name asc", conn)
            adapter.Fill(dt)
        End Using
        conn.Close()
        For i = 0 To dt.Rows.Count - 1
            combo.Items.Add(New DictionaryEntry(dt.Rows(i)("name"), dt.Rows(i)("id")))
            If CStr(dt.Rows(i)("id")) = id Then combo.SelectedIndex = i
        Next
        If combo.SelectedIndex < 0 And combo.Items.Count > 0 Then combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Keeps an amount box grouped as the user types; empty becomes 0. Setting Text re-enters the
    ''' box's TextChanged, where the grouped text formats to itself, so it stops; the caret goes
    ''' back to the end. Text that is no number, such as pasted letters, is left for the save to
    ''' report.
    ''' </summary>
    Public Sub FormatAngka(ByVal kotak As TextBox)
        If kotak.Text = "" Then
            kotak.Text = 0
        ElseIf IsNumeric(kotak.Text) Then
            kotak.Text = FormatNumber(kotak.Text, 0, TriState.True)
            kotak.Select(kotak.Text.Length, 0)
        End If
    End Sub
End Module
