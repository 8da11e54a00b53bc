<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_switch_cash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(add_switch_cash))
        Me.idTxt = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.fromcashCmb = New System.Windows.Forms.ComboBox()
        Me.totalTxt = New System.Windows.Forms.TextBox()
        Me.dateTxt = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tocashCmb = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'idTxt
        '
        Me.idTxt.AutoSize = True
        Me.idTxt.Location = New System.Drawing.Point(12, 167)
        Me.idTxt.Name = "idTxt"
        Me.idTxt.Size = New System.Drawing.Size(14, 15)
        Me.idTxt.TabIndex = 218
        Me.idTxt.Text = "0"
        Me.idTxt.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkRed
        Me.Label38.Location = New System.Drawing.Point(180, 172)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(92, 13)
        Me.Label38.TabIndex = 217
        Me.Label38.Text = "Tanda * wajib diisi"
        '
        'savebtn
        '
        Me.savebtn.AutoSize = True
        Me.savebtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.savebtn.Location = New System.Drawing.Point(210, 188)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(62, 25)
        Me.savebtn.TabIndex = 216
        Me.savebtn.Text = "Error"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tocashCmb)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.fromcashCmb)
        Me.GroupBox2.Controls.Add(Me.totalTxt)
        Me.GroupBox2.Controls.Add(Me.dateTxt)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(260, 150)
        Me.GroupBox2.TabIndex = 215
        Me.GroupBox2.TabStop = False
        '
        'fromcashCmb
        '
        Me.fromcashCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fromcashCmb.DisplayMember = "Key"
        Me.fromcashCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fromcashCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fromcashCmb.FormattingEnabled = True
        Me.fromcashCmb.Location = New System.Drawing.Point(97, 52)
        Me.fromcashCmb.Name = "fromcashCmb"
        Me.fromcashCmb.Size = New System.Drawing.Size(150, 24)
        Me.fromcashCmb.TabIndex = 168
        Me.fromcashCmb.ValueMember = "Value"
        '
        'totalTxt
        '
        Me.totalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totalTxt.Location = New System.Drawing.Point(97, 82)
        Me.totalTxt.Name = "totalTxt"
        Me.totalTxt.Size = New System.Drawing.Size(150, 24)
        Me.totalTxt.TabIndex = 18
        '
        'dateTxt
        '
        Me.dateTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateTxt.Location = New System.Drawing.Point(97, 22)
        Me.dateTxt.Name = "dateTxt"
        Me.dateTxt.Size = New System.Drawing.Size(150, 24)
        Me.dateTxt.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 15)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Dari Kas*"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 15)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Total*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Tanggal*"
        '
        'tocashCmb
        '
        Me.tocashCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tocashCmb.DisplayMember = "Key"
        Me.tocashCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tocashCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tocashCmb.FormattingEnabled = True
        Me.tocashCmb.Location = New System.Drawing.Point(97, 112)
        Me.tocashCmb.Name = "tocashCmb"
        Me.tocashCmb.Size = New System.Drawing.Size(150, 24)
        Me.tocashCmb.TabIndex = 170
        Me.tocashCmb.ValueMember = "Value"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 15)
        Me.Label1.TabIndex = 169
        Me.Label1.Text = "Ke Kas*"
        '
        'add_switch_cash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(285, 226)
        Me.Controls.Add(Me.idTxt)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.savebtn)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "add_switch_cash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tambah Pindah Kas"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents idTxt As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents savebtn As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents tocashCmb As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents fromcashCmb As ComboBox
    Friend WithEvents totalTxt As TextBox
    Friend WithEvents dateTxt As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
End Class
