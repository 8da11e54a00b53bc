' Loads the single business-profile row whose id is 'settings_id' from the SQLite settings table
' into the text boxes and logo picture, and writes edits back to it. Connect, conn, cmd, dr and
' notif are shared members that each method uses in turn: it calls Connect, runs a command on
' conn, and closes conn itself. After a successful save, and again whenever the form closes,
' LoadXMLd re-reads the same row and exports it as dp.xml with an inline schema, plus a separate
' dp.xsd, in the application's startup folder.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Data.SQLite


Public Class Settings
    Private Sub Tampil()
        Try
            Call Connect()
            'menampilkan data dp
            cmd = New SQLiteCommand("SELECT * From settings WHERE id = 'settings_id'", conn)
            dr = cmd.ExecuteReader
            ' Read is called before HasRows is checked, so when no row exists the controls keep
            ' their current values.
            dr.Read()
            If dr.HasRows Then
                nameTxt.Text = dr.Item("bussiness_name")
                telephoneTxt.Text = dr.Item("telephone")
                cityTxt.Text = dr.Item("city")
                provinceTxt.Text = dr.Item("province")
                addressTxt.Text = dr.Item("address")

                ' A null logo leaves the picture as it is.
                If Not IsDBNull(dr.Item("logo")) Then
                    Dim bt1 As Byte() = dr.Item("logo")
                    Using ms3 As New MemoryStream(bt1)
                        ' A copy, because an image read from a stream needs that stream open.
                        pct_gambar.Image = New Bitmap(System.Drawing.Image.FromStream(ms3))
                    End Using
                End If
            End If
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message) 'menampilkan notifikasi kesalahan
        End Try
    End Sub

    Private Sub Settings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Errors raised here are ignored so that closing the form is never blocked.
        On Error Resume Next

        Call LoadXMLd()
    End Sub

    Private Sub Settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Tampil()
    End Sub

    Private Sub Up_date()
        Try

            ' Any blank field stops the save with a warning, and nothing is written to the
            ' database.
            If nameTxt.Text = "" Or telephoneTxt.Text = "" Or cityTxt.Text = "" Or provinceTxt.Text = "" Or addressTxt.Text = "" Then
                notif("warning", "Data Belum Lengkap")
            Else
                Call Connect()
                'update form dp
                Dim imgs As Byte()
                ' The Bitmap constructor needs an image to copy. If the picture box is empty, the
                ' exception goes to the Catch and the row is left unchanged.
                Dim bm As New Bitmap(pct_gambar.Image)
                Using ms As New MemoryStream()
                    ' The logo is always re-encoded as JPEG, whatever format the user picked.
                    bm.Save(ms, Imaging.ImageFormat.Jpeg)
                    imgs = ms.GetBuffer()
                End Using

                Dim update = "UPDATE settings SET bussiness_name =@name,city =@city,province =@province,telephone =@telephone,address =@address,logo =@img " & " WHERE id ='settings_id'"
                cmd = New SQLiteCommand(update, conn)
                cmd.Parameters.AddWithValue("@name", nameTxt.Text)
                cmd.Parameters.AddWithValue("@city", cityTxt.Text)
                cmd.Parameters.AddWithValue("@province", provinceTxt.Text)
                cmd.Parameters.AddWithValue("@telephone", telephoneTxt.Text)
                cmd.Parameters.AddWithValue("@address", addressTxt.Text)
                ' The byte array is passed as a parameter, so the logo is stored as a blob rather
                ' than as text.
                cmd.Parameters.Add(New SQLiteParameter("@img", imgs))
                cmd.ExecuteNonQuery()
                conn.Close()
                notif("update", "")
                conn.Close()
                ' Refreshes the XML export so that it matches the row just saved.
                Call LoadXMLd()
            End If
        Catch ex As Exception
            notif("error", ex.Message) 'menampilkan notifikasi kesalahan
        End Try
    End Sub

    Private Sub getimgBtn1_Click(sender As Object, e As EventArgs) Handles getimgBtn1.Click
        On Error Resume Next
        '  input gambar
        Dim w As Integer = 480
        Dim myDlg As OpenFileDialog
        Dim h As Integer = 640
        myDlg = New OpenFileDialog()

        With myDlg
            .FileName = ""
            .Filter = "File Jpg (*.jpg)|*.jpg|File Png (*.png)|*.png"
            .FilterIndex = 1

            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            Dim imgs As Image
            imgs = Image.FromStream(.OpenFile)

            '-- resize
            Dim bmp As New Bitmap(w, h)
            '-- potong
            Dim g As Graphics = Graphics.FromImage(bmp)
            With g
                .FillRectangle(Brushes.White, New Rectangle(0, 0, w, h))
                ' The picture is stretched into a 474 by 634 area at (3,3). This leaves a 3-pixel
                ' white border, and the original aspect ratio is not kept.
                .DrawImage(imgs, 3, 3, w - 6, h - 6)
                .Flush()
                .Dispose()
            End With
            pct_gambar.Image = bmp
        End With
    End Sub

    Private Sub savebtn_Click(sender As Object, e As EventArgs) Handles savebtn.Click
        Call Up_date() 'melakukan update sql
    End Sub

    ''' <summary>
    ''' Mirrors the settings row into dp.xml, so the same data can be read from the file without
    ''' opening the database.
    ''' </summary>
    Private Sub LoadXMLd()
        Try
            Dim row As DataRow = Nothing
            Using ds As New DataSet("dp")
                Using dt As New DataTable("datadp")
                    With dt
                        .Columns.Add("name", GetType(String))
                        .Columns.Add("city", GetType(String))
                        .Columns.Add("province", GetType(String))
                        .Columns.Add("address", GetType(String))
                        .Columns.Add("telephone", GetType(String))
                        ' A byte-array column lets the logo be written into the XML as base64
                        ' content.
                        .Columns.Add("logo", Type.GetType("System.Byte[]"))

                    End With
                    ds.Tables.Add(dt)
                    Call Connect()
                    'menampilkan data dp
                    cmd = New SQLiteCommand("SELECT * From settings WHERE id = 'settings_id'", conn)
                    dr = cmd.ExecuteReader
                    dr.Read()
                    If dr.HasRows Then
                        ' The row(0) to row(5) indexes rely on the order the columns were added
                        ' above, so reordering the columns would put values in the wrong fields.
                        row = ds.Tables(0).NewRow
                        ' Null text columns become empty strings, while a null logo stays DBNull.
                        row(0) = IIf(IsDBNull(dr.Item("bussiness_name")), "", dr.Item("bussiness_name"))
                        row(1) = IIf(IsDBNull(dr.Item("city")), "", dr.Item("city"))
                        row(2) = IIf(IsDBNull(dr.Item("province")), "", dr.Item("province"))
                        row(3) = IIf(IsDBNull(dr.Item("address")), "", dr.Item("address"))
                        row(4) = IIf(IsDBNull(dr.Item("telephone")), "", dr.Item("telephone"))
                        row(5) = IIf(IsDBNull(dr.Item("logo")), DBNull.Value, dr.Item("logo"))
                        ds.Tables(0).Rows.Add(row)
                    End If
                End Using
                Dim xml As String = Application.StartupPath & "\dp.xml"
                ' WriteSchema embeds the table definition in the file, so the logo column keeps
                ' its byte-array type when the file is read back.
                ds.WriteXml(xml, XmlWriteMode.WriteSchema)
            End Using
            Dim ds2 As New DataSet
            ' Reads the file back and saves its schema separately as dp.xsd next to dp.xml.
            ds2.ReadXml(Application.StartupPath & "\dp.xml")
            ds2.WriteXmlSchema(Application.StartupPath & "\dp.xsd")
            conn.Close()
        Catch ex As Exception
            notif("error", ex.Message)
        End Try
    End Sub

End Class
