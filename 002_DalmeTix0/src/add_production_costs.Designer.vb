<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_production_costs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(add_production_costs))
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.listBtn = New System.Windows.Forms.Button()
        Me.addbtn = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.costTxt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.costCmb = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.poNoteTxt = New System.Windows.Forms.Label()
        Me.poCmb = New System.Windows.Forms.ComboBox()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.hapus = New System.Windows.Forms.ToolStripMenuItem()
        Me.itemTxt = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GtotalTxt = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.tanggal = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SaveBtn = New System.Windows.Forms.Button()
        Me.pcIdTxt = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Gainsboro
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(12, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(748, 25)
        Me.Label31.TabIndex = 63
        Me.Label31.Text = "BIAYA PRODUKSI"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pcIdTxt)
        Me.GroupBox1.Controls.Add(Me.listBtn)
        Me.GroupBox1.Controls.Add(Me.addbtn)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.costTxt)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.costCmb)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.poNoteTxt)
        Me.GroupBox1.Controls.Add(Me.poCmb)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(748, 100)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        '
        'listBtn
        '
        Me.listBtn.AutoSize = True
        Me.listBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.listBtn.Image = CType(resources.GetObject("listBtn.Image"), System.Drawing.Image)
        Me.listBtn.Location = New System.Drawing.Point(539, 36)
        Me.listBtn.Name = "listBtn"
        Me.listBtn.Size = New System.Drawing.Size(31, 25)
        Me.listBtn.TabIndex = 2
        Me.listBtn.TabStop = False
        Me.listBtn.UseVisualStyleBackColor = True
        '
        'addbtn
        '
        Me.addbtn.AutoSize = True
        Me.addbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.addbtn.Image = CType(resources.GetObject("addbtn.Image"), System.Drawing.Image)
        Me.addbtn.Location = New System.Drawing.Point(702, 36)
        Me.addbtn.Name = "addbtn"
        Me.addbtn.Size = New System.Drawing.Size(31, 25)
        Me.addbtn.TabIndex = 4
        Me.addbtn.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(576, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 15)
        Me.Label3.TabIndex = 211
        Me.Label3.Text = "Biaya (Rp)*"
        '
        'costTxt
        '
        Me.costTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.costTxt.Location = New System.Drawing.Point(576, 37)
        Me.costTxt.Name = "costTxt"
        Me.costTxt.Size = New System.Drawing.Size(120, 24)
        Me.costTxt.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(319, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 15)
        Me.Label2.TabIndex = 209
        Me.Label2.Text = "Jenis Biaya*"
        '
        'costCmb
        '
        Me.costCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.costCmb.DisplayMember = "Key"
        Me.costCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.costCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.costCmb.FormattingEnabled = True
        Me.costCmb.Location = New System.Drawing.Point(322, 37)
        Me.costCmb.Name = "costCmb"
        Me.costCmb.Size = New System.Drawing.Size(211, 24)
        Me.costCmb.TabIndex = 1
        Me.costCmb.ValueMember = "Value"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 15)
        Me.Label1.TabIndex = 206
        Me.Label1.Text = "Purchase Order / PO*"
        '
        'poNoteTxt
        '
        Me.poNoteTxt.BackColor = System.Drawing.Color.Transparent
        Me.poNoteTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poNoteTxt.ForeColor = System.Drawing.Color.DimGray
        Me.poNoteTxt.Location = New System.Drawing.Point(13, 64)
        Me.poNoteTxt.Name = "poNoteTxt"
        Me.poNoteTxt.Size = New System.Drawing.Size(303, 21)
        Me.poNoteTxt.TabIndex = 207
        Me.poNoteTxt.Text = "-"
        '
        'poCmb
        '
        Me.poCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.poCmb.DisplayMember = "Key"
        Me.poCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.poCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poCmb.FormattingEnabled = True
        Me.poCmb.Location = New System.Drawing.Point(16, 37)
        Me.poCmb.Name = "poCmb"
        Me.poCmb.Size = New System.Drawing.Size(300, 24)
        Me.poCmb.TabIndex = 0
        Me.poCmb.ValueMember = "Value"
        '
        'lv
        '
        Me.lv.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv.BackColor = System.Drawing.Color.White
        Me.lv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.Location = New System.Drawing.Point(12, 144)
        Me.lv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(748, 273)
        Me.lv.TabIndex = 5
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.hapus})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(109, 26)
        '
        'hapus
        '
        Me.hapus.Image = CType(resources.GetObject("hapus.Image"), System.Drawing.Image)
        Me.hapus.Name = "hapus"
        Me.hapus.Size = New System.Drawing.Size(108, 22)
        Me.hapus.Text = "Hapus"
        '
        'itemTxt
        '
        Me.itemTxt.AutoSize = True
        Me.itemTxt.BackColor = System.Drawing.Color.Transparent
        Me.itemTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemTxt.Location = New System.Drawing.Point(91, 421)
        Me.itemTxt.Name = "itemTxt"
        Me.itemTxt.Size = New System.Drawing.Size(16, 16)
        Me.itemTxt.TabIndex = 77
        Me.itemTxt.Text = "0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 421)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 16)
        Me.Label11.TabIndex = 76
        Me.Label11.Text = "Jml Item :"
        '
        'GtotalTxt
        '
        Me.GtotalTxt.AutoSize = True
        Me.GtotalTxt.BackColor = System.Drawing.Color.Transparent
        Me.GtotalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GtotalTxt.Location = New System.Drawing.Point(188, 421)
        Me.GtotalTxt.Name = "GtotalTxt"
        Me.GtotalTxt.Size = New System.Drawing.Size(16, 16)
        Me.GtotalTxt.TabIndex = 75
        Me.GtotalTxt.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(130, 421)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "Total :"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(538, 449)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(222, 32)
        Me.Label38.TabIndex = 160
        Me.Label38.Text = "Note : ini merupakan tanggal list biaya untuk generate Laporan Biaya Produksi."
        '
        'tanggal
        '
        Me.tanggal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.tanggal.Location = New System.Drawing.Point(589, 426)
        Me.tanggal.Name = "tanggal"
        Me.tanggal.Size = New System.Drawing.Size(94, 21)
        Me.tanggal.TabIndex = 159
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(537, 429)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 15)
        Me.Label5.TabIndex = 158
        Me.Label5.Text = "Tanggal"
        '
        'SaveBtn
        '
        Me.SaveBtn.BackColor = System.Drawing.Color.Transparent
        Me.SaveBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveBtn.Location = New System.Drawing.Point(689, 424)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(71, 23)
        Me.SaveBtn.TabIndex = 157
        Me.SaveBtn.Text = "Simpan"
        Me.SaveBtn.UseVisualStyleBackColor = False
        '
        'pcIdTxt
        '
        Me.pcIdTxt.AutoSize = True
        Me.pcIdTxt.Location = New System.Drawing.Point(576, 64)
        Me.pcIdTxt.Name = "pcIdTxt"
        Me.pcIdTxt.Size = New System.Drawing.Size(14, 15)
        Me.pcIdTxt.TabIndex = 212
        Me.pcIdTxt.Text = "0"
        Me.pcIdTxt.Visible = False
        '
        'add_production_costs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(777, 478)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.tanggal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.itemTxt)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GtotalTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label31)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "add_production_costs"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents poNoteTxt As System.Windows.Forms.Label
    Friend WithEvents poCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents costTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents costCmb As System.Windows.Forms.ComboBox
    Friend WithEvents listBtn As System.Windows.Forms.Button
    Friend WithEvents addbtn As System.Windows.Forms.Button
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents hapus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itemTxt As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GtotalTxt As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tanggal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SaveBtn As System.Windows.Forms.Button
    Friend WithEvents pcIdTxt As System.Windows.Forms.Label
End Class
