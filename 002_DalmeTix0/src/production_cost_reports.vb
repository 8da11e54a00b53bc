''' <summary>
''' Builds a production cost report for the date range picked in fromDate and toDate, in one of two
''' modes chosen in modeCmb. The Button1 handler resets the progress bar and then fills the ListView
''' lv: either one row per production cost entry, or one row per cost type with its summed total.
''' Both fill routines record the row count in barMax and step the Bar routine once per row. The
''' Button2 handler exports the current rows through LoadXML to an XML file and an XSD schema beside
''' the executable, then opens print_pcr as a dialog.
''' </summary>
Public Class production_cost_reports

    ''' <summary>
    ''' Row count of the last query; the fill routines set it before calling Bar, and Bar uses it as
    ''' the progress bar maximum.
    ''' </summary>
    Dim barMax As Integer = 0

    Sub header_lv()
        ' The form can be loaded more than once, and this guard stops the columns being added a
        ' second time.
        If lv.Columns.Count > 0 Then Exit Sub
        lv.Columns.Add("N0", 30, HorizontalAlignment.Center)
        ' Zero width hides this column, but Tampil_List_Total reads the cost type id from it as
        ' SubItems(1).
        lv.Columns.Add("Id Jenis Biaya", 0)
        lv.Columns.Add("Jenis Biaya", 430)
        lv.Columns.Add("Total", 120, HorizontalAlignment.Right)
    End Sub

    Private Sub WarnaListview(ByVal lv As ListView)
        Try
            For Each row As ListViewItem In lv.Items
                ' Row indexes start at 0, so rows 0, 2, 4 get WhiteSmoke and rows 1, 3, 5 get
                ' White.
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

    Private Sub production_cost_reports_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Resets the list, the mode and the note so the next opening starts empty.
        lv.Items.Clear()
        modeCmb.SelectedIndex = -1
        noteTxt.Text = "Note*:"
    End Sub

    Private Sub production_cost_reports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call header_lv()
    End Sub

    'tampil semua jenis biaya beserta total biayanya
    Private Sub Tampil_List()
        Try
            Dim ds As DataTable
            Dim i As Integer
            Dim no As Integer

            lv.Items.Clear()
            Connect()

            ' BETWEEN compares these yyyy-MM-dd strings inclusively at both ends. For 2 to 5
            ' March, entries dated on the 2nd and on the 5th are both included.
            Dim fd1 As String = fromDate.Value.ToString("yyyy-MM-dd")
            Dim td1 As String = toDate.Value.ToString("yyyy-MM-dd")

            ' Both tables have an id column. When the adapter fills the DataTable it renames the
            ' second one, the cost_types id, to id1, which is the name read below.
            cmd = New SQLite.SQLiteCommand("SELECT * FROM production_cost_lists INNER JOIN cost_types ON production_cost_lists.ct_id = cost_types.id WHERE production_cost_lists.date BETWEEN @fd1 and @td1 order by id ASC", conn)
            cmd.Parameters.AddWithValue("@fd1", fd1)
            cmd.Parameters.AddWithValue("@td1", td1)
            da = New SQLite.SQLiteDataAdapter(cmd)
            ds = New DataTable
            da.Fill(ds)
            barMax = ds.Rows.Count

            no = 1
            For i = 0 To ds.Rows.Count - 1
                With lv
                    .Items.Add(no)
                    With .Items(.Items.Count - 1).SubItems
                        ' A DBNull value would not display, so each nullable field becomes an
                        ' empty string.
                        .Add(IIf(IsDBNull(ds.Rows(i)("id1")), "", ds.Rows(i)("id1")))
                        .Add(IIf(IsDBNull(ds.Rows(i)("cost_name")), "", ds.Rows(i)("cost_name")))
                        .Add(If(IsDBNull(ds.Rows(i)("grand_total")), "", FormatNumber(ds.Rows(i)("grand_total"), 0, TriState.True)))
                    End With
                End With
                Call Bar(no)
                no = no + 1
            Next
            conn.Close()

            Call WarnaListview(lv)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    'tampil jenis biaya beserta total biayanya dalam 1 listview
    Private Sub Tampil_List_Total()
        Try
            Dim ds As DataTable
            Dim i As Integer
            Dim no As Integer

            lv.Items.Clear()
            Connect()

            Dim fd1 As String = fromDate.Value.ToString("yyyy-MM-dd")
            Dim td1 As String = toDate.Value.ToString("yyyy-MM-dd")

            ' Reads every cost type, whatever the date range. Types with no cost in the range are
            ' removed after the loop.
            cmd = New SQLite.SQLiteCommand("SELECT * FROM cost_types order by cost_name ASC", conn)
            da = New SQLite.SQLiteDataAdapter(cmd)
            ds = New DataTable
            da.Fill(ds)
            barMax = ds.Rows.Count

            no = 1
            For i = 0 To ds.Rows.Count - 1
                With lv
                    .Items.Add(no)
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(ds.Rows(i)("id")), "", ds.Rows(i)("id")))
                        .Add(IIf(IsDBNull(ds.Rows(i)("cost_name")), "", ds.Rows(i)("cost_name")))

                        Dim cmd1 As New SQLite.SQLiteCommand("SELECT SUM(grand_total) as totalPro From production_cost_lists WHERE date BETWEEN @fd1 and @td1 AND ct_id = @ctId", conn)
                        cmd1.Parameters.AddWithValue("@fd1", fd1)
                        cmd1.Parameters.AddWithValue("@td1", td1)
                        ' lv is cleared at the start and gets one item per row, so item i is the
                        ' row added in this pass, and its hidden column holds the cost type id.
                        cmd1.Parameters.AddWithValue("@ctId", lv.Items(i).SubItems(1).Text)
                        ' SUM gives NULL when no entry matches, which counts as 0.
                        Dim v1 As Decimal = IIf(IsDBNull(cmd1.ExecuteScalar), 0, cmd1.ExecuteScalar)

                        ' A zero or negative sum is marked "Null" so the loop below can remove
                        ' that row.
                        If v1 > 0 Then
                            .Add(FormatNumber(v1, 0, TriState.True))
                        Else
                            .Add("Null")
                        End If
                        cmd1.Dispose()
                    End With
                End With
                Call Bar(no)
                no = no + 1
            Next

            ' Walks backwards because each removal moves every later item down one index. Walking
            ' forwards would skip the item that follows each removed one.
            For i = lv.Items.Count - 1 To 0 Step -1
                For j As Integer = lv.Items(i).SubItems.Count - 1 To 0 Step -1
                    If lv.Items(i).SubItems(j).Text = "Null" Then
                        lv.Items(i).Remove()
                        Exit For
                    End If
                Next
            Next
            conn.Close()

            Call WarnaListview(lv)
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub fromDate_ValueChanged(sender As Object, e As EventArgs) Handles fromDate.ValueChanged
        If fromDate.Value > toDate.Value Then
            notif("warning", "Tanggal Awal lebih tinggi dari Tanggal Akhir, pilih rentang waktu minimal 1 hari !")
            ' Pulls the start date back to the end date. For example, a start of the 10th with an
            ' end of the 8th becomes the 8th.
            fromDate.Value = toDate.Value
        Else
        End If
    End Sub

    Private Sub toDate_ValueChanged(sender As Object, e As EventArgs) Handles toDate.ValueChanged
        If toDate.Value < fromDate.Value Then
            notif("warning", "Tanggal Akhir lebih rendah dari Tanggal Awal, pilih rentang waktu minimal 1 hari !")
            ' Moves the end date to one day after the start, so a start of the 10th gives an end
            ' of the 11th.
            toDate.Value = fromDate.Value.AddDays(1)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty mode text means nothing has been chosen. Index 0 selects the per-entry list,
        ' and any other index selects the per-type totals.
        If modeCmb.Text = "" Then
            notif("warning", "Pilih mode terlebih dahulu !")
        Else
            Call Clear_Bar()
            If modeCmb.SelectedIndex = 0 Then
                Call Tampil_List()
            Else
                Call Tampil_List_Total()
            End If
        End If
    End Sub

    Private Sub modeCmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles modeCmb.SelectedIndexChanged
        If modeCmb.SelectedIndex = 0 Then
            noteTxt.Text = "Note* : Mode ini menampilkan semua list data biaya produksi berdasarkan priode waktu yang dipilih"
        Else
            noteTxt.Text = "Note* : Mode ini menampilkan semua jenis biaya produksi beserta total biayanya berdasarkan priode waktu yang dipilih"
        End If
    End Sub

    Private Sub Bar(ByVal nilai As Integer)
        ' Any error from setting the bar is ignored, so the fill loops keep running.
        On Error Resume Next
        pbar.Visible = True
        pbar.Maximum = barMax
        ' With barMax = 3, the calls Bar(1), Bar(2) and Bar(3) move the bar to 1, 2 and 3. Once it
        ' reaches barMax it stays there.
        If pbar.Value < barMax Then
            pbar.Value = nilai
        Else
            If pbar.Value = barMax Then
                pbar.Value = barMax
            End If
        End If
    End Sub

    Private Sub Clear_Bar()
        ' Called before each fill so the bar does not begin at the end value left by the last run.
        pbar.Value = 0
        pbar.Visible = False
    End Sub

    Sub LoadXML()
        Try
            Dim row As DataRow = Nothing
            Using ds As DataSet = New DataSet("LapBiayaProduksi")
                Using t As DataTable = New DataTable("DataBaiya")
                    t.Columns.Add("No", GetType(String))
                    t.Columns.Add("Jenis_Biaya", GetType(String))
                    t.Columns.Add("Total", GetType(String))
                    ds.Tables.Add(t)

                    With lv
                        Dim jum As Integer = .Items.Count
                        For c = 0 To jum - 1
                            row = ds.Tables(0).NewRow
                            ' Copies sub-items 0, 2 and 3, which are the number, the cost type
                            ' name and the total, and leaves out the hidden id column.
                            row(0) = .Items(c).SubItems(0).Text
                            row(1) = .Items(c).SubItems(2).Text
                            row(2) = .Items(c).SubItems(3).Text

                            ds.Tables(0).Rows.Add(row)
                        Next
                    End With
                End Using
                Dim a As String = Application.StartupPath & "\" & "lapBiayaProduksi.xml"
                ' WriteSchema embeds the column definitions in the file, so reading it back
                ' restores the three string columns.
                ds.WriteXml(a, XmlWriteMode.WriteSchema)
            End Using
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If lv.Items.Count > 0 Then
            Call LoadXML()
            Dim ds As DataSet = New DataSet
            ' Reads the file LoadXML wrote, in the program's folder.
            ds.ReadXml(Application.StartupPath & "\lapBiayaProduksi.xml")
            ' Reads the XML file and writes its schema as a separate XSD file beside it before
            ' opening the print dialog.
            ds.WriteXmlSchema(Application.StartupPath & "\lapBiayaProduksi.xsd")
            print_pcr.ShowDialog(Me)
        Else
            notif("warning", "Tidak ada item di list")
        End If
    End Sub
End Class
