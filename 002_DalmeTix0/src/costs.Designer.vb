<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class costs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(costs))
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TambahPenggunaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UbahToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HapusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.panel = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.toDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fromDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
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
        Me.Label31.TabIndex = 65
        Me.Label31.Text = "BIAYA LAIN-LAIN"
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
        Me.lv.TabIndex = 64
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TambahPenggunaToolStripMenuItem, Me.UbahToolStripMenuItem, Me.HapusToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(119, 70)
        '
        'TambahPenggunaToolStripMenuItem
        '
        Me.TambahPenggunaToolStripMenuItem.Image = CType(resources.GetObject("TambahPenggunaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TambahPenggunaToolStripMenuItem.Name = "TambahPenggunaToolStripMenuItem"
        Me.TambahPenggunaToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.TambahPenggunaToolStripMenuItem.Text = "Tambah"
        '
        'UbahToolStripMenuItem
        '
        Me.UbahToolStripMenuItem.Image = CType(resources.GetObject("UbahToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UbahToolStripMenuItem.Name = "UbahToolStripMenuItem"
        Me.UbahToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.UbahToolStripMenuItem.Text = "Ubah"
        '
        'HapusToolStripMenuItem
        '
        Me.HapusToolStripMenuItem.Image = CType(resources.GetObject("HapusToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HapusToolStripMenuItem.Name = "HapusToolStripMenuItem"
        Me.HapusToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.HapusToolStripMenuItem.Text = "Hapus"
        '
        'panel
        '
        Me.panel.Controls.Add(Me.Label7)
        Me.panel.Controls.Add(Me.toDate)
        Me.panel.Controls.Add(Me.Label1)
        Me.panel.Controls.Add(Me.fromDate)
        Me.panel.Controls.Add(Me.Label5)
        Me.panel.Location = New System.Drawing.Point(11, 39)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(725, 91)
        Me.panel.TabIndex = 63
        Me.panel.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(17, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(244, 13)
        Me.Label7.TabIndex = 169
        Me.Label7.Text = "*Sesuaikan rentang waktu yang akan di tampilkan"
        '
        'toDate
        '
        Me.toDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.toDate.Location = New System.Drawing.Point(130, 35)
        Me.toDate.Name = "toDate"
        Me.toDate.Size = New System.Drawing.Size(94, 21)
        Me.toDate.TabIndex = 168
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(127, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 15)
        Me.Label1.TabIndex = 167
        Me.Label1.Text = "Hingga"
        '
        'fromDate
        '
        Me.fromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.fromDate.Location = New System.Drawing.Point(20, 35)
        Me.fromDate.Name = "fromDate"
        Me.fromDate.Size = New System.Drawing.Size(94, 21)
        Me.fromDate.TabIndex = 166
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(17, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 15)
        Me.Label5.TabIndex = 165
        Me.Label5.Text = "Dari"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'costs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(750, 435)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.panel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "costs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Biaya Lain-Lain"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panel.ResumeLayout(False)
        Me.panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label31 As Label
    Friend WithEvents lv As ListView
    Friend WithEvents panel As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents toDate As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents fromDate As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents TambahPenggunaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UbahToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HapusToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
End Class
