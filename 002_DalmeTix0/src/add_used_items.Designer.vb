<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_used_items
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(add_used_items))
        Me.lv = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.hapus = New System.Windows.Forms.ToolStripMenuItem()
        Me.panel = New System.Windows.Forms.GroupBox()
        Me.modeTxt = New System.Windows.Forms.Label()
        Me.tanggal = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.poNoteTxt = New System.Windows.Forms.Label()
        Me.poCmb = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.panel2 = New System.Windows.Forms.GroupBox()
        Me.uiidTxt = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.totalTxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.itemsCmb = New System.Windows.Forms.ComboBox()
        Me.addbtn = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.descTxt = New System.Windows.Forms.TextBox()
        Me.GtotalTxt = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SaveBtn = New System.Windows.Forms.Button()
        Me.panel3 = New System.Windows.Forms.GroupBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panel.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lv
        '
        Me.lv.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv.BackColor = System.Drawing.Color.White
        Me.lv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.Location = New System.Drawing.Point(12, 230)
        Me.lv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(748, 114)
        Me.lv.TabIndex = 65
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
        'panel
        '
        Me.panel.Controls.Add(Me.modeTxt)
        Me.panel.Controls.Add(Me.tanggal)
        Me.panel.Controls.Add(Me.Label2)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.poNoteTxt)
        Me.panel.Controls.Add(Me.poCmb)
        Me.panel.Location = New System.Drawing.Point(12, 37)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(748, 100)
        Me.panel.TabIndex = 67
        Me.panel.TabStop = False
        '
        'modeTxt
        '
        Me.modeTxt.BackColor = System.Drawing.Color.GreenYellow
        Me.modeTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.modeTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modeTxt.ForeColor = System.Drawing.Color.Maroon
        Me.modeTxt.Location = New System.Drawing.Point(435, 37)
        Me.modeTxt.Name = "modeTxt"
        Me.modeTxt.Size = New System.Drawing.Size(94, 23)
        Me.modeTxt.TabIndex = 211
        Me.modeTxt.Text = "MODE EDIT"
        Me.modeTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.modeTxt.Visible = False
        '
        'tanggal
        '
        Me.tanggal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tanggal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.tanggal.Location = New System.Drawing.Point(322, 37)
        Me.tanggal.Name = "tanggal"
        Me.tanggal.Size = New System.Drawing.Size(107, 24)
        Me.tanggal.TabIndex = 210
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(319, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 209
        Me.Label2.Text = "Tanggal*"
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
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Gainsboro
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(12, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(748, 25)
        Me.Label31.TabIndex = 66
        Me.Label31.Text = "PENGGUNAAN BAHAN"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.uiidTxt)
        Me.panel2.Controls.Add(Me.Label4)
        Me.panel2.Controls.Add(Me.totalTxt)
        Me.panel2.Controls.Add(Me.Label3)
        Me.panel2.Controls.Add(Me.itemsCmb)
        Me.panel2.Controls.Add(Me.addbtn)
        Me.panel2.Location = New System.Drawing.Point(12, 143)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(748, 80)
        Me.panel2.TabIndex = 68
        Me.panel2.TabStop = False
        '
        'uiidTxt
        '
        Me.uiidTxt.AutoSize = True
        Me.uiidTxt.Location = New System.Drawing.Point(485, 34)
        Me.uiidTxt.Name = "uiidTxt"
        Me.uiidTxt.Size = New System.Drawing.Size(14, 15)
        Me.uiidTxt.TabIndex = 211
        Me.uiidTxt.Text = "0"
        Me.uiidTxt.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(322, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 15)
        Me.Label4.TabIndex = 213
        Me.Label4.Text = "Jumlah*"
        '
        'totalTxt
        '
        Me.totalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalTxt.Location = New System.Drawing.Point(322, 34)
        Me.totalTxt.Name = "totalTxt"
        Me.totalTxt.Size = New System.Drawing.Size(120, 24)
        Me.totalTxt.TabIndex = 212
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 15)
        Me.Label3.TabIndex = 208
        Me.Label3.Text = "Bahan / Item*"
        '
        'itemsCmb
        '
        Me.itemsCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itemsCmb.DisplayMember = "Key"
        Me.itemsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.itemsCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemsCmb.FormattingEnabled = True
        Me.itemsCmb.ItemHeight = 16
        Me.itemsCmb.Location = New System.Drawing.Point(16, 34)
        Me.itemsCmb.Name = "itemsCmb"
        Me.itemsCmb.Size = New System.Drawing.Size(300, 24)
        Me.itemsCmb.TabIndex = 207
        Me.itemsCmb.ValueMember = "Value"
        '
        'addbtn
        '
        Me.addbtn.AutoSize = True
        Me.addbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.addbtn.Image = CType(resources.GetObject("addbtn.Image"), System.Drawing.Image)
        Me.addbtn.Location = New System.Drawing.Point(448, 33)
        Me.addbtn.Name = "addbtn"
        Me.addbtn.Size = New System.Drawing.Size(31, 25)
        Me.addbtn.TabIndex = 4
        Me.addbtn.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 15)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "Keterangan"
        '
        'descTxt
        '
        Me.descTxt.Location = New System.Drawing.Point(19, 35)
        Me.descTxt.Multiline = True
        Me.descTxt.Name = "descTxt"
        Me.descTxt.Size = New System.Drawing.Size(503, 56)
        Me.descTxt.TabIndex = 72
        '
        'GtotalTxt
        '
        Me.GtotalTxt.AutoSize = True
        Me.GtotalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GtotalTxt.Location = New System.Drawing.Point(255, 89)
        Me.GtotalTxt.Name = "GtotalTxt"
        Me.GtotalTxt.Size = New System.Drawing.Size(30, 31)
        Me.GtotalTxt.TabIndex = 71
        Me.GtotalTxt.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(13, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(236, 31)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = "GRAND TOTAL :"
        '
        'SaveBtn
        '
        Me.SaveBtn.BackColor = System.Drawing.Color.Transparent
        Me.SaveBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveBtn.Location = New System.Drawing.Point(23, 127)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(71, 23)
        Me.SaveBtn.TabIndex = 158
        Me.SaveBtn.Text = "Error"
        Me.SaveBtn.UseVisualStyleBackColor = False
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.Label5)
        Me.panel3.Controls.Add(Me.SaveBtn)
        Me.panel3.Controls.Add(Me.Label7)
        Me.panel3.Controls.Add(Me.GtotalTxt)
        Me.panel3.Controls.Add(Me.descTxt)
        Me.panel3.Location = New System.Drawing.Point(12, 351)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(748, 165)
        Me.panel3.TabIndex = 159
        Me.panel3.TabStop = False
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
        'add_used_items
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 519)
        Me.ControlBox = False
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.panel)
        Me.Controls.Add(Me.Label31)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "add_used_items"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Penggunaan Bahan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panel.ResumeLayout(False)
        Me.panel.PerformLayout()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents panel As System.Windows.Forms.GroupBox
    Friend WithEvents addbtn As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents poNoteTxt As System.Windows.Forms.Label
    Friend WithEvents poCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tanggal As System.Windows.Forms.DateTimePicker
    Friend WithEvents panel2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents itemsCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents totalTxt As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents hapus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents descTxt As System.Windows.Forms.TextBox
    Friend WithEvents GtotalTxt As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SaveBtn As System.Windows.Forms.Button
    Friend WithEvents panel3 As System.Windows.Forms.GroupBox
    Friend WithEvents uiidTxt As System.Windows.Forms.Label
    Friend WithEvents modeTxt As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
