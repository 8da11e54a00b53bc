Imports System.Data.SQLite

''' <summary>
''' What the tests do as a user does: sign in, wait while the screens' timers load them, and put
''' rows in the program's database.
''' </summary>
Public Module Steps
    ''' <summary>The first failure inside a dialog that OnDialog drove.</summary>
    Public Gagal As Exception

    ''' <summary>Runs one statement on data_storage.sqlite3 with its values bound as @p0, @p1, ...</summary>
    Public Function Sql(ByVal text As String, ParamArray values() As Object) As Object
        Connect()
        Dim command As New SQLiteCommand(text, conn)
        For i = 0 To values.Length - 1
            command.Parameters.AddWithValue("@p" & i, values(i))
        Next
        Dim result = command.ExecuteScalar()
        conn.Close()
        Return result
    End Function

    ''' <summary>Lets the forms and their timers run until the condition holds, at most ten seconds.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(10)
        While Not condition()
            If Date.Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        End While
    End Sub

    ''' <summary>Waits while a screen's Timer1 runs Main's progress bar up and back to hidden: the screen has loaded.</summary>
    Public Sub WaitForLoad(ByVal utama As Main)
        WaitFor(Function() utama.TSProgressBar.Visible)
        WaitFor(Function() Not utama.TSProgressBar.Visible)
    End Sub

    ''' <summary>
    ''' Runs the steps on the dialog of type T once it is shown, from inside its modal loop: set it
    ''' up before the click that opens the dialog.
    ''' </summary>
    Public Sub OnDialog(Of T As Form)(ByVal steps As Action(Of T))
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   Dim layar = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If layar Is Nothing Then Return
                                   timer.Dispose()
                                   Try
                                       steps(layar)
                                   Catch ex As Exception
                                       ' Raised inside the dialog's loop, the failure would be lost: the test's ProgramFolder raises it at its end.
                                       Gagal = If(Gagal, ex)
                                       layar.Close()
                                   End Try
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>What the dialog of type T shows, read when the click opens it; then it is closed.</summary>
    Public Function Shown(Of T As Form, R)(ByVal baca As Func(Of T, R), ByVal klik As Action) As R
        Dim hasil As R = Nothing
        OnDialog(Of T)(Sub(layar)
                           hasil = baca(layar)
                           layar.Close()
                       End Sub)
        klik()
        Return hasil
    End Function

    ''' <summary>Opens Main and signs in as admin through its login screen.</summary>
    Public Function SignIn() As Main
        Dim utama = Global.DalmeTix._0.My.MyProject.Forms.Main
        utama.Show()
        Dim masuk = utama.MdiChildren.OfType(Of login)().Single()
        masuk.usernameTxt.Text = "admin"
        masuk.passwordTxt.Text = "admin"
        masuk.loginbtn.PerformClick()
        Return utama
    End Function

    ''' <summary>The lists a purchase order picks from: one customer, model, type, label, press and cash account, two order types and two sizes.</summary>
    Public Sub SeedOrderLists()
        Sql("INSERT INTO customers (name, address, city, province, telephone) VALUES (@p0, 'Jl. Merdeka 1', 'Bandung', 'Jawa Barat', '0221')", "Budi")
        Sql("INSERT INTO models (model) VALUES (@p0)", "Kaos")
        Sql("INSERT INTO types (printing_type) VALUES (@p0)", "Plastisol")
        Sql("INSERT INTO labels (printing_label) VALUES (@p0)", "Leher")
        Sql("INSERT INTO press (printing_press) VALUES (@p0)", "Manual")
        Sql("INSERT INTO cashs (name) VALUES (@p0)", "Kas Besar")
        Sql("INSERT INTO order_types (order_type) VALUES (@p0), (@p1)", "Dewasa", "Anak")
        Sql("INSERT INTO sizes (size) VALUES (@p0), (@p1)", "L", "M")
    End Sub

    ''' <summary>Purchase order 1 over those lists, with 12 Dewasa L and 24 Anak M.</summary>
    Public Sub SeedOrder()
        SeedOrderLists()
        Sql("INSERT INTO purchase_orders (id, date, customer_id, model_id, fabric_color, material, cut_pattern, catalog, type_id, label_id, press_id, note, sew_label, sew_rib," &
            " sew_stick, sew_opp, packing_hantag, packing_pricetag, packing_hanger, packing_opp, finish_date, dp, cash_id, img) VALUES (1, '2026-03-05', 1, 1, @p0, 'Cotton 30s'," &
            " 'Reguler', 'K-7', 1, 1, 1, '', '', '', '', '', '', '', '', '', '2026-03-20', 150000, 1, @p1)", "Hitam", Photo())
        Sql("INSERT INTO po_items (id, po_id, order_type_id, size_id, qty) VALUES (1, 1, 1, 1, 12), (2, 1, 2, 2, 24)")
    End Sub

    ''' <summary>Order 2, a copy of order 1 with its own two items.</summary>
    Public Sub SeedSecondOrder()
        Sql("CREATE TEMP TABLE kedua AS SELECT * FROM purchase_orders; UPDATE kedua SET id = 2; INSERT INTO purchase_orders SELECT * FROM kedua;" &
            " INSERT INTO po_items (id, po_id, order_type_id, size_id, qty) VALUES (3, 2, 1, 1, 12), (4, 2, 2, 2, 24)")
    End Sub

    ''' <summary>Order 1 priced at 50.000 and 40.000 a piece, with its invoice (delivery 25.000, discount 60.000) and, unless told not to, its receivable of 1.375.000.</summary>
    Public Sub SeedInvoice(Optional ByVal piutang As Boolean = True)
        SeedOrder()
        Sql("UPDATE po_items SET price = @p0, total_price = @p0 * qty WHERE id = 1", 50000)
        Sql("UPDATE po_items SET price = @p0, total_price = @p0 * qty WHERE id = 2", 40000)
        Sql("INSERT INTO invoices (po_id, total, delivery_cost, discount, grand_total) VALUES (1, @p0, @p1, @p2, @p3)", 1560000, 25000, 60000, 1525000)
        If piutang Then Sql("INSERT INTO accounts_receivables (po_id, invoice_id, total) VALUES (1, 1, @p0)", 1375000)
    End Sub

    ''' <summary>Order 1 with a production cost dated today: Jahit 2.000 for each of its 36 pieces and Ongkir 50.000.</summary>
    Public Sub SeedProductionCost()
        SeedOrder()
        Dim hari = Date.Today.ToString("yyyy-MM-dd")
        Sql("INSERT INTO cost_types (cost_name) VALUES (@p0), (@p1)", "Jahit", "Ongkir")
        Sql("INSERT INTO production_costs (date, po_id, total) VALUES ('2026-03-05', 1, 122000)")
        Sql("INSERT INTO production_cost_lists (date, po_id, pc_id, ct_id, qty, total, grand_total) VALUES (@p0, 1, 1, 1, 36, 2000, 72000), (@p0, 1, 1, 2, 1, 50000, 50000)", hari)
    End Sub

    ''' <summary>Two items with their units: Benang (Gulung) and Kain (Meter).</summary>
    Public Sub SeedItems()
        Sql("INSERT INTO units (name) VALUES (@p0), (@p1)", "Meter", "Gulung")
        Sql("INSERT INTO items (name, unit_id) VALUES (@p0, 1), (@p1, 2)", "Kain", "Benang")
    End Sub

    ''' <summary>Does what a double click or a key press on the control does, through its protected On... method.</summary>
    Public Sub Raise(ByVal kontrol As Control, ByVal metode As String, ByVal args As EventArgs)
        kontrol.GetType().GetMethod(metode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(kontrol, {args})
    End Sub

    ''' <summary>The rows of a list as text, cells joined by " | ", from the given column on.</summary>
    Public Function Rows(ByVal lv As ListView, Optional ByVal dari As Integer = 1) As IEnumerable(Of String)
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" | ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(dari).Select(Function(c) c.Text))).ToList()
    End Function

    ''' <summary>A small JPEG, as Add_po stores the order's photo.</summary>
    Public Function Photo() As Byte()
        Using gambar As New Bitmap(4, 4), isi As New IO.MemoryStream()
            gambar.Save(isi, Imaging.ImageFormat.Jpeg)
            Return isi.ToArray()
        End Using
    End Function
End Module
