<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_stores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(add_stores))
        Me.panel = New System.Windows.Forms.GroupBox()
        Me.dateTxt = New System.Windows.Forms.DateTimePicker()
        Me.modeTxt = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.idTxt = New System.Windows.Forms.Label()
        Me.inv_noTxt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.suppCmb = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.line = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.addbtn = New System.Windows.Forms.Button()
        Me.tpriceTxt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.qtyTxt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.priceTxt = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.itemsCmb = New System.Windows.Forms.ComboBox()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HapusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panel2 = New System.Windows.Forms.GroupBox()
        Me.panel3 = New System.Windows.Forms.GroupBox()
        Me.panel4 = New System.Windows.Forms.GroupBox()
        Me.discountTxt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cashsCmb = New System.Windows.Forms.ComboBox()
        Me.gtotalTxt = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.panel.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel
        '
        Me.panel.Controls.Add(Me.dateTxt)
        Me.panel.Controls.Add(Me.modeTxt)
        Me.panel.Controls.Add(Me.TextBox1)
        Me.panel.Controls.Add(Me.idTxt)
        Me.panel.Controls.Add(Me.inv_noTxt)
        Me.panel.Controls.Add(Me.Label4)
        Me.panel.Controls.Add(Me.suppCmb)
        Me.panel.Controls.Add(Me.Label3)
        Me.panel.Controls.Add(Me.Label2)
        Me.panel.Controls.Add(Me.ShapeContainer1)
        Me.panel.Location = New System.Drawing.Point(12, 12)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(898, 82)
        Me.panel.TabIndex = 0
        Me.panel.TabStop = False
        Me.panel.Text = "ID : 0"
        '
        'dateTxt
        '
        Me.dateTxt.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateTxt.Location = New System.Drawing.Point(19, 44)
        Me.dateTxt.Name = "dateTxt"
        Me.dateTxt.Size = New System.Drawing.Size(144, 24)
        Me.dateTxt.TabIndex = 25
        Me.dateTxt.TabStop = False
        '
        'modeTxt
        '
        Me.modeTxt.BackColor = System.Drawing.Color.GreenYellow
        Me.modeTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.modeTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modeTxt.ForeColor = System.Drawing.Color.Maroon
        Me.modeTxt.Location = New System.Drawing.Point(647, 17)
        Me.modeTxt.Name = "modeTxt"
        Me.modeTxt.Size = New System.Drawing.Size(94, 23)
        Me.modeTxt.TabIndex = 24
        Me.modeTxt.Text = "MODE EDIT"
        Me.modeTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.modeTxt.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(31, 44)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1.TabIndex = 4
        '
        'idTxt
        '
        Me.idTxt.AutoSize = True
        Me.idTxt.Location = New System.Drawing.Point(489, 26)
        Me.idTxt.Name = "idTxt"
        Me.idTxt.Size = New System.Drawing.Size(14, 15)
        Me.idTxt.TabIndex = 8
        Me.idTxt.Text = "0"
        Me.idTxt.Visible = False
        '
        'inv_noTxt
        '
        Me.inv_noTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inv_noTxt.Location = New System.Drawing.Point(418, 44)
        Me.inv_noTxt.Name = "inv_noTxt"
        Me.inv_noTxt.Size = New System.Drawing.Size(208, 24)
        Me.inv_noTxt.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(415, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "No Nota*"
        '
        'suppCmb
        '
        Me.suppCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.suppCmb.DisplayMember = "Key"
        Me.suppCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.suppCmb.FormattingEnabled = True
        Me.suppCmb.Location = New System.Drawing.Point(178, 44)
        Me.suppCmb.Name = "suppCmb"
        Me.suppCmb.Size = New System.Drawing.Size(222, 23)
        Me.suppCmb.TabIndex = 5
        Me.suppCmb.ValueMember = "Value"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(175, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Pemasok*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tanggal*"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 17)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.line})
        Me.ShapeContainer1.Size = New System.Drawing.Size(892, 62)
        Me.ShapeContainer1.TabIndex = 12
        Me.ShapeContainer1.TabStop = False
        '
        'line
        '
        Me.line.BorderWidth = 2
        Me.line.Name = "line"
        Me.line.X1 = 18
        Me.line.X2 = 749
        Me.line.Y1 = 64
        Me.line.Y2 = 64
        '
        'savebtn
        '
        Me.savebtn.AutoSize = True
        Me.savebtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.savebtn.Location = New System.Drawing.Point(460, 34)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(60, 25)
        Me.savebtn.TabIndex = 22
        Me.savebtn.Text = "Error"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'addbtn
        '
        Me.addbtn.AutoSize = True
        Me.addbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.addbtn.Image = CType(resources.GetObject("addbtn.Image"), System.Drawing.Image)
        Me.addbtn.Location = New System.Drawing.Point(647, 47)
        Me.addbtn.Name = "addbtn"
        Me.addbtn.Size = New System.Drawing.Size(31, 25)
        Me.addbtn.TabIndex = 19
        Me.addbtn.UseVisualStyleBackColor = True
        '
        'tpriceTxt
        '
        Me.tpriceTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpriceTxt.Location = New System.Drawing.Point(502, 48)
        Me.tpriceTxt.Name = "tpriceTxt"
        Me.tpriceTxt.ReadOnly = True
        Me.tpriceTxt.Size = New System.Drawing.Size(138, 24)
        Me.tpriceTxt.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(499, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 15)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Total Harga"
        '
        'qtyTxt
        '
        Me.qtyTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtyTxt.Location = New System.Drawing.Point(415, 48)
        Me.qtyTxt.Name = "qtyTxt"
        Me.qtyTxt.Size = New System.Drawing.Size(69, 24)
        Me.qtyTxt.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(412, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Kuantitas"
        '
        'priceTxt
        '
        Me.priceTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceTxt.Location = New System.Drawing.Point(259, 48)
        Me.priceTxt.Name = "priceTxt"
        Me.priceTxt.Size = New System.Drawing.Size(138, 24)
        Me.priceTxt.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(256, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 15)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Harga"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Bahan / Item"
        '
        'itemsCmb
        '
        Me.itemsCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itemsCmb.DisplayMember = "Key"
        Me.itemsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.itemsCmb.FormattingEnabled = True
        Me.itemsCmb.Location = New System.Drawing.Point(19, 46)
        Me.itemsCmb.Name = "itemsCmb"
        Me.itemsCmb.Size = New System.Drawing.Size(222, 23)
        Me.itemsCmb.TabIndex = 10
        Me.itemsCmb.ValueMember = "Value"
        '
        'lv
        '
        Me.lv.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv.BackColor = System.Drawing.Color.White
        Me.lv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.Location = New System.Drawing.Point(12, 193)
        Me.lv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(898, 63)
        Me.lv.TabIndex = 58
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HapusToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(109, 26)
        '
        'HapusToolStripMenuItem
        '
        Me.HapusToolStripMenuItem.Image = CType(resources.GetObject("HapusToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HapusToolStripMenuItem.Name = "HapusToolStripMenuItem"
        Me.HapusToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.HapusToolStripMenuItem.Text = "Hapus"
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.addbtn)
        Me.panel2.Controls.Add(Me.itemsCmb)
        Me.panel2.Controls.Add(Me.tpriceTxt)
        Me.panel2.Controls.Add(Me.Label1)
        Me.panel2.Controls.Add(Me.Label7)
        Me.panel2.Controls.Add(Me.Label5)
        Me.panel2.Controls.Add(Me.qtyTxt)
        Me.panel2.Controls.Add(Me.priceTxt)
        Me.panel2.Controls.Add(Me.Label6)
        Me.panel2.Location = New System.Drawing.Point(12, 100)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(898, 86)
        Me.panel2.TabIndex = 59
        Me.panel2.TabStop = False
        Me.panel2.Text = "Tambah Ke Daftar Item"
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.panel4)
        Me.panel3.Controls.Add(Me.gtotalTxt)
        Me.panel3.Controls.Add(Me.Label8)
        Me.panel3.Location = New System.Drawing.Point(12, 263)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(895, 103)
        Me.panel3.TabIndex = 60
        Me.panel3.TabStop = False
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.discountTxt)
        Me.panel4.Controls.Add(Me.savebtn)
        Me.panel4.Controls.Add(Me.Label10)
        Me.panel4.Controls.Add(Me.Label11)
        Me.panel4.Controls.Add(Me.cashsCmb)
        Me.panel4.Location = New System.Drawing.Point(317, 17)
        Me.panel4.Name = "panel4"
        Me.panel4.Size = New System.Drawing.Size(536, 72)
        Me.panel4.TabIndex = 2
        Me.panel4.TabStop = False
        '
        'discountTxt
        '
        Me.discountTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discountTxt.Location = New System.Drawing.Point(18, 35)
        Me.discountTxt.Name = "discountTxt"
        Me.discountTxt.Size = New System.Drawing.Size(208, 24)
        Me.discountTxt.TabIndex = 20
        Me.discountTxt.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 15)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Diskon*"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(229, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 15)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Kas*"
        '
        'cashsCmb
        '
        Me.cashsCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cashsCmb.DisplayMember = "Key"
        Me.cashsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cashsCmb.FormattingEnabled = True
        Me.cashsCmb.Location = New System.Drawing.Point(232, 35)
        Me.cashsCmb.MaxDropDownItems = 5
        Me.cashsCmb.Name = "cashsCmb"
        Me.cashsCmb.Size = New System.Drawing.Size(222, 23)
        Me.cashsCmb.TabIndex = 21
        Me.cashsCmb.ValueMember = "Value"
        '
        'gtotalTxt
        '
        Me.gtotalTxt.AutoSize = True
        Me.gtotalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gtotalTxt.Location = New System.Drawing.Point(13, 43)
        Me.gtotalTxt.Name = "gtotalTxt"
        Me.gtotalTxt.Size = New System.Drawing.Size(30, 31)
        Me.gtotalTxt.TabIndex = 1
        Me.gtotalTxt.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Grand Total*"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 500
        '
        'add_stores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(922, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.panel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "add_stores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tambah Persediaan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel.ResumeLayout(False)
        Me.panel.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        Me.panel4.ResumeLayout(False)
        Me.panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents panel As System.Windows.Forms.GroupBox
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents inv_noTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents suppCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents idTxt As System.Windows.Forms.Label
    Friend WithEvents savebtn As System.Windows.Forms.Button
    Friend WithEvents itemsCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents line As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents addbtn As System.Windows.Forms.Button
    Friend WithEvents tpriceTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents qtyTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents priceTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents panel2 As System.Windows.Forms.GroupBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HapusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents panel3 As System.Windows.Forms.GroupBox
    Friend WithEvents gtotalTxt As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents discountTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cashsCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents panel4 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents modeTxt As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents dateTxt As System.Windows.Forms.DateTimePicker
End Class
