<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_piutang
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(add_piutang))
        Me.poCmb = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.poNoteTxt = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.balanceTxt = New System.Windows.Forms.TextBox()
        Me.discountTxt = New System.Windows.Forms.TextBox()
        Me.ongkirTxt = New System.Windows.Forms.TextBox()
        Me.totalTxt = New System.Windows.Forms.TextBox()
        Me.invidTxt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'poCmb
        '
        Me.poCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.poCmb.DisplayMember = "Key"
        Me.poCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.poCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poCmb.FormattingEnabled = True
        Me.poCmb.Location = New System.Drawing.Point(18, 35)
        Me.poCmb.Name = "poCmb"
        Me.poCmb.Size = New System.Drawing.Size(300, 24)
        Me.poCmb.TabIndex = 47
        Me.poCmb.ValueMember = "Value"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 15)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Purchase Order / PO*"
        '
        'poNoteTxt
        '
        Me.poNoteTxt.BackColor = System.Drawing.Color.Transparent
        Me.poNoteTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.poNoteTxt.ForeColor = System.Drawing.Color.DimGray
        Me.poNoteTxt.Location = New System.Drawing.Point(15, 62)
        Me.poNoteTxt.Name = "poNoteTxt"
        Me.poNoteTxt.Size = New System.Drawing.Size(303, 21)
        Me.poNoteTxt.TabIndex = 204
        Me.poNoteTxt.Text = "-"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.poNoteTxt)
        Me.GroupBox1.Controls.Add(Me.poCmb)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(335, 93)
        Me.GroupBox1.TabIndex = 205
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.balanceTxt)
        Me.GroupBox2.Controls.Add(Me.discountTxt)
        Me.GroupBox2.Controls.Add(Me.ongkirTxt)
        Me.GroupBox2.Controls.Add(Me.totalTxt)
        Me.GroupBox2.Controls.Add(Me.invidTxt)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 111)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(335, 188)
        Me.GroupBox2.TabIndex = 206
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Invoice Detail"
        '
        'balanceTxt
        '
        Me.balanceTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.balanceTxt.Location = New System.Drawing.Point(102, 146)
        Me.balanceTxt.Name = "balanceTxt"
        Me.balanceTxt.ReadOnly = True
        Me.balanceTxt.Size = New System.Drawing.Size(216, 22)
        Me.balanceTxt.TabIndex = 58
        Me.balanceTxt.TabStop = False
        '
        'discountTxt
        '
        Me.discountTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discountTxt.Location = New System.Drawing.Point(102, 116)
        Me.discountTxt.Name = "discountTxt"
        Me.discountTxt.ReadOnly = True
        Me.discountTxt.Size = New System.Drawing.Size(216, 22)
        Me.discountTxt.TabIndex = 57
        Me.discountTxt.TabStop = False
        '
        'ongkirTxt
        '
        Me.ongkirTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ongkirTxt.Location = New System.Drawing.Point(102, 87)
        Me.ongkirTxt.Name = "ongkirTxt"
        Me.ongkirTxt.ReadOnly = True
        Me.ongkirTxt.Size = New System.Drawing.Size(216, 22)
        Me.ongkirTxt.TabIndex = 56
        Me.ongkirTxt.TabStop = False
        '
        'totalTxt
        '
        Me.totalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalTxt.Location = New System.Drawing.Point(102, 58)
        Me.totalTxt.Name = "totalTxt"
        Me.totalTxt.ReadOnly = True
        Me.totalTxt.Size = New System.Drawing.Size(216, 22)
        Me.totalTxt.TabIndex = 55
        Me.totalTxt.TabStop = False
        '
        'invidTxt
        '
        Me.invidTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.invidTxt.Location = New System.Drawing.Point(102, 27)
        Me.invidTxt.Name = "invidTxt"
        Me.invidTxt.ReadOnly = True
        Me.invidTxt.Size = New System.Drawing.Size(216, 22)
        Me.invidTxt.TabIndex = 54
        Me.invidTxt.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 15)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "Sisa*"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 15)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Diskon*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 15)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Ongkir*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 15)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Total*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 15)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Invoice Id*"
        '
        'savebtn
        '
        Me.savebtn.AutoSize = True
        Me.savebtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.savebtn.Location = New System.Drawing.Point(285, 321)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(62, 25)
        Me.savebtn.TabIndex = 207
        Me.savebtn.Text = "Simpan"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkRed
        Me.Label38.Location = New System.Drawing.Point(255, 305)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(92, 13)
        Me.Label38.TabIndex = 208
        Me.Label38.Text = "Tanda * wajib diisi"
        '
        'add_piutang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 359)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.savebtn)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "add_piutang"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tambah Piutang"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents poCmb As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents poNoteTxt As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents balanceTxt As TextBox
    Friend WithEvents discountTxt As TextBox
    Friend WithEvents ongkirTxt As TextBox
    Friend WithEvents totalTxt As TextBox
    Friend WithEvents invidTxt As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents savebtn As Button
    Friend WithEvents Label38 As Label
End Class
