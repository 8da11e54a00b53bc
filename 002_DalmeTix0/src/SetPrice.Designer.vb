<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SetPrice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetPrice))
        Me.Label31 = New System.Windows.Forms.Label()
        Me.priceTxt = New System.Windows.Forms.TextBox()
        Me.itemsIdTxt = New System.Windows.Forms.Label()
        Me.poIdTxt = New System.Windows.Forms.Label()
        Me.qtyTxt = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.DimGray
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(15, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(238, 25)
        Me.Label31.TabIndex = 60
        Me.Label31.Text = "SET HARGA"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'priceTxt
        '
        Me.priceTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.priceTxt.Location = New System.Drawing.Point(12, 59)
        Me.priceTxt.Name = "priceTxt"
        Me.priceTxt.Size = New System.Drawing.Size(238, 29)
        Me.priceTxt.TabIndex = 61
        Me.priceTxt.Text = "0"
        '
        'itemsIdTxt
        '
        Me.itemsIdTxt.AutoSize = True
        Me.itemsIdTxt.Location = New System.Drawing.Point(306, 13)
        Me.itemsIdTxt.Name = "itemsIdTxt"
        Me.itemsIdTxt.Size = New System.Drawing.Size(45, 15)
        Me.itemsIdTxt.TabIndex = 62
        Me.itemsIdTxt.Text = "Label1"
        Me.itemsIdTxt.Visible = False
        '
        'poIdTxt
        '
        Me.poIdTxt.AutoSize = True
        Me.poIdTxt.Location = New System.Drawing.Point(306, 37)
        Me.poIdTxt.Name = "poIdTxt"
        Me.poIdTxt.Size = New System.Drawing.Size(45, 15)
        Me.poIdTxt.TabIndex = 63
        Me.poIdTxt.Text = "Label1"
        Me.poIdTxt.Visible = False
        '
        'qtyTxt
        '
        Me.qtyTxt.AutoSize = True
        Me.qtyTxt.Location = New System.Drawing.Point(306, 64)
        Me.qtyTxt.Name = "qtyTxt"
        Me.qtyTxt.Size = New System.Drawing.Size(45, 15)
        Me.qtyTxt.TabIndex = 64
        Me.qtyTxt.Text = "Label1"
        Me.qtyTxt.Visible = False
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.DimGray
        Me.Label66.Location = New System.Drawing.Point(9, 91)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(241, 32)
        Me.Label66.TabIndex = 202
        Me.Label66.Text = "- Input Harga dan Enter untuk menyimpan." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Tekan tombol ESC untuk menutup."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 15)
        Me.Label1.TabIndex = 203
        Me.Label1.Text = "-"
        '
        'SetPrice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(267, 126)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.qtyTxt)
        Me.Controls.Add(Me.poIdTxt)
        Me.Controls.Add(Me.itemsIdTxt)
        Me.Controls.Add(Me.priceTxt)
        Me.Controls.Add(Me.Label31)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetPrice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Set Harga"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label31 As Label
    Friend WithEvents priceTxt As TextBox
    Friend WithEvents itemsIdTxt As Label
    Friend WithEvents poIdTxt As Label
    Friend WithEvents qtyTxt As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label1 As Label
End Class
