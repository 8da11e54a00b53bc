' Lists the items stocked by one store in a five-column ListView, loading them from SQLite by
' joining store_items to items. The form's Load event adds the columns, and Tampil(id) then
' reloads and stripes the rows for the given store id. Each row's text and four subitems line up
' with the five columns that header_lv adds.
Imports System.Data.SQLite
Imports System.Globalization

Public Class Store_items
    Sub header_lv()
        ' Columns are added only when none exist, so calling this again never duplicates the
        ' headers.
        If lv.Columns.Count <= 0 Then
            lv.Columns.Add("Id", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Bahan / Item", 300, HorizontalAlignment.Left)
            lv.Columns.Add("Harga", 150, HorizontalAlignment.Right)
            lv.Columns.Add("Qty", 100, HorizontalAlignment.Center)
            lv.Columns.Add("Total Harga", 150, HorizontalAlignment.Right)
        End If

    End Sub
    Private Sub WarnaListview(ByVal lv As ListView)

        Try
            For Each item As ListViewItem In lv.Items
                ' Even indexes (0, 2, 4…) get WhiteSmoke and odd ones get White, giving
                ' alternating row stripes.
                If item.Index Mod 2 = 0 Then
                    item.BackColor = Color.WhiteSmoke
                Else
                    item.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub

    Public Sub Tampil(id As String)
        Try
            Call Connect()
            lv.Items.Clear()
            cmd = New SQLiteCommand("SELECT * FROM store_items INNER JOIN items ON store_items.item_id = items.id WHERE store_items.store_id = @id order by store_items.id ASC", conn)
            cmd.Parameters.AddWithValue("@id", id)
            da = New SQLiteDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            For i As Integer = 0 To dt.Rows.Count - 1
                With lv
                    ' Both joined tables have an id column, so the DataTable names the second one,
                    ' items.id, "id1".
                    .Items.Add(IIf(IsDBNull(dt.Rows(i).Item("id1")) = True, "", dt.Rows(i).Item("id1")))
                    With .Items(.Items.Count - 1).SubItems
                        .Add(IIf(IsDBNull(dt.Rows(i).Item("name")) = True, "", dt.Rows(i).Item("name")))
                        ' Price is rounded to zero decimals with digit grouping, and a null price
                        ' shows as an empty cell.
                        .Add(If(IsDBNull(dt.Rows(i).Item("price")) = True, "", FormatNumber(dt.Rows(i).Item("price"), 0, TriState.True)))
                        ' Quantity is read with en-US rules and shown with id-ID grouping, so a
                        ' stored "1234.5" displays as "1.234,50". A null quantity makes Parse
                        ' throw, which jumps to the Catch below and leaves the list partly filled.
                        Dim qty As Decimal = Decimal.Parse(dt.Rows(i).Item("quantity").ToString(), CultureInfo.GetCultureInfo("en-US"))
                        .Add(qty.ToString("N", CultureInfo.GetCultureInfo("id-ID")))
                        .Add(If(IsDBNull(dt.Rows(i).Item("total_price")) = True, "", FormatNumber(dt.Rows(i).Item("total_price"), 0, TriState.True)))
                    End With

                End With
            Next
            conn.Close()
            Call WarnaListview(lv)
        Catch ex As Exception
            Call notif("error", ex.Message)
        End Try
    End Sub
    Private Sub Store_items_Load(sender As Object, e As EventArgs) Handles Me.Load
        header_lv()
    End Sub
End Class
