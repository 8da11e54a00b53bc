' Fills a purchase order report from a SQLite database by way of XML files on disk. LoadData reads
' the order and its lookup tables into report parameters, totals the item quantities, and has
' LoadXMLdItems and LoadXMLdImage rewrite the item and image XML files. The Load handler reads
' those same files into the report's binding sources. LoadData therefore has to run before the
' form loads, or the viewer shows whatever files the last call left behind.
Imports System.Data.SQLite
Public Class print_po
    Private Sub print_po_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Releases the app domain the local report used to evaluate its expressions when the form
        ' closes.
        Me.ReportViewer1.LocalReport.ReleaseSandboxAppDomain()

    End Sub

    Private Sub print_po_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Dim ds As New DataSet
            ' Reads three XML files from the application folder. They hold the rows the report's
            ' data sources bind to, and the two item and image files are rewritten by LoadData for
            ' each order.
            ds.ReadXml(Application.StartupPath & "\dp.xml")
            datadpBindingSource.DataSource = ds

            Dim ds_po_items As New DataSet
            ds_po_items.ReadXml(Application.StartupPath & "\ds_po_items.xml")
            data_po_itemsBindingSource.DataSource = ds_po_items

            Dim ds_po_image As New DataSet
            ds_po_image.ReadXml(Application.StartupPath & "\ds_po_image.xml")
            data_po_imageBindingSource.DataSource = ds_po_image


            ' Print layout makes the viewer show paged output as it will print, not the
            ' interactive view.
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            mNotif.notif("error", ex.Message)
            ' Refreshes anyway, so the report still renders with its parameters even if a file is
            ' missing or unreadable.
            ReportViewer1.RefreshReport()
        End Try


    End Sub

    ''' <summary>
    ''' Builds the report parameters for one order id and writes the data files for its items and
    ''' image. Any exception is reported through mNotif and leaves the report parameters unset.
    ''' </summary>
    Public Sub LoadData(ByVal id As String)
        Try

            Dim rpParams As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            mConnection.Connect()

            ' Each inner join drops the order if any of its customer, model, type, label, press or
            ' cash references has no matching row. The query then finds nothing, as if the id did
            ' not exist.
            mConnection.cmd = New SQLiteCommand("SELECT * FROM purchase_orders" &
                                                " INNER JOIN customers ON purchase_orders.customer_id = customers.id" &
                                                " INNER JOIN models ON purchase_orders.model_id = models.id" &
                                                " INNER JOIN types ON purchase_orders.type_id = types.id" &
                                                " INNER JOIN labels ON purchase_orders.label_id = labels.id" &
                                                " INNER JOIN press ON purchase_orders.press_id = press.id" &
                                                " INNER JOIN cashs ON purchase_orders.cash_id = cashs.id" &
                                                " WHERE purchase_orders.id = @id limit 1", conn)
            mConnection.cmd.Parameters.AddWithValue("@id", id)
            mConnection.dr = cmd.ExecuteReader
            ' Read is called before HasRows is checked. If no order matches, no detail parameters
            ' are added, the XML files are not rewritten, and only "total" reaches the report.
            dr.Read()
            If dr.HasRows Then
                Dim date_ As DateTime
                ' A null date makes Convert.ToDateTime throw. The catch reports it, and
                ' SetParameters is never reached.
                date_ = Convert.ToDateTime(dr.Item("date"))
                ' Dates go to the report as text in day/month/four-digit-year form, not as date
                ' values.
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("date", date_.ToString("dd/MM/yyyy")))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("customer", dr.Item("name").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("model", dr.Item("model").ToString()))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("color", dr.Item("fabric_color").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("material", dr.Item("material").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("cut_pattern", dr.Item("cut_pattern").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("catalog", dr.Item("catalog").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("printing_type", dr.Item("printing_type").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("printing_label", dr.Item("printing_label").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("printing_press", dr.Item("printing_press").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("note", dr.Item("note").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("sew_label", dr.Item("sew_label").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("sew_rib", dr.Item("sew_rib").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("sew_stick", dr.Item("sew_stick").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("sew_opp", dr.Item("sew_opp").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("packing_hantag", dr.Item("packing_hantag").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("packing_pricetag", dr.Item("packing_pricetag").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("packing_hanger", dr.Item("packing_hanger").ToString))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("packing_opp", dr.Item("packing_opp").ToString))
                Dim fd As DateTime
                fd = Convert.ToDateTime(dr.Item("finish_date"))
                rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("finish_date", fd.ToString("dd/MM/yyyy")))
                ' The reader is closed before the helpers run, because they reuse the shared
                ' command and reader.
                dr.Close()

                LoadXMLdItems(id)
                LoadXMLdImage(id)
            End If

            mConnection.cmd = New SQLiteCommand("SELECT sum(qty) FROM po_items WHERE po_id = @id", conn)
            mConnection.cmd.Parameters.AddWithValue("@id", id)

            ' SUM over no matching rows returns NULL, which becomes 0 here. For example, items
            ' with qty 10 and 5 give a total of "15".
            Dim x As Integer = CInt(IIf(IsDBNull(cmd.ExecuteScalar), 0, cmd.ExecuteScalar))
            rpParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("total", x.ToString))

            mConnection.conn.Close()

            ' The display name appears in the viewer and is offered as the default name when the
            ' report is exported.
            ReportViewer1.LocalReport.DisplayName = "Purchase Order - " & id
            ' The parameter names must match those defined in the report, or SetParameters throws
            ' and the catch reports it.
            ReportViewer1.LocalReport.SetParameters(rpParams)
        Catch ex As Exception
            mNotif.notif("error", ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Writes the order's size rows to ds_po_items.xml, together with a matching schema file, for
    ''' the report's item data source.
    ''' </summary>
    Private Sub LoadXMLdItems(ByVal id As String)
        Try
            Dim row As DataRow = Nothing
            Using ds_po_items As New DataSet("po_items")
                Using ds_table As New DataTable("data_po_items")
                    ' All three columns are strings, so qty is written to the XML as text, and
                    ' nulls can be stored as empty strings.
                    ds_table.Columns.Add("order_type", GetType(String))
                    ds_table.Columns.Add("size", GetType(String))
                    ds_table.Columns.Add("qty", GetType(String))
                    ds_po_items.Tables.Add(ds_table)

                    mConnection.cmd = New SQLiteCommand("SELECT * FROM po_items" &
                                                        " INNER JOIN order_types ON po_items.order_type_id = order_types.id" &
                                                        " INNER JOIN sizes ON po_items.size_id = sizes.id" &
                                                        " WHERE po_items.po_id = @id order by sizes.id ASC", conn)
                    mConnection.cmd.Parameters.AddWithValue("@id", id)
                    mConnection.da = New SQLiteDataAdapter(cmd)
                    Dim dt As New DataTable
                    da.Fill(dt)

                    For x As Integer = 0 To dt.Rows.Count - 1 Step +1
                        row = ds_po_items.Tables(0).NewRow()
                        ' Null database values become empty strings, so every cell in the XML has
                        ' a value.
                        row(0) = IIf(IsDBNull(dt.Rows(x).Item("order_type")), "", dt.Rows(x).Item("order_type"))
                        row(1) = IIf(IsDBNull(dt.Rows(x).Item("size")), "", dt.Rows(x).Item("size"))
                        row(2) = IIf(IsDBNull(dt.Rows(x).Item("qty")), "", dt.Rows(x).Item("qty"))
                        ds_po_items.Tables(0).Rows.Add(row)
                    Next
                End Using

                Dim ds_xml = Application.StartupPath & "\ds_po_items.xml"
                ' WriteSchema embeds the schema so that reading the file back restores the table
                ' and column names even when there are no rows.
                ds_po_items.WriteXml(ds_xml, XmlWriteMode.WriteSchema)
            End Using

            Dim ds_ = New DataSet
            ' Reads the file just written and saves its schema as a separate .xsd next to it.
            ds_.ReadXml(Application.StartupPath & "\ds_po_items.xml")
            ds_.WriteXmlSchema(Application.StartupPath & "\ds_po_items.xsd")
        Catch ex As Exception
            mNotif.notif("error", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the order's image bytes to ds_po_image.xml, with a matching schema file, for the
    ''' report's image data source.
    ''' </summary>
    Private Sub LoadXMLdImage(ByVal id As String)
        Try
            'LOAD IMAGE
            Dim row As DataRow = Nothing
            Using ds_po_image As New DataSet("po_image")

                Using ds_table As New DataTable("data_po_image")

                    ' A byte-array column, so the image is stored as base64 text in the XML.
                    ds_table.Columns.Add("img", Type.GetType("System.Byte[]"))
                    ds_po_image.Tables.Add(ds_table)

                    Connect()
                    cmd = New SQLiteCommand("SELECT * FROM purchase_orders WHERE id = @id", conn)
                    cmd.Parameters.AddWithValue("@id", id)
                    dr = cmd.ExecuteReader
                    dr.Read()

                    ' At most one row is added. If no order matches, the file holds only the
                    ' schema and the report has no image row.
                    If dr.HasRows Then
                        row = ds_po_image.Tables(0).NewRow()
                        ' A null image stays DBNull, so the row exists but carries no picture.
                        row(0) = IIf(IsDBNull(dr.Item("img")), DBNull.Value, dr.Item("img"))

                        ds_po_image.Tables(0).Rows.Add(row)
                    End If
                    dr.Close()
                End Using

                Dim ds_xml = Application.StartupPath & "\ds_po_image.xml"
                ' The schema is embedded here for the same reason as in the items file.
                ds_po_image.WriteXml(ds_xml, XmlWriteMode.WriteSchema)

            End Using

            Dim ds_ = New DataSet
            ds_.ReadXml(Application.StartupPath & "\ds_po_image.xml")
            ' The schema file is derived the same way as the items schema.
            ds_.WriteXmlSchema(Application.StartupPath & "\ds_po_image.xsd")

        Catch ex As Exception
            mNotif.notif("error", ex.Message)
        End Try
    End Sub

End Class
