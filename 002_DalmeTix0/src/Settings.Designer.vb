<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nameTxt = New System.Windows.Forms.TextBox()
        Me.telephoneTxt = New System.Windows.Forms.TextBox()
        Me.cityTxt = New System.Windows.Forms.TextBox()
        Me.provinceTxt = New System.Windows.Forms.TextBox()
        Me.addressTxt = New System.Windows.Forms.TextBox()
        Me.getimgBtn1 = New System.Windows.Forms.Button()
        Me.pct_gambar = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.savebtn = New System.Windows.Forms.Button()
        CType(Me.pct_gambar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nama*"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Gainsboro
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(12, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(378, 25)
        Me.Label15.TabIndex = 156
        Me.Label15.Text = "DATA PERUSAHAAN"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nameTxt
        '
        Me.nameTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameTxt.Location = New System.Drawing.Point(130, 48)
        Me.nameTxt.Name = "nameTxt"
        Me.nameTxt.Size = New System.Drawing.Size(250, 24)
        Me.nameTxt.TabIndex = 0
        '
        'telephoneTxt
        '
        Me.telephoneTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telephoneTxt.Location = New System.Drawing.Point(130, 78)
        Me.telephoneTxt.Name = "telephoneTxt"
        Me.telephoneTxt.Size = New System.Drawing.Size(250, 24)
        Me.telephoneTxt.TabIndex = 1
        '
        'cityTxt
        '
        Me.cityTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cityTxt.Location = New System.Drawing.Point(130, 108)
        Me.cityTxt.Name = "cityTxt"
        Me.cityTxt.Size = New System.Drawing.Size(250, 24)
        Me.cityTxt.TabIndex = 2
        '
        'provinceTxt
        '
        Me.provinceTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.provinceTxt.Location = New System.Drawing.Point(130, 138)
        Me.provinceTxt.Name = "provinceTxt"
        Me.provinceTxt.Size = New System.Drawing.Size(250, 24)
        Me.provinceTxt.TabIndex = 3
        '
        'addressTxt
        '
        Me.addressTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addressTxt.Location = New System.Drawing.Point(130, 168)
        Me.addressTxt.Multiline = True
        Me.addressTxt.Name = "addressTxt"
        Me.addressTxt.Size = New System.Drawing.Size(250, 78)
        Me.addressTxt.TabIndex = 4
        '
        'getimgBtn1
        '
        Me.getimgBtn1.BackColor = System.Drawing.SystemColors.Control
        Me.getimgBtn1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.getimgBtn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.getimgBtn1.ForeColor = System.Drawing.Color.Black
        Me.getimgBtn1.Image = CType(resources.GetObject("getimgBtn1.Image"), System.Drawing.Image)
        Me.getimgBtn1.Location = New System.Drawing.Point(130, 372)
        Me.getimgBtn1.Name = "getimgBtn1"
        Me.getimgBtn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.getimgBtn1.Size = New System.Drawing.Size(23, 23)
        Me.getimgBtn1.TabIndex = 164
        Me.getimgBtn1.TabStop = False
        Me.getimgBtn1.UseVisualStyleBackColor = False
        '
        'pct_gambar
        '
        Me.pct_gambar.BackColor = System.Drawing.Color.LightGray
        Me.pct_gambar.BackgroundImage = CType(resources.GetObject("pct_gambar.BackgroundImage"), System.Drawing.Image)
        Me.pct_gambar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pct_gambar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pct_gambar.ErrorImage = CType(resources.GetObject("pct_gambar.ErrorImage"), System.Drawing.Image)
        Me.pct_gambar.Location = New System.Drawing.Point(130, 254)
        Me.pct_gambar.Name = "pct_gambar"
        Me.pct_gambar.Size = New System.Drawing.Size(146, 141)
        Me.pct_gambar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_gambar.TabIndex = 163
        Me.pct_gambar.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 15)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "No Telepon*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 15)
        Me.Label3.TabIndex = 166
        Me.Label3.Text = "Kab/Kota*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Propinsi*"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 15)
        Me.Label5.TabIndex = 168
        Me.Label5.Text = "Alamat*"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 254)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 15)
        Me.Label6.TabIndex = 169
        Me.Label6.Text = "Logo*"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkRed
        Me.Label38.Location = New System.Drawing.Point(282, 354)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(92, 13)
        Me.Label38.TabIndex = 170
        Me.Label38.Text = "Tanda * wajib diisi"
        '
        'savebtn
        '
        Me.savebtn.AutoSize = True
        Me.savebtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.savebtn.Location = New System.Drawing.Point(285, 370)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(75, 25)
        Me.savebtn.TabIndex = 6
        Me.savebtn.Text = "Update"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 413)
        Me.Controls.Add(Me.savebtn)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.getimgBtn1)
        Me.Controls.Add(Me.pct_gambar)
        Me.Controls.Add(Me.addressTxt)
        Me.Controls.Add(Me.provinceTxt)
        Me.Controls.Add(Me.cityTxt)
        Me.Controls.Add(Me.telephoneTxt)
        Me.Controls.Add(Me.nameTxt)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pengaturan"
        CType(Me.pct_gambar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents nameTxt As TextBox
    Friend WithEvents telephoneTxt As TextBox
    Friend WithEvents cityTxt As TextBox
    Friend WithEvents provinceTxt As TextBox
    Friend WithEvents addressTxt As TextBox
    Friend WithEvents getimgBtn1 As Button
    Friend WithEvents pct_gambar As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents savebtn As Button
End Class
