<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Purchase_order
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Purchase_order))
        Me.tab = New System.Windows.Forms.TabControl()
        Me.ProsesTab = New System.Windows.Forms.TabPage()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ubahCMproses = New System.Windows.Forms.ToolStripMenuItem()
        Me.hapusCMproses = New System.Windows.Forms.ToolStripMenuItem()
        Me.cetakCMproses = New System.Windows.Forms.ToolStripMenuItem()
        Me.statusCMproses = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelesaiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelesaiTab = New System.Windows.Forms.TabPage()
        Me.lv2 = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ubahCMselesai = New System.Windows.Forms.ToolStripMenuItem()
        Me.hapusCMselesai = New System.Windows.Forms.ToolStripMenuItem()
        Me.cetakCMselesai = New System.Windows.Forms.ToolStripMenuItem()
        Me.statusCMselesai = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.searchbtn = New System.Windows.Forms.Button()
        Me.searchTxt = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.tab.SuspendLayout()
        Me.ProsesTab.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SelesaiTab.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tab
        '
        Me.tab.Controls.Add(Me.ProsesTab)
        Me.tab.Controls.Add(Me.SelesaiTab)
        Me.tab.Location = New System.Drawing.Point(11, 39)
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(799, 342)
        Me.tab.TabIndex = 0
        '
        'ProsesTab
        '
        Me.ProsesTab.Controls.Add(Me.lv)
        Me.ProsesTab.Location = New System.Drawing.Point(4, 24)
        Me.ProsesTab.Name = "ProsesTab"
        Me.ProsesTab.Padding = New System.Windows.Forms.Padding(3)
        Me.ProsesTab.Size = New System.Drawing.Size(791, 314)
        Me.ProsesTab.TabIndex = 0
        Me.ProsesTab.Text = "Proses"
        Me.ProsesTab.UseVisualStyleBackColor = True
        '
        'lv
        '
        Me.lv.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv.BackColor = System.Drawing.Color.White
        Me.lv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.Location = New System.Drawing.Point(3, 3)
        Me.lv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(785, 308)
        Me.lv.TabIndex = 58
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ubahCMproses, Me.hapusCMproses, Me.cetakCMproses, Me.statusCMproses})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(138, 92)
        '
        'ubahCMproses
        '
        Me.ubahCMproses.Image = CType(resources.GetObject("ubahCMproses.Image"), System.Drawing.Image)
        Me.ubahCMproses.Name = "ubahCMproses"
        Me.ubahCMproses.Size = New System.Drawing.Size(137, 22)
        Me.ubahCMproses.Text = "Ubah"
        '
        'hapusCMproses
        '
        Me.hapusCMproses.Image = CType(resources.GetObject("hapusCMproses.Image"), System.Drawing.Image)
        Me.hapusCMproses.Name = "hapusCMproses"
        Me.hapusCMproses.Size = New System.Drawing.Size(137, 22)
        Me.hapusCMproses.Text = "Hapus"
        '
        'cetakCMproses
        '
        Me.cetakCMproses.Image = CType(resources.GetObject("cetakCMproses.Image"), System.Drawing.Image)
        Me.cetakCMproses.Name = "cetakCMproses"
        Me.cetakCMproses.Size = New System.Drawing.Size(137, 22)
        Me.cetakCMproses.Text = "Cetak"
        '
        'statusCMproses
        '
        Me.statusCMproses.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelesaiToolStripMenuItem})
        Me.statusCMproses.Image = CType(resources.GetObject("statusCMproses.Image"), System.Drawing.Image)
        Me.statusCMproses.Name = "statusCMproses"
        Me.statusCMproses.Size = New System.Drawing.Size(137, 22)
        Me.statusCMproses.Text = "Ubah Status"
        '
        'SelesaiToolStripMenuItem
        '
        Me.SelesaiToolStripMenuItem.Image = CType(resources.GetObject("SelesaiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SelesaiToolStripMenuItem.Name = "SelesaiToolStripMenuItem"
        Me.SelesaiToolStripMenuItem.Size = New System.Drawing.Size(109, 22)
        Me.SelesaiToolStripMenuItem.Text = "Selesai"
        '
        'SelesaiTab
        '
        Me.SelesaiTab.Controls.Add(Me.lv2)
        Me.SelesaiTab.Controls.Add(Me.GroupBox1)
        Me.SelesaiTab.Location = New System.Drawing.Point(4, 24)
        Me.SelesaiTab.Name = "SelesaiTab"
        Me.SelesaiTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SelesaiTab.Size = New System.Drawing.Size(791, 314)
        Me.SelesaiTab.TabIndex = 1
        Me.SelesaiTab.Text = "Selesai"
        Me.SelesaiTab.UseVisualStyleBackColor = True
        '
        'lv2
        '
        Me.lv2.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv2.BackColor = System.Drawing.Color.White
        Me.lv2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.lv2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lv2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv2.FullRowSelect = True
        Me.lv2.GridLines = True
        Me.lv2.Location = New System.Drawing.Point(3, 94)
        Me.lv2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lv2.MultiSelect = False
        Me.lv2.Name = "lv2"
        Me.lv2.Size = New System.Drawing.Size(785, 204)
        Me.lv2.TabIndex = 58
        Me.lv2.UseCompatibleStateImageBehavior = False
        Me.lv2.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ubahCMselesai, Me.hapusCMselesai, Me.cetakCMselesai, Me.statusCMselesai})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(138, 92)
        '
        'ubahCMselesai
        '
        Me.ubahCMselesai.Image = CType(resources.GetObject("ubahCMselesai.Image"), System.Drawing.Image)
        Me.ubahCMselesai.Name = "ubahCMselesai"
        Me.ubahCMselesai.Size = New System.Drawing.Size(137, 22)
        Me.ubahCMselesai.Text = "Ubah"
        '
        'hapusCMselesai
        '
        Me.hapusCMselesai.Image = CType(resources.GetObject("hapusCMselesai.Image"), System.Drawing.Image)
        Me.hapusCMselesai.Name = "hapusCMselesai"
        Me.hapusCMselesai.Size = New System.Drawing.Size(137, 22)
        Me.hapusCMselesai.Text = "Hapus"
        '
        'cetakCMselesai
        '
        Me.cetakCMselesai.Image = CType(resources.GetObject("cetakCMselesai.Image"), System.Drawing.Image)
        Me.cetakCMselesai.Name = "cetakCMselesai"
        Me.cetakCMselesai.Size = New System.Drawing.Size(137, 22)
        Me.cetakCMselesai.Text = "Cetak"
        '
        'statusCMselesai
        '
        Me.statusCMselesai.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6})
        Me.statusCMselesai.Image = CType(resources.GetObject("statusCMselesai.Image"), System.Drawing.Image)
        Me.statusCMselesai.Name = "statusCMselesai"
        Me.statusCMselesai.Size = New System.Drawing.Size(137, 22)
        Me.statusCMselesai.Text = "Ubah Status"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(108, 22)
        Me.ToolStripMenuItem6.Text = "Proses"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.searchbtn)
        Me.GroupBox1.Controls.Add(Me.searchTxt)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(785, 91)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pencarian"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(20, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(291, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "*Cari berdasarkan ID Purchase Order atau Nama Pelanggan"
        '
        'searchbtn
        '
        Me.searchbtn.AutoSize = True
        Me.searchbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.searchbtn.Image = CType(resources.GetObject("searchbtn.Image"), System.Drawing.Image)
        Me.searchbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.searchbtn.Location = New System.Drawing.Point(246, 28)
        Me.searchbtn.Name = "searchbtn"
        Me.searchbtn.Size = New System.Drawing.Size(55, 25)
        Me.searchbtn.TabIndex = 46
        Me.searchbtn.Text = "Cari"
        Me.searchbtn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.searchbtn.UseVisualStyleBackColor = True
        '
        'searchTxt
        '
        Me.searchTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.searchTxt.Location = New System.Drawing.Point(23, 29)
        Me.searchTxt.Name = "searchTxt"
        Me.searchTxt.Size = New System.Drawing.Size(217, 24)
        Me.searchTxt.TabIndex = 45
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Interval = 1
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Gainsboro
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(11, 11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(238, 25)
        Me.Label31.TabIndex = 57
        Me.Label31.Text = "PURCHASE ORDER (PO)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Purchase_order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 393)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.tab)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Purchase_order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daftar Purchase Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tab.ResumeLayout(False)
        Me.ProsesTab.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.SelesaiTab.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tab As System.Windows.Forms.TabControl
    Friend WithEvents ProsesTab As System.Windows.Forms.TabPage
    Friend WithEvents SelesaiTab As System.Windows.Forms.TabPage
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lv2 As System.Windows.Forms.ListView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ubahCMproses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hapusCMproses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cetakCMproses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents statusCMproses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelesaiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ubahCMselesai As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents hapusCMselesai As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cetakCMselesai As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents statusCMselesai As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents searchbtn As System.Windows.Forms.Button
    Friend WithEvents searchTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
End Class
