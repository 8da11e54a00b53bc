''' <summary>
''' A pick-list dialog that shows rows of the items table in a ListView and, on a double-click, puts
''' the chosen item into the items combo box of the screen that asked for it. On load the search box
''' is cleared and the three columns are built. Tampil then shows either the full list or a name
''' search, and every change to the search text runs it again. Both list routines use the shared
''' connection and command, number rows from 1 and stripe them. A double-click reads the Id column
''' and hands it to dtcmb_items, which reads that row again, fills the caller's combo box and closes
''' the dialog.
''' </summary>
Public Class SelectItems
    ''' <summary>
    ''' The caller's combo box is cleared and then given one DictionaryEntry, with the name as Key
    ''' and the id as Value, selected at index 0. If several rows matched, only the last one stays.
    ''' On Error Resume Next skips any failing line, so Me.Close is still reached.
    ''' </summary>
    Private Sub dtcmb_items(id As Integer)
        On Error Resume Next
        Dim i As Integer = 0

        Call Connect()
        cmd = New SQLite.SQLiteCommand("select * from items where id = '" & id & "' order by name asc", conn)
        Dim da As New SQLite.SQLiteDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            If id = dt.Rows(i)("id") Then
                ' Only the values "add_stores" and "add_used_items" fill a combo box; any other
                ' value, including the default "-", fills nothing, though the dialog still closes.
                ' The screen that asked is Main's active MDI child: Main, Stores and used_item_lists
                ' open new add_stores and add_used_items forms, not the default instances.
                If idTxt.Text = "add_stores" Then
                    CType(Main.ActiveMdiChild, add_stores).itemsCmb.Items.Clear()
                    CType(Main.ActiveMdiChild, add_stores).itemsCmb.Items.Add(New DictionaryEntry With {.Key = dt.Rows(i)("name"), .Value = dt.Rows(i)("id")})
                    CType(Main.ActiveMdiChild, add_stores).itemsCmb.SelectedIndex = 0
                End If
                If idTxt.Text = "add_used_items" Then
                    CType(Main.ActiveMdiChild, add_used_items).itemsCmb.Items.Clear()
                    CType(Main.ActiveMdiChild, add_used_items).itemsCmb.Items.Add(New DictionaryEntry With {.Key = dt.Rows(i)("name"), .Value = dt.Rows(i)("id")})
                    CType(Main.ActiveMdiChild, add_used_items).itemsCmb.SelectedIndex = 0
                End If
            End If
        Next
        Me.Close()
    End Sub
    Public Sub header_lv()
        ' This guard keeps repeated calls from adding the No, Id and Item columns twice.
        If lv.Columns.Count > 0 Then Exit Sub
        lv.Columns.Add("No", 40, HorizontalAlignment.Center)
        lv.Columns.Add("Id", 70, HorizontalAlignment.Center)
        lv.Columns.Add("Item", 203, HorizontalAlignment.Center)
    End Sub

    Public Sub Tampil_Semua()
        Try
            lv.Items.Clear()
            Connect()
            cmd = New SQLite.SQLiteCommand("SELECT * FROM items ORDER BY name ASC", conn)
            da = New SQLite.SQLiteDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            ' j is only the display number shown in the No column; the first row shows 1, whatever
            ' its id is.
            Dim j = 1
            For i = 0 To dt.Rows.Count - 1
                With lv
                    .Items.Add(j)
                    With .Items(.Items.Count - 1).SubItems
                        ' A DBNull becomes an empty string. SubItems(1) is the Id column that the
                        ' double-click handler reads.
                        .Add(IIf(IsDBNull(dt.Rows(i)("id")) = True, "", dt.Rows(i)("id")))
                        .Add(IIf(IsDBNull(dt.Rows(i)("name")) = True, "", dt.Rows(i)("name")))
                    End With
                End With
                j += 1
            Next
            conn.Close()
            WarnaListview(Me.lv)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Public Sub Tampil_Search()
        Try
            lv.Items.Clear()
            Connect()
            cmd = New SQLite.SQLiteCommand("SELECT * FROM items WHERE name LIKE @search ORDER BY name ASC", conn)
            ' The % on both sides matches the text anywhere in the name, so "ab" finds "cab". The
            ' parameter keeps the typed text out of the SQL string.
            cmd.Parameters.AddWithValue("@search", "%" & searchTxt.Text & "%")
            da = New SQLite.SQLiteDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            Dim j = 1
            For i = 0 To dt.Rows.Count - 1
                With lv
                    .Items.Add(j)
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(dt.Rows(i)("id")) = True, "", dt.Rows(i)("id")))
                        .Add(IIf(IsDBNull(dt.Rows(i)("name")) = True, "", dt.Rows(i)("name")))
                    End With
                End With
                j += 1
            Next
            conn.Close()
            WarnaListview(Me.lv)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
    Private Sub WarnaListview(ByVal lv As ListView)
        Try
            For Each row As ListViewItem In lv.Items
                ' Rows at even indexes get WhiteSmoke, so the row numbered 1 (index 0) is shaded
                ' and the row numbered 2 is white.
                If row.Index Mod 2 = 0 Then
                    row.BackColor = Color.WhiteSmoke
                Else
                    row.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub
    Private Sub Tampil()
        ' An empty search box shows every item; any other text filters by name.
        If searchTxt.Text = "" Then
            Tampil_Semua()
        Else
            Tampil_Search()
        End If
    End Sub
    Private Sub SelectItems_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        searchTxt.Text = ""
        header_lv()
        Tampil()
    End Sub

    Private Sub searchTxt_TextChanged(sender As Object, e As EventArgs) Handles searchTxt.TextChanged
        Tampil()
    End Sub

    Private Sub lv_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles lv.MouseDoubleClick
        ' This takes the first selected row and converts its Id text to Integer before querying
        ' that item.
        Dim id As Integer = lv.SelectedItems(0).SubItems(1).Text
        dtcmb_items(id)
    End Sub
End Class
