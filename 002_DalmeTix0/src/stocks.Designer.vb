<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class stocks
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(stocks))
		Me.Label31 = New System.Windows.Forms.Label()
		Me.lv = New System.Windows.Forms.ListView()
		Me.panel = New System.Windows.Forms.GroupBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.tahun = New System.Windows.Forms.NumericUpDown()
		Me.monthCmb = New System.Windows.Forms.ComboBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.searchTxt = New System.Windows.Forms.TextBox()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.panel.SuspendLayout()
		CType(Me.tahun, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.Label31.Text = "STOK"
		Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lv
		'
		Me.lv.Activation = System.Windows.Forms.ItemActivation.OneClick
		Me.lv.BackColor = System.Drawing.Color.White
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
		'panel
		'
		Me.panel.Controls.Add(Me.Label5)
		Me.panel.Controls.Add(Me.Label4)
		Me.panel.Controls.Add(Me.Label1)
		Me.panel.Controls.Add(Me.tahun)
		Me.panel.Controls.Add(Me.monthCmb)
		Me.panel.Controls.Add(Me.Label3)
		Me.panel.Controls.Add(Me.searchTxt)
		Me.panel.Location = New System.Drawing.Point(11, 39)
		Me.panel.Name = "panel"
		Me.panel.Size = New System.Drawing.Size(725, 91)
		Me.panel.TabIndex = 63
		Me.panel.TabStop = False
		Me.panel.Text = "Pencarian"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.IndianRed
		Me.Label5.ForeColor = System.Drawing.Color.White
		Me.Label5.Location = New System.Drawing.Point(617, 31)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(50, 30)
		Me.Label5.TabIndex = 52
		Me.Label5.Text = "< 0"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Khaki
		Me.Label4.Location = New System.Drawing.Point(561, 31)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(50, 30)
		Me.Label4.TabIndex = 51
		Me.Label4.Text = "<= 5"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.LightGreen
		Me.Label1.Location = New System.Drawing.Point(505, 31)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(50, 30)
		Me.Label1.TabIndex = 50
		Me.Label1.Text = "<= 10"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'tahun
		'
		Me.tahun.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tahun.Location = New System.Drawing.Point(176, 34)
		Me.tahun.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.tahun.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
		Me.tahun.Name = "tahun"
		Me.tahun.ReadOnly = True
		Me.tahun.Size = New System.Drawing.Size(66, 28)
		Me.tahun.TabIndex = 49
		Me.tahun.Value = New Decimal(New Integer() {2000, 0, 0, 0})
		'
		'monthCmb
		'
		Me.monthCmb.Cursor = System.Windows.Forms.Cursors.Hand
		Me.monthCmb.DisplayMember = "Key"
		Me.monthCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.monthCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.monthCmb.FormattingEnabled = True
		Me.monthCmb.Location = New System.Drawing.Point(21, 34)
		Me.monthCmb.Name = "monthCmb"
		Me.monthCmb.Size = New System.Drawing.Size(149, 28)
		Me.monthCmb.TabIndex = 48
		Me.monthCmb.ValueMember = "Value"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Gray
		Me.Label3.Location = New System.Drawing.Point(245, 61)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(323, 17)
		Me.Label3.TabIndex = 44
		Me.Label3.Text = "*Cari berdasarkan Bahan / Item dan tekan ENTER"
		'
		'searchTxt
		'
		Me.searchTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.searchTxt.Location = New System.Drawing.Point(248, 34)
		Me.searchTxt.Name = "searchTxt"
		Me.searchTxt.Size = New System.Drawing.Size(217, 29)
		Me.searchTxt.TabIndex = 1
		'
		'Timer1
		'
		Me.Timer1.Interval = 1
		'
		'stocks
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(781, 443)
		Me.ControlBox = False
		Me.Controls.Add(Me.Label31)
		Me.Controls.Add(Me.lv)
		Me.Controls.Add(Me.panel)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "stocks"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Stok"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.panel.ResumeLayout(False)
		Me.panel.PerformLayout()
		CType(Me.tahun, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Label31 As Label
	Friend WithEvents lv As ListView
	Friend WithEvents panel As GroupBox
	Friend WithEvents Label3 As Label
	Friend WithEvents searchTxt As TextBox
	Friend WithEvents tahun As NumericUpDown
	Friend WithEvents monthCmb As ComboBox
	Friend WithEvents Timer1 As Timer
	Friend WithEvents Label5 As Label
	Friend WithEvents Label4 As Label
	Friend WithEvents Label1 As Label
End Class
