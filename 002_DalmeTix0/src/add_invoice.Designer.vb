<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_invoice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(add_invoice))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.invIdTxt = New System.Windows.Forms.Label()
        Me.poNoteTxt = New System.Windows.Forms.Label()
        Me.checkTxt = New System.Windows.Forms.Label()
        Me.modelTxt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.customerTxt = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.finishDateTxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dateTxt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.poCmb = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.noteTxt = New System.Windows.Forms.Label()
        Me.lv = New System.Windows.Forms.ListView()
        Me.totalTxt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.delivery_cost = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.grand_totalTxt = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dpTxt = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.balanceTxt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.discountTxt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.sisaInfoTxt = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.invIdTxt)
        Me.GroupBox1.Controls.Add(Me.poNoteTxt)
        Me.GroupBox1.Controls.Add(Me.checkTxt)
        Me.GroupBox1.Controls.Add(Me.modelTxt)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.customerTxt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.finishDateTxt)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dateTxt)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.poCmb)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(828, 114)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'invIdTxt
        '
        Me.invIdTxt.AutoSize = True
        Me.invIdTxt.Location = New System.Drawing.Point(808, 45)
        Me.invIdTxt.Name = "invIdTxt"
        Me.invIdTxt.Size = New System.Drawing.Size(14, 15)
        Me.invIdTxt.TabIndex = 206
        Me.invIdTxt.Text = "0"
        Me.invIdTxt.Visible = False
        '
        'poNoteTxt
        '
        Me.poNoteTxt.BackColor = System.Drawing.Color.Transparent
        Me.poNoteTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poNoteTxt.ForeColor = System.Drawing.Color.DimGray
        Me.poNoteTxt.Location = New System.Drawing.Point(21, 63)
        Me.poNoteTxt.Name = "poNoteTxt"
        Me.poNoteTxt.Size = New System.Drawing.Size(292, 38)
        Me.poNoteTxt.TabIndex = 203
        Me.poNoteTxt.Text = "-"
        '
        'checkTxt
        '
        Me.checkTxt.AutoSize = True
        Me.checkTxt.Location = New System.Drawing.Point(808, 21)
        Me.checkTxt.Name = "checkTxt"
        Me.checkTxt.Size = New System.Drawing.Size(14, 15)
        Me.checkTxt.TabIndex = 202
        Me.checkTxt.Text = "0"
        Me.checkTxt.Visible = False
        '
        'modelTxt
        '
        Me.modelTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modelTxt.Location = New System.Drawing.Point(485, 79)
        Me.modelTxt.Name = "modelTxt"
        Me.modelTxt.ReadOnly = True
        Me.modelTxt.Size = New System.Drawing.Size(223, 22)
        Me.modelTxt.TabIndex = 21
        Me.modelTxt.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(482, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 15)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Model"
        '
        'customerTxt
        '
        Me.customerTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.customerTxt.Location = New System.Drawing.Point(485, 37)
        Me.customerTxt.Name = "customerTxt"
        Me.customerTxt.ReadOnly = True
        Me.customerTxt.Size = New System.Drawing.Size(223, 22)
        Me.customerTxt.TabIndex = 19
        Me.customerTxt.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(481, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Pelanggan"
        '
        'finishDateTxt
        '
        Me.finishDateTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.finishDateTxt.Location = New System.Drawing.Point(330, 79)
        Me.finishDateTxt.Name = "finishDateTxt"
        Me.finishDateTxt.ReadOnly = True
        Me.finishDateTxt.Size = New System.Drawing.Size(149, 22)
        Me.finishDateTxt.TabIndex = 17
        Me.finishDateTxt.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(328, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 15)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Tanggal selesai"
        '
        'dateTxt
        '
        Me.dateTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTxt.Location = New System.Drawing.Point(329, 37)
        Me.dateTxt.Name = "dateTxt"
        Me.dateTxt.ReadOnly = True
        Me.dateTxt.Size = New System.Drawing.Size(150, 22)
        Me.dateTxt.TabIndex = 15
        Me.dateTxt.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(328, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 15)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Tanggal pemesanan"
        '
        'poCmb
        '
        Me.poCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.poCmb.DisplayMember = "Key"
        Me.poCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.poCmb.FormattingEnabled = True
        Me.poCmb.Location = New System.Drawing.Point(23, 37)
        Me.poCmb.Name = "poCmb"
        Me.poCmb.Size = New System.Drawing.Size(289, 23)
        Me.poCmb.TabIndex = 12
        Me.poCmb.TabStop = False
        Me.poCmb.ValueMember = "Value"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 15)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "ID Purchase Order*"
        '
        'noteTxt
        '
        Me.noteTxt.BackColor = System.Drawing.Color.Transparent
        Me.noteTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteTxt.ForeColor = System.Drawing.Color.DimGray
        Me.noteTxt.Location = New System.Drawing.Point(15, 526)
        Me.noteTxt.Name = "noteTxt"
        Me.noteTxt.Size = New System.Drawing.Size(727, 38)
        Me.noteTxt.TabIndex = 201
        Me.noteTxt.Text = resources.GetString("noteTxt.Text")
        '
        'lv
        '
        Me.lv.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv.BackColor = System.Drawing.Color.White
        Me.lv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.Location = New System.Drawing.Point(12, 145)
        Me.lv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(828, 273)
        Me.lv.TabIndex = 59
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'totalTxt
        '
        Me.totalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalTxt.Location = New System.Drawing.Point(15, 38)
        Me.totalTxt.Name = "totalTxt"
        Me.totalTxt.ReadOnly = True
        Me.totalTxt.Size = New System.Drawing.Size(133, 22)
        Me.totalTxt.TabIndex = 61
        Me.totalTxt.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 15)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Total*"
        '
        'delivery_cost
        '
        Me.delivery_cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.delivery_cost.Location = New System.Drawing.Point(154, 38)
        Me.delivery_cost.Name = "delivery_cost"
        Me.delivery_cost.Size = New System.Drawing.Size(119, 22)
        Me.delivery_cost.TabIndex = 63
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(152, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 15)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "Ongkir*"
        '
        'grand_totalTxt
        '
        Me.grand_totalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grand_totalTxt.Location = New System.Drawing.Point(408, 38)
        Me.grand_totalTxt.Name = "grand_totalTxt"
        Me.grand_totalTxt.ReadOnly = True
        Me.grand_totalTxt.Size = New System.Drawing.Size(133, 22)
        Me.grand_totalTxt.TabIndex = 65
        Me.grand_totalTxt.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(406, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 15)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "Grand Total*"
        '
        'dpTxt
        '
        Me.dpTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpTxt.Location = New System.Drawing.Point(547, 38)
        Me.dpTxt.Name = "dpTxt"
        Me.dpTxt.ReadOnly = True
        Me.dpTxt.Size = New System.Drawing.Size(133, 22)
        Me.dpTxt.TabIndex = 67
        Me.dpTxt.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(545, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 15)
        Me.Label9.TabIndex = 66
        Me.Label9.Text = "Dp*"
        '
        'balanceTxt
        '
        Me.balanceTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.balanceTxt.Location = New System.Drawing.Point(686, 38)
        Me.balanceTxt.Name = "balanceTxt"
        Me.balanceTxt.ReadOnly = True
        Me.balanceTxt.Size = New System.Drawing.Size(129, 22)
        Me.balanceTxt.TabIndex = 69
        Me.balanceTxt.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(684, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 15)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = "Sisa*"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkRed
        Me.Label38.Location = New System.Drawing.Point(748, 526)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(92, 13)
        Me.Label38.TabIndex = 202
        Me.Label38.Text = "Tanda * wajib diisi"
        '
        'savebtn
        '
        Me.savebtn.Location = New System.Drawing.Point(761, 539)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(75, 25)
        Me.savebtn.TabIndex = 204
        Me.savebtn.Text = "Error"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'discountTxt
        '
        Me.discountTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discountTxt.Location = New System.Drawing.Point(279, 38)
        Me.discountTxt.Name = "discountTxt"
        Me.discountTxt.Size = New System.Drawing.Size(122, 22)
        Me.discountTxt.TabIndex = 64
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(276, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 15)
        Me.Label11.TabIndex = 204
        Me.Label11.Text = "Diskon*"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'sisaInfoTxt
        '
        Me.sisaInfoTxt.BackColor = System.Drawing.Color.Transparent
        Me.sisaInfoTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sisaInfoTxt.ForeColor = System.Drawing.Color.DarkRed
        Me.sisaInfoTxt.Location = New System.Drawing.Point(409, 63)
        Me.sisaInfoTxt.Name = "sisaInfoTxt"
        Me.sisaInfoTxt.Size = New System.Drawing.Size(406, 21)
        Me.sisaInfoTxt.TabIndex = 206
        Me.sisaInfoTxt.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.totalTxt)
        Me.GroupBox2.Controls.Add(Me.sisaInfoTxt)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.delivery_cost)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.grand_totalTxt)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.dpTxt)
        Me.GroupBox2.Controls.Add(Me.discountTxt)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.balanceTxt)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 425)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(828, 90)
        Me.GroupBox2.TabIndex = 207
        Me.GroupBox2.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(12, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(334, 13)
        Me.Label12.TabIndex = 208
        Me.Label12.Text = "Info : Pilih list dan ENTER atau Dobel Klik untuk penginputan Harga !"
        '
        'add_invoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 580)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.noteTxt)
        Me.Controls.Add(Me.savebtn)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "add_invoice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tambah Invoice"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents poCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents modelTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents customerTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents finishDateTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dateTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents totalTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents delivery_cost As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents grand_totalTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dpTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents balanceTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents noteTxt As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents savebtn As System.Windows.Forms.Button
    Friend WithEvents discountTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents checkTxt As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents poNoteTxt As System.Windows.Forms.Label
    Friend WithEvents sisaInfoTxt As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents invIdTxt As Label
End Class
