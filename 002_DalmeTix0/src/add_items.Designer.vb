<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_items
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(add_items))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bahanTxt = New System.Windows.Forms.TextBox()
        Me.satuanCmb = New System.Windows.Forms.ComboBox()
        Me.idTxt = New System.Windows.Forms.Label()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nama Bahan*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Satuan*"
        '
        'bahanTxt
        '
        Me.bahanTxt.Location = New System.Drawing.Point(112, 25)
        Me.bahanTxt.Name = "bahanTxt"
        Me.bahanTxt.Size = New System.Drawing.Size(198, 21)
        Me.bahanTxt.TabIndex = 2
        '
        'satuanCmb
        '
        Me.satuanCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.satuanCmb.DisplayMember = "Key"
        Me.satuanCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.satuanCmb.FormattingEnabled = True
        Me.satuanCmb.Location = New System.Drawing.Point(112, 52)
        Me.satuanCmb.Name = "satuanCmb"
        Me.satuanCmb.Size = New System.Drawing.Size(161, 23)
        Me.satuanCmb.TabIndex = 3
        Me.satuanCmb.ValueMember = "Value"
        '
        'idTxt
        '
        Me.idTxt.AutoSize = True
        Me.idTxt.Location = New System.Drawing.Point(12, 110)
        Me.idTxt.Name = "idTxt"
        Me.idTxt.Size = New System.Drawing.Size(33, 15)
        Me.idTxt.TabIndex = 5
        Me.idTxt.Text = "idTxt"
        Me.idTxt.Visible = False
        '
        'savebtn
        '
        Me.savebtn.AutoSize = True
        Me.savebtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.savebtn.Location = New System.Drawing.Point(250, 83)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(60, 31)
        Me.savebtn.TabIndex = 6
        Me.savebtn.Text = "Simpan"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkRed
        Me.Label38.Location = New System.Drawing.Point(109, 78)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(107, 15)
        Me.Label38.TabIndex = 89
        Me.Label38.Text = "Tanda * wajib diisi"
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(279, 52)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.UseVisualStyleBackColor = True
        '
        'add_items
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 134)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.savebtn)
        Me.Controls.Add(Me.idTxt)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.satuanCmb)
        Me.Controls.Add(Me.bahanTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "add_items"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tambah Bahan"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents bahanTxt As TextBox
    Friend WithEvents satuanCmb As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents idTxt As Label
    Friend WithEvents savebtn As Button
    Friend WithEvents Label38 As Label
End Class
