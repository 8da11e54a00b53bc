<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class piutang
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(piutang))
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TambahToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hapusInv = New System.Windows.Forms.ToolStripMenuItem()
        Me.TerimaPiutangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panel = New System.Windows.Forms.GroupBox()
        Me.statusCmb = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.searchbtn = New System.Windows.Forms.Button()
        Me.searchTxt = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panel.SuspendLayout()
        Me.SuspendLayout()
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
        Me.Label31.TabIndex = 62
        Me.Label31.Text = "PIUTANG"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lv
        '
        Me.lv.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv.BackColor = System.Drawing.Color.White
        Me.lv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.Location = New System.Drawing.Point(11, 137)
        Me.lv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(725, 273)
        Me.lv.TabIndex = 61
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TambahToolStripMenuItem, Me.hapusInv, Me.TerimaPiutangToolStripMenuItem, Me.DetailToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 114)
        '
        'TambahToolStripMenuItem
        '
        Me.TambahToolStripMenuItem.Image = CType(resources.GetObject("TambahToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TambahToolStripMenuItem.Name = "TambahToolStripMenuItem"
        Me.TambahToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.TambahToolStripMenuItem.Text = "Tambah"
        '
        'hapusInv
        '
        Me.hapusInv.Image = CType(resources.GetObject("hapusInv.Image"), System.Drawing.Image)
        Me.hapusInv.Name = "hapusInv"
        Me.hapusInv.Size = New System.Drawing.Size(155, 22)
        Me.hapusInv.Text = "Hapus"
        '
        'TerimaPiutangToolStripMenuItem
        '
        Me.TerimaPiutangToolStripMenuItem.Image = CType(resources.GetObject("TerimaPiutangToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TerimaPiutangToolStripMenuItem.Name = "TerimaPiutangToolStripMenuItem"
        Me.TerimaPiutangToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.TerimaPiutangToolStripMenuItem.Text = "Terima piutang"
        '
        'DetailToolStripMenuItem
        '
        Me.DetailToolStripMenuItem.Image = CType(resources.GetObject("DetailToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DetailToolStripMenuItem.Name = "DetailToolStripMenuItem"
        Me.DetailToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.DetailToolStripMenuItem.Text = "Detail / Edit"
        '
        'panel
        '
        Me.panel.Controls.Add(Me.statusCmb)
        Me.panel.Controls.Add(Me.Label3)
        Me.panel.Controls.Add(Me.searchbtn)
        Me.panel.Controls.Add(Me.searchTxt)
        Me.panel.Location = New System.Drawing.Point(11, 39)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(725, 91)
        Me.panel.TabIndex = 60
        Me.panel.TabStop = False
        Me.panel.Text = "Pencarian"
        '
        'statusCmb
        '
        Me.statusCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.statusCmb.DisplayMember = "Key"
        Me.statusCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.statusCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statusCmb.FormattingEnabled = True
        Me.statusCmb.Location = New System.Drawing.Point(23, 34)
        Me.statusCmb.Name = "statusCmb"
        Me.statusCmb.Size = New System.Drawing.Size(149, 24)
        Me.statusCmb.TabIndex = 45
        Me.statusCmb.ValueMember = "Value"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(176, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(291, 13)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "*Cari berdasarkan ID Purchase Order atau Nama Pelanggan"
        '
        'searchbtn
        '
        Me.searchbtn.AutoSize = True
        Me.searchbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.searchbtn.Image = CType(resources.GetObject("searchbtn.Image"), System.Drawing.Image)
        Me.searchbtn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.searchbtn.Location = New System.Drawing.Point(402, 34)
        Me.searchbtn.Name = "searchbtn"
        Me.searchbtn.Size = New System.Drawing.Size(55, 25)
        Me.searchbtn.TabIndex = 20
        Me.searchbtn.Text = "Cari"
        Me.searchbtn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.searchbtn.UseVisualStyleBackColor = True
        '
        'searchTxt
        '
        Me.searchTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.searchTxt.Location = New System.Drawing.Point(179, 35)
        Me.searchTxt.Name = "searchTxt"
        Me.searchTxt.Size = New System.Drawing.Size(217, 24)
        Me.searchTxt.TabIndex = 1
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'piutang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 436)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.panel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "piutang"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Piutang"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panel.ResumeLayout(False)
        Me.panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label31 As Label
    Friend WithEvents lv As ListView
    Friend WithEvents panel As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents searchbtn As Button
    Friend WithEvents searchTxt As TextBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TambahToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents hapusInv As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents statusCmb As ComboBox
    Friend WithEvents TerimaPiutangToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DetailToolStripMenuItem As ToolStripMenuItem
End Class
