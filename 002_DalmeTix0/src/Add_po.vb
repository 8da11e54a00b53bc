' Runs a form for entering and editing purchase orders, with their order lines, in a SQLite
' database. Lookup combo boxes are filled from their tables as DictionaryEntry items: the Key is
' the shown name and the Value is the row id. Order lines are collected in the ListView lv with
' hidden id columns and then written to po_items after the purchase_orders row. The caption of
' savebtn acts as the mode: "Simpan" inserts a new PO and "Update" rewrites the one loaded by
' Tampil_Edit. After a load or a save, Timer1 drives a progress bar on Main, and at its midpoint
' it resets the form for a new PO.
Imports System.IO
Imports System.Data.SQLite

Public Class Add_po

    ''' <summary>
    ''' The id is year, day and month, then hour on the 24-hour clock, minute and second: 14 digits.
    ''' clear() replaces it before a new PO is shown.
    ''' </summary>
    Dim ids As String = IdBaru()
    ''' <summary>
    ''' Toggles between 0 and 1 on each Timer2 tick so that modeTxt alternates between its two
    ''' background colours.
    ''' </summary>
    Dim colors As Integer = 0

    ''' <summary>
    ''' The date part and the time part come from two separate reads of the clock. Neither part is
    ''' padded beyond its format, so every id has the same 8 plus 6 digit length.
    ''' </summary>
    Private Function IdBaru() As String
        Return Format(Now(), "yyyyddMM") & Format(Now(), "HHmmss")
    End Function

    ''' <summary>
    ''' Inserts the order lines under idTxt's id. Item ids are the PO id followed by the row
    ''' index: a PO id of 1000 gives items 10000, 10001 and 10002, so they cannot meet another
    ''' PO's.
    ''' </summary>
    Private Sub SimpanItem()
        ' The caller must already have opened conn through Connect() and must close it afterwards;
        ' both simpan and Up_date do this around the call. An empty list inserts nothing.
        For i = 0 To lv.Items.Count - 1
            ' This local ids shadows the form's ids field, so the field keeps the id that clear()
            ' drew.
            Dim ids As String = idTxt.Text & i

            Dim itemQuery As String = "INSERT INTO po_items(id,po_id,order_type_id,size_id,qty)values(@id,@po_id,@order_type_id,@size_id,@qty)"
            cmd = New SQLiteCommand(itemQuery, conn)
            cmd.Parameters.AddWithValue("@id", ids)
            cmd.Parameters.AddWithValue("@po_id", idTxt.Text)
            ' Columns 0 and 2 are the zero-width columns that header_lv creates. They hold the
            ' order type id and size id that addbtn_Click or Tampil_Edit put there, not the shown
            ' names.
            cmd.Parameters.AddWithValue("@order_type_id", lv.Items(i).SubItems(0).Text)
            cmd.Parameters.AddWithValue("@size_id", lv.Items(i).SubItems(2).Text)
            ' Grouping is turned off here, so a quantity shown as 1,250 is stored as 1250 where
            ' the comma is the group separator. Zero decimals are kept.
            cmd.Parameters.AddWithValue("@qty", FormatNumber(lv.Items(i).SubItems(4).Text, 0, , , TriState.False))
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Sizes the form from lebar() and tinggi() and then stretches lv to fill it. For example, if
    ''' lebar() is 1000 and lv.Left is 10, lv is 978 wide. The height leaves 170 pixels below lv.Top
    ''' for the bottom panel.
    ''' </summary>
    Private Sub responsive()
        Me.Width = lebar() + 15
        Me.Height = tinggi() + 15

        lv.Width = lebar() - (lv.Left + 12)
        lv.Height = tinggi() - (lv.Top + 170)

        panel.Width = lv.Width
        panel2.Width = lv.Width
        panel3.Width = lv.Width
        ' panel3 sits directly under lv, so it moves whenever lv's height changes.
        panel3.Top = lv.Top + lv.Height
        ' Keeps panel4 right-aligned inside panel3 with a 15-pixel margin.
        panel4.Left = panel3.Width - (panel4.Width + 15)
    End Sub

    Public Sub header_lv()
        ' Returns early when columns already exist, so a second load of the form does not add a
        ' second set of five columns.
        If lv.Columns.Count > 0 Then
            Exit Sub
        End If

        ' The id columns have width 0, so they stay hidden but still carry the ids that SimpanItem
        ' reads. The column order of type id, type name, size id, size name and qty is what the
        ' SubItems indexes 0 to 4 rely on throughout this class.
        lv.Columns.Add("Id Jenis Order", 0, HorizontalAlignment.Center)
        lv.Columns.Add("Jenis Order", 300, HorizontalAlignment.Left)
        lv.Columns.Add("Id Ukuran", 0, HorizontalAlignment.Center)
        lv.Columns.Add("Ukuran", 150, HorizontalAlignment.Center)
        lv.Columns.Add("Qty", 100, HorizontalAlignment.Center)
    End Sub

    ''' <summary>
    ''' Stripes the rows by index: even rows, starting with row 0, get WhiteSmoke and odd rows get
    ''' White. It is called only after Tampil_Edit fills the list, so rows added by addbtn keep
    ''' their default colour.
    ''' </summary>
    Private Sub WarnaListview(ByVal lv As ListView)
        Try
            For Each itm As ListViewItem In lv.Items
                If itm.Index Mod 2 = 0 Then
                    itm.BackColor = Color.WhiteSmoke
                Else
                    itm.BackColor = Color.White
                End If
            Next
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills custCmb from customers in name order and selects the entry whose id matches id. The
    ''' text "null" selects the first entry. An id that matches nothing also leaves idx at 0, so the
    ''' first entry is selected as well. Because of On Error Resume Next, a failing statement is
    ''' skipped: for example, setting SelectedIndex to 0 on an empty table fails without any
    ''' message.
    ''' </summary>
    Public Sub dtcmb_customers(ByVal id As String)
        On Error Resume Next
        Dim slct As SQLiteDataAdapter
        Dim dt As DataTable
        Dim idx As Integer = 0
        custCmb.Items.Clear()

        Connect()
        cmd = New SQLiteCommand("select * from customers order by name asc", conn)
        slct = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        slct.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            ' Key is the shown name and Value is the id. Later code reads them through late-bound
            ' SelectedItem.Key and SelectedItem.Value.
            custCmb.Items.Add(New DictionaryEntry(dt.Rows(i).Item("name"), dt.Rows(i).Item("id")))
            ' The string id is compared with the column value by late binding. If several rows
            ' matched, the last one would win.
            If id = dt.Rows(i).Item("id") Then
                idx = i
            End If
        Next

        If id = "null" Then
            custCmb.SelectedIndex = 0
        Else
            custCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Fills cashsCmb from cashs in name order. It uses the same selection rules as
    ''' dtcmb_customers, including "null" and an unmatched id both selecting the first entry.
    ''' </summary>
    Public Sub dtcmb_cashs(ByVal id As String)
        On Error Resume Next
        Dim slct As SQLiteDataAdapter
        Dim dt As DataTable
        Dim idx As Integer = 0
        cashsCmb.Items.Clear()

        Connect()
        cmd = New SQLiteCommand("select * from cashs order by name asc", conn)
        slct = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        slct.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            cashsCmb.Items.Add(New DictionaryEntry(dt.Rows(i).Item("name"), dt.Rows(i).Item("id")))
            If id = dt.Rows(i).Item("id") Then
                idx = i
            End If
        Next

        If id = "null" Then
            cashsCmb.SelectedIndex = 0
        Else
            cashsCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Fills modelCmb from models, shown and sorted by the model column. Its selection rules match
    ''' dtcmb_customers.
    ''' </summary>
    Public Sub dtcmb_models(ByVal id As String)
        On Error Resume Next
        Dim slct As SQLiteDataAdapter
        Dim dt As DataTable
        Dim idx As Integer = 0
        modelCmb.Items.Clear()

        Connect()
        cmd = New SQLiteCommand("select * from models order by model asc", conn)
        slct = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        slct.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            modelCmb.Items.Add(New DictionaryEntry(dt.Rows(i).Item("model"), dt.Rows(i).Item("id")))
            If id = dt.Rows(i).Item("id") Then
                idx = i
            End If
        Next

        If id = "null" Then
            modelCmb.SelectedIndex = 0
        Else
            modelCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Fills typeCmb from types, shown and sorted by printing_type. An id of "null" or an unknown
    ''' id selects the first entry.
    ''' </summary>
    Public Sub dtcmb_types(ByVal id As String)
        On Error Resume Next
        Dim slct As SQLiteDataAdapter
        Dim dt As DataTable
        Dim idx As Integer = 0
        typeCmb.Items.Clear()

        Connect()
        cmd = New SQLiteCommand("select * from types order by printing_type asc", conn)
        slct = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        slct.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            typeCmb.Items.Add(New DictionaryEntry(dt.Rows(i).Item("printing_type"), dt.Rows(i).Item("id")))
            If id = dt.Rows(i).Item("id") Then
                idx = i
            End If
        Next

        If id = "null" Then
            typeCmb.SelectedIndex = 0
        Else
            typeCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Fills labelCmb from labels, shown and sorted by printing_label, with the same selection
    ''' rules.
    ''' </summary>
    Public Sub dtcmb_labels(ByVal id As String)
        On Error Resume Next
        Dim slct As SQLiteDataAdapter
        Dim dt As DataTable
        Dim idx As Integer = 0
        labelCmb.Items.Clear()

        Connect()
        cmd = New SQLiteCommand("select * from labels order by printing_label asc", conn)
        slct = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        slct.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            labelCmb.Items.Add(New DictionaryEntry(dt.Rows(i).Item("printing_label"), dt.Rows(i).Item("id")))
            If id = dt.Rows(i).Item("id") Then
                idx = i
            End If
        Next

        If id = "null" Then
            labelCmb.SelectedIndex = 0
        Else
            labelCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Fills pressCmb from press, shown and sorted by printing_press, with the same selection
    ''' rules.
    ''' </summary>
    Public Sub dtcmb_press(ByVal id As String)
        On Error Resume Next
        Dim slct As SQLiteDataAdapter
        Dim dt As DataTable
        Dim idx As Integer = 0
        pressCmb.Items.Clear()

        Connect()
        cmd = New SQLiteCommand("select * from press order by printing_press asc", conn)
        slct = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        slct.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            pressCmb.Items.Add(New DictionaryEntry(dt.Rows(i).Item("printing_press"), dt.Rows(i).Item("id")))
            If id = dt.Rows(i).Item("id") Then
                idx = i
            End If
        Next

        If id = "null" Then
            pressCmb.SelectedIndex = 0
        Else
            pressCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Fills ordersTypeCmb from order_types, shown and sorted by order_type. This combo and sizeCmb
    ''' feed addbtn_Click rather than the purchase_orders row.
    ''' </summary>
    Public Sub dtcmb_orders_types(ByVal id As String)
        On Error Resume Next
        Dim slct As SQLiteDataAdapter
        Dim dt As DataTable
        Dim idx As Integer = 0
        ordersTypeCmb.Items.Clear()

        Connect()
        cmd = New SQLiteCommand("select * from order_types order by order_type asc", conn)
        slct = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        slct.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            ordersTypeCmb.Items.Add(New DictionaryEntry(dt.Rows(i).Item("order_type"), dt.Rows(i).Item("id")))
            If id = dt.Rows(i).Item("id") Then
                idx = i
            End If
        Next

        If id = "null" Then
            ordersTypeCmb.SelectedIndex = 0
        Else
            ordersTypeCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Fills sizeCmb from sizes, ordered by the size column. Its selections become the size ids
    ''' stored in the hidden list column 2.
    ''' </summary>
    Public Sub dtcmb_size(ByVal id As String)
        On Error Resume Next
        Dim slct As SQLiteDataAdapter
        Dim dt As DataTable
        Dim idx As Integer = 0
        sizeCmb.Items.Clear()

        Connect()
        cmd = New SQLiteCommand("select * from sizes order by size asc", conn)
        slct = New SQLiteDataAdapter(cmd)
        dt = New DataTable
        slct.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            sizeCmb.Items.Add(New DictionaryEntry(dt.Rows(i).Item("size"), dt.Rows(i).Item("id")))
            If id = dt.Rows(i).Item("id") Then
                idx = i
            End If
        Next

        If id = "null" Then
            sizeCmb.SelectedIndex = 0
        Else
            sizeCmb.SelectedIndex = idx
        End If
    End Sub

    ''' <summary>
    ''' Only lays out the form and starts Timer1. The combo boxes are filled and the fields cleared
    ''' later, on Timer1's 50th step, and only in "Simpan" mode.
    ''' </summary>
    Private Sub Add_po_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        responsive()
        header_lv()
        Timer1.Enabled = True
        dateTxt.Enabled = True
    End Sub

    ''' <summary>
    ''' Draws a fresh id and resets every input for a new PO, including the picture, the checkboxes
    ''' and the order lines. It does not refill the combo boxes; Timer1_Tick does that right after
    ''' calling it.
    ''' </summary>
    Private Sub clear()
        ids = IdBaru()
        panel.Text = "ID : " & ids
        idTxt.Text = ids

        colorTxt.Text = ""
        materialTxt.Text = ""
        cut_patternTxt.Text = ""
        catalogTxt.Text = ""
        noteTxt.Text = ""
        labelSew.Text = ""
        ribSew.Text = ""
        stickSew.Text = ""
        oppSew.Text = ""
        hantagTxt.Text = ""
        pricetagTxt.Text = ""
        hangerTxt.Text = ""
        opppackingTxt.Text = ""
        ' The grand total and the down payment restart at 0 and the line quantity restarts at 1.
        gtotalTxt.Text = 0
        qtyTxt.Text = "1"
        dpTxt.Text = 0
        lv.Items.Clear()

        ' A picture is always present after clearing, which simpan needs because it copies
        ' pct_gambar.Image into a new Bitmap.
        pct_gambar.Image = My.Resources.noimage

        modeTxt.Visible = False
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        finishDateTxt.Value = Now()
    End Sub

    ''' <summary>
    ''' Each tick adds 1 to Main's progress bar. At 50 the form is reset, and at 100 the bar is
    ''' zeroed and hidden and the timer stops, so a later Timer1.Enabled = True replays the whole
    ''' cycle.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Main.TSProgressBar.Visible = True
            Main.TSProgressBar.Value = Main.TSProgressBar.Value + 1

            If Main.TSProgressBar.Value = 50 Then
                ' In "Update" mode the fields are left as they are, so values already loaded by
                ' Tampil_Edit survive the load cycle.
                If savebtn.Text = "Simpan" Then
                    clear()
                    dtcmb_customers("null")
                    dtcmb_cashs("null")
                    dtcmb_models("null")
                    dtcmb_types("null")
                    dtcmb_labels("null")
                    dtcmb_press("null")
                    dtcmb_orders_types("null")
                    dtcmb_size("null")
                End If
                Me.Cursor = Cursors.Default

            ElseIf Main.TSProgressBar.Value = 100 Then
                ' Zeroing the value here lets the next cycle count up to 50 again.
                Main.TSProgressBar.Value = 0
                Timer1.Enabled = False
                Main.TSProgressBar.Visible = False
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a JPEG, then draws it stretched, ignoring aspect ratio, onto a white 480 by 640 canvas
    ''' with a 3-pixel white border. With On Error Resume Next, a file that cannot be read leaves
    ''' the drawing step failed, and the plain white canvas is still shown.
    ''' </summary>
    Private Sub getimgBtn1_Click(sender As Object, e As EventArgs) Handles getimgBtn1.Click
        On Error Resume Next
        Dim w As Integer = 480
        Dim h As Integer = 640
        Dim op As OpenFileDialog = New OpenFileDialog

        With op
            .FileName = ""
            .Filter = "File Jpg (*.jpg)|*.jpg"
            .FilterIndex = 1

            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            ' The image is read from the file's stream; the stream is not closed here.
            Dim img As Image = Image.FromStream(.OpenFile)
            Dim bmp As Bitmap = New Bitmap(w, h)
            Dim gfx As Graphics = Graphics.FromImage(bmp)

            With gfx
                .FillRectangle(Brushes.White, New Rectangle(0, 0, w, h))
                ' The source fills 474 by 634 pixels, that is 480 and 640 minus 3 pixels on each
                ' side.
                .DrawImage(img, 3, 3, w - 6, h - 6)
                .Flush()
                .Dispose()
            End With

            pct_gambar.Image = bmp
        End With
    End Sub

    ''' <summary>
    ''' Copies the ids selected in six combo boxes into Data_po's text boxes before showing it
    ''' modally. A combo with no selection makes its line fail, and that line is skipped by On Error
    ''' Resume Next.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        On Error Resume Next
        Data_po.jenisTxt.Text = typeCmb.SelectedItem.Value
        Data_po.labelTxt.Text = labelCmb.SelectedItem.Value
        Data_po.pressTxt.Text = pressCmb.SelectedItem.Value
        Data_po.modelTxt.Text = modelCmb.SelectedItem.Value
        Data_po.typeTxt.Text = ordersTypeCmb.SelectedItem.Value
        Data_po.sizeTxt.Text = sizeCmb.SelectedItem.Value
        Data_po.ShowDialog(Me)
    End Sub

    Private Sub dpTxt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dpTxt.KeyPress
        ' Lets only the digits 0 to 9 and Backspace through, so pasted text is the only way other
        ' characters can reach dpTxt.
        If Not (e.KeyChar >= "0" And e.KeyChar <= "9") And e.KeyChar <> ControlChars.Back Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' FormatAngka rewrites the shown amount on each change. simpan and Up_date remove the grouping
    ''' again with FormatNumber before saving.
    ''' </summary>
    Private Sub dpTxt_TextChanged(sender As Object, e As EventArgs) Handles dpTxt.TextChanged
        FormatAngka(dpTxt)
    End Sub

    ''' <summary>
    ''' The four checkboxes mirror into hidden text fields as "√" or empty. Those fields are what
    ''' gets saved into the packing columns, and Tampil_Edit tests for the same "√" when loading.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            hantagTxt.Text = "√"
        Else
            hantagTxt.Text = ""
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            pricetagTxt.Text = "√"
        Else
            pricetagTxt.Text = ""

        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            hangerTxt.Text = "√"
        Else
            hangerTxt.Text = ""

        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            opppackingTxt.Text = "√"
        Else
            opppackingTxt.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' The delete menu item is offered only when a row is selected at mouse release.
    ''' </summary>
    Private Sub lv_MouseUp(sender As Object, e As MouseEventArgs) Handles lv.MouseUp
        If lv.SelectedItems.Count > 0 Then
            HapusToolStripMenuItem.Visible = True
        Else
            HapusToolStripMenuItem.Visible = False
        End If
    End Sub

    Private Sub HapusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HapusToolStripMenuItem.Click
        If lv.SelectedItems.Count > 0 Then
            ' Only the first selected row is removed. The total is then recalculated, but the row
            ' stripes are not reapplied.
            lv.SelectedItems(0).Remove()
            gTotal()
        End If
    End Sub

    ''' <summary>
    ''' Sums the quantity column of every row. For example, rows of 12, 30 and 8 give 50. On Error
    ''' Resume Next skips any row whose text does not convert, and that row is left out of the
    ''' total.
    ''' </summary>
    Private Sub gTotal()
        On Error Resume Next
        Dim qty As Integer
        For i = 0 To lv.Items.Count - 1
            qty = qty + (FormatNumber(lv.Items(i).SubItems(4).Text, 0, TriState.True))
        Next
        gtotalTxt.Text = FormatNumber(qty, 0, TriState.True)
    End Sub

    ''' <summary>
    ''' Adds one order line per pair of order type and size, after checking that all three inputs
    ''' are filled. The ids of both combo boxes must convert to Integer; otherwise the exception is
    ''' reported through notif.
    ''' </summary>
    Private Sub addbtn_Click(sender As Object, e As EventArgs) Handles addbtn.Click
        Try
            If ordersTypeCmb.Text = "" Or sizeCmb.Text = "" Or qtyTxt.Text = "" Then
                notif("warning", "Data belum lengkap")
            Else
                Dim txt1 As String = ordersTypeCmb.SelectedItem.Key
                Dim val1 As Integer = ordersTypeCmb.SelectedItem.Value

                Dim txt2 As String = sizeCmb.SelectedItem.Key
                Dim val2 As Integer = sizeCmb.SelectedItem.Value

                For i = 0 To lv.Items.Count - 1
                    ' An existing row with the same type id and size id blocks the add. For
                    ' example, a row holding type 3 and size 5 rejects a second type 3, size 5
                    ' line. The user must delete that row and add it again to change its quantity.
                    If lv.Items(i).SubItems(0).Text = val1 And lv.Items(i).SubItems(2).Text = val2 Then
                        notif("warning", "[" & txt1 & "] ukuran [" & txt2 & "] sudah ada dalam daftar Pesanan." & vbCrLf & vbCrLf & "Jika data pesanan tidak sesuai , Silahkan tambahkan ulang dengan menghapus pesanan terlebih dahulu!")
                        Exit Sub
                    End If
                Next

                With lv
                    ' The five values are added in the column order fixed by header_lv: type id,
                    ' type name, size id, size name and formatted quantity.
                    .Items.Add(ordersTypeCmb.SelectedItem.Value)
                    .Items(.Items.Count - 1).SubItems.Add(ordersTypeCmb.SelectedItem.Key)
                    .Items(.Items.Count - 1).SubItems.Add(sizeCmb.SelectedItem.Value)
                    .Items(.Items.Count - 1).SubItems.Add(sizeCmb.SelectedItem.Key)
                    .Items(.Items.Count - 1).SubItems.Add(FormatNumber(qtyTxt.Text, 0, TriState.True))
                End With

                ' The quantity goes back to 1 for the next line, and the grand total is
                ' recalculated.
                qtyTxt.Text = 1
                gTotal()
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a new PO after the cekReg check and the required-field check. It writes the
    ''' purchase_orders row first and then its items over the same open connection. Any exception is
    ''' shown through notif, and the connection is left as it was at the point of failure.
    ''' </summary>
    Private Sub simpan()
        Try
            If cekReg("purchase_orders") = False Then
                notif("notreg", "")
            Else
                ' Catalog, note, the sewing fields and the three other combo boxes are not
                ' required here. A combo without a selection fails later, at SelectedItem.Value,
                ' and is reported as an error.
                If idTxt.Text = "0" Or custCmb.Text = "" Or modelCmb.Text = "" Or colorTxt.Text = "" Or _
                    materialTxt.Text = "" Or cut_patternTxt.Text = "" Or cashsCmb.Text = "" Then

                    notif("warning", "Data Belum Lengkap")
                Else
                    ' The id is drawn as the order is saved. clear() draws it within a second of
                    ' the order saved before, whose id or item ids (id + row) it may repeat.
                    idTxt.Text = IdBaru()
                    panel.Text = "ID : " & idTxt.Text
                    Connect()

                    ' Copies the current picture and re-encodes it as JPEG, whatever format it
                    ' had, before it is stored in the img column.
                    Dim gambarB As Bitmap = New Bitmap(pct_gambar.Image)
                    Dim byteArray As Byte()


                    Using gambar = New MemoryStream()
                        gambarB.Save(gambar, Imaging.ImageFormat.Jpeg)
                        byteArray = gambar.GetBuffer()
                    End Using

                    Dim query = "INSERT INTO purchase_orders(id,date,customer_id,model_id,fabric_color,material,cut_pattern,catalog,type_id,label_id,press_id," & _
                    "note,sew_label,sew_rib,sew_stick,sew_opp,packing_hantag,packing_pricetag,packing_hanger,packing_opp,finish_date,dp,cash_id,img)" & _
                    "values(@id,@date,@customer_id,@model_id,@fabric_color,@material,@cut_pattern,@catalog,@type_id,@label_id,@press_id," & _
                    "@note,@sew_label,@sew_rib,@sew_stick,@sew_opp,@packing_hantag,@packing_pricetag,@packing_hanger,@packing_opp,@finish_date,@dp,@cash_id,@img )"

                    cmd = New SQLiteCommand(query, conn)
                    cmd.Parameters.AddWithValue("@id", idTxt.Text)
                    ' Both dates are stored as yyyy-MM-dd text.
                    cmd.Parameters.AddWithValue("@date", dateTxt.Value.ToString("yyyy-MM-dd"))
                    cmd.Parameters.AddWithValue("@customer_id", Convert.ToString(custCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@model_id", Convert.ToString(modelCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@fabric_color", colorTxt.Text)
                    cmd.Parameters.AddWithValue("@material", materialTxt.Text)
                    cmd.Parameters.AddWithValue("@cut_pattern", cut_patternTxt.Text)
                    cmd.Parameters.AddWithValue("@catalog", catalogTxt.Text)
                    cmd.Parameters.AddWithValue("@type_id", Convert.ToString(typeCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@label_id", Convert.ToString(labelCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@press_id", Convert.ToString(pressCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@note", noteTxt.Text)
                    cmd.Parameters.AddWithValue("@sew_label", labelSew.Text)
                    cmd.Parameters.AddWithValue("@sew_rib", ribSew.Text)
                    cmd.Parameters.AddWithValue("@sew_stick", stickSew.Text)
                    cmd.Parameters.AddWithValue("@sew_opp", oppSew.Text)
                    cmd.Parameters.AddWithValue("@packing_hantag", hantagTxt.Text)
                    cmd.Parameters.AddWithValue("@packing_pricetag", pricetagTxt.Text)
                    cmd.Parameters.AddWithValue("@packing_hanger", hangerTxt.Text)
                    cmd.Parameters.AddWithValue("@packing_opp", opppackingTxt.Text)
                    cmd.Parameters.AddWithValue("@finish_date", finishDateTxt.Value.ToString("yyyy-MM-dd"))
                    ' Grouping is removed, so the down payment is stored as plain digits.
                    cmd.Parameters.AddWithValue("@dp", FormatNumber(dpTxt.Text, 0, , , TriState.False))
                    cmd.Parameters.AddWithValue("@cash_id", Convert.ToString(cashsCmb.SelectedItem.Value))
                    cmd.Parameters.Add(New SQLite.SQLiteParameter("@img", byteArray))
                    cmd.ExecuteNonQuery()

                    ' Runs while conn is still open from the header insert and uses the same idTxt
                    ' id as the header row.
                    SimpanItem()

                    notif("save", "")
                    conn.Close()
                    ' Restarting Timer1 with savebtn still showing "Simpan" makes its 50th step
                    ' clear the form and reload the combos for the next PO.
                    Timer1.Enabled = True
                End If
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites an existing PO. It updates the header row by idTxt's id and then replaces all of
    ''' its items. The checks and error handling are the same as in simpan.
    ''' </summary>
    Private Sub Up_date()
        Try
            If cekReg("purchase_orders") = False Then
                notif("notreg", "")
            Else
                If idTxt.Text = "0" Or custCmb.Text = "" Or modelCmb.Text = "" Or colorTxt.Text = "" Or _
                    materialTxt.Text = "" Or cut_patternTxt.Text = "" Or cashsCmb.Text = "" Then

                    notif("warning", "Data Belum Lengkap")
                Else
                    Connect()

                    Dim gambarB As Bitmap = New Bitmap(pct_gambar.Image)
                    Dim byteArray As Byte()


                    Using gambar = New MemoryStream()
                        gambarB.Save(gambar, Imaging.ImageFormat.Jpeg)
                        byteArray = gambar.GetBuffer()
                    End Using

                    Dim query As String = "UPDATE purchase_orders SET date = @date,customer_id = @customer_id,model_id =@model_id," & _
                        "fabric_color =@fabric_color,material =@material,cut_pattern =@cut_pattern,catalog =@catalog,type_id =@type_id," & _
                        "label_id =@label_id,press_id =@press_id,note =@note,sew_label =@sew_label,sew_rib =@sew_rib,sew_stick =@sew_stick," & _
                        "sew_opp =@sew_opp,packing_hantag =@packing_hantag,packing_pricetag =@packing_pricetag,packing_hanger =@packing_hanger," & _
                        "packing_opp =@packing_opp,finish_date =@finish_date,dp =@dp,cash_id =@cash_id,img =@img  WHERE id =@id"

                    cmd = New SQLiteCommand(query, conn)
                    cmd.Parameters.AddWithValue("@date", dateTxt.Value.ToString("yyyy-MM-dd"))
                    cmd.Parameters.AddWithValue("@customer_id", Convert.ToString(custCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@model_id", Convert.ToString(modelCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@fabric_color", colorTxt.Text)
                    cmd.Parameters.AddWithValue("@material", materialTxt.Text)
                    cmd.Parameters.AddWithValue("@cut_pattern", cut_patternTxt.Text)
                    cmd.Parameters.AddWithValue("@catalog", catalogTxt.Text)
                    cmd.Parameters.AddWithValue("@type_id", Convert.ToString(typeCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@label_id", Convert.ToString(labelCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@press_id", Convert.ToString(pressCmb.SelectedItem.Value))
                    cmd.Parameters.AddWithValue("@note", noteTxt.Text)
                    cmd.Parameters.AddWithValue("@sew_label", labelSew.Text)
                    cmd.Parameters.AddWithValue("@sew_rib", ribSew.Text)
                    cmd.Parameters.AddWithValue("@sew_stick", stickSew.Text)
                    cmd.Parameters.AddWithValue("@sew_opp", oppSew.Text)
                    cmd.Parameters.AddWithValue("@packing_hantag", hantagTxt.Text)
                    cmd.Parameters.AddWithValue("@packing_pricetag", pricetagTxt.Text)
                    cmd.Parameters.AddWithValue("@packing_hanger", hangerTxt.Text)
                    cmd.Parameters.AddWithValue("@packing_opp", opppackingTxt.Text)
                    cmd.Parameters.AddWithValue("@finish_date", finishDateTxt.Value.ToString("yyyy-MM-dd"))
                    cmd.Parameters.AddWithValue("@dp", FormatNumber(dpTxt.Text, 0, , , TriState.False))
                    cmd.Parameters.AddWithValue("@cash_id", Convert.ToString(cashsCmb.SelectedItem.Value))
                    ' Unlike simpan, the id is not redrawn here; it stays the one that Tampil_Edit
                    ' loaded.
                    cmd.Parameters.AddWithValue("@id", idTxt.Text)
                    cmd.Parameters.Add(New SQLite.SQLiteParameter("@img", byteArray))
                    cmd.ExecuteNonQuery()

                    conn.Close()

                    ' The connection is reopened for the item replacement because it was closed
                    ' after the header update.
                    Connect()

                    '----delete po_items order by id terus----------

                    Dim delqr As String = "delete from po_items where po_id = @po_id"
                    ' Old item rows go first because the new rows reuse the same PO id and index
                    ' ids; inserting before deleting would reuse ids already present.
                    cmd = New SQLiteCommand(delqr, conn)
                    cmd.Parameters.AddWithValue("@po_id", idTxt.Text)
                    cmd.ExecuteNonQuery()

                    SimpanItem()

                    notif("update", "")
                    conn.Close()
                    ' The caption is switched back to "Simpan" before Timer1 restarts, so its 50th
                    ' step clears the form for a new PO instead of keeping the edited one.
                    savebtn.Text = "Simpan"
                    Timer1.Enabled = True
                End If
            End If
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Any caption other than "Simpan" or "Update" makes the click do nothing.
    ''' </summary>
    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        If savebtn.Text = "Simpan" Then
            simpan()
        ElseIf savebtn.Text = "Update" Then
            Up_date()
        End If
    End Sub

    ''' <summary>
    ''' Loads one PO and its items into the form for editing. Header fields are set only when the
    ''' row exists. The item list is read even if it does not, and no error is raised when the id
    ''' matches nothing.
    ''' </summary>
    Public Sub Tampil_Edit(ByVal id As String)
        Try
            idTxt.Text = id
            panel.Text = "ID : " & id
            modeTxt.Visible = True
            Connect()

            Dim byteimg As Byte()

            cmd = New SQLiteCommand("SELECT * From purchase_orders WHERE id = @id", conn)
            cmd.Parameters.AddWithValue("@id", id)
            dr = cmd.ExecuteReader
            ' Read is called before HasRows is checked. Only the first matching row is used.
            dr.Read()
            If dr.HasRows Then
                dateTxt.Value = dr("date")
                ' The stored ids are passed as the selection targets, so each combo is refilled
                ' and positioned on that record's entry. A stored id that no longer exists falls
                ' back to the first entry.
                dtcmb_customers(dr("customer_id"))
                dtcmb_models(dr("model_id"))
                colorTxt.Text = dr("fabric_color")
                materialTxt.Text = dr("material")
                cut_patternTxt.Text = dr("cut_pattern")
                catalogTxt.Text = dr("catalog")
                dtcmb_types(dr("type_id"))
                dtcmb_labels(dr("label_id"))
                dtcmb_press(dr("press_id"))
                noteTxt.Text = dr("note")
                labelSew.Text = dr("sew_label")
                ribSew.Text = dr("sew_rib")
                stickSew.Text = dr("sew_stick")
                oppSew.Text = dr("sew_opp")

                ' A checkbox is only ever turned on here, never off. Edited values depend on
                ' clear() having unchecked the boxes beforehand.
                If dr("packing_hantag") = "√" Then
                    CheckBox1.Checked = True
                    hantagTxt.Text = "√"
                End If

                If dr("packing_pricetag") = "√" Then
                    CheckBox2.Checked = True
                    pricetagTxt.Text = "√"
                End If

                If dr("packing_hanger") = "√" Then
                    CheckBox3.Checked = True
                    hangerTxt.Text = "√"
                End If

                If dr("packing_opp") = "√" Then
                    CheckBox4.Checked = True
                    opppackingTxt.Text = "√"
                End If

                finishDateTxt.Value = dr("finish_date")
                dpTxt.Text = dr("dp")
                dtcmb_cashs(dr("cash_id"))
                ' The order type and size combos are reset to their first entries, because they
                ' only feed new lines.
                dtcmb_orders_types("null")
                dtcmb_size("null")

                byteimg = IIf(IsDBNull(dr("img")), "", dr("img"))
                Using gambar = New System.IO.MemoryStream(byteimg)
                    ' A copy, because an image read from a stream needs that stream open.
                    pct_gambar.Image = New Bitmap(Image.FromStream(gambar))
                End Using
            End If
            dr.Close()

            ' INNER JOIN leaves out any item whose order type or size row no longer exists. Such
            ' an item would then be dropped from the database on the next Up_date, because Up_date
            ' rewrites the items from the list.
            lv.Items.Clear()
            cmd = New SQLiteCommand("SELECT * FROM po_items INNER JOIN order_types ON po_items.order_type_id = order_types.id" & _
                                    " INNER JOIN sizes ON po_items.size_id = sizes.id" & _
                                    " WHERE po_items.po_id = @po_id order by sizes.size ASC", conn)
            cmd.Parameters.AddWithValue("@po_id", id)
            da = New SQLiteDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            For i = 0 To dt.Rows.Count - 1
                With lv
                    .Items.Add(IIf(IsDBNull(dt.Rows(i).Item("order_type_id")), "", dt.Rows(i).Item("order_type_id")))

                    .Items(.Items.Count - 1).SubItems.Add(IIf(IsDBNull(dt.Rows(i).Item("order_type")), "", dt.Rows(i).Item("order_type")))
                    ' Database nulls become empty text. Ids and quantities are formatted with no
                    ' decimals to match the rows that addbtn_Click creates.
                    .Items(.Items.Count - 1).SubItems.Add(If(IsDBNull(dt.Rows(i).Item("size_id")), "", FormatNumber(dt.Rows(i).Item("size_id"), 0, TriState.True)))
                    .Items(.Items.Count - 1).SubItems.Add(IIf(IsDBNull(dt.Rows(i).Item("size")), "", dt.Rows(i).Item("size")))
                    .Items(.Items.Count - 1).SubItems.Add(If(IsDBNull(dt.Rows(i).Item("qty")), "", FormatNumber(dt.Rows(i).Item("qty"), 0, TriState.True)))

                End With
            Next
            conn.Close()

            ' The stripes and the total are applied after the connection is closed, since both
            ' work only on the list.
            WarnaListview(lv)
            gTotal()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' While the form is in "Update" mode, each tick alternates modeTxt's background between
    ''' GreenYellow and Yellow. In "Simpan" mode the ticks do nothing.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If savebtn.Text = "Update" Then
            If colors = 0 Then
                modeTxt.BackColor = Color.GreenYellow
                colors = 1
            Else
                modeTxt.BackColor = Color.Yellow
                colors = 0
            End If
        End If
    End Sub
End Class
