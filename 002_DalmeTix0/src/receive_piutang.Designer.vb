<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class receive_piutang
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.custTxt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ttlpiutangTxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.sisapiutangTxt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dateTxt = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.totalTxt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cashsCmb = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.descTxt = New System.Windows.Forms.TextBox()
        Me.accreceivId = New System.Windows.Forms.Label()
        Me.invId = New System.Windows.Forms.Label()
        Me.poId = New System.Windows.Forms.Label()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Pelanggan"
        Me.Label1.AutoSize = True
        '
        'custTxt
        '
        Me.custTxt.Location = New System.Drawing.Point(125, 17)
        Me.custTxt.Name = "custTxt"
        Me.custTxt.Size = New System.Drawing.Size(200, 20)
        Me.custTxt.TabIndex = 1
        Me.custTxt.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Total piutang"
        Me.Label2.AutoSize = True
        '
        'ttlpiutangTxt
        '
        Me.ttlpiutangTxt.Location = New System.Drawing.Point(125, 45)
        Me.ttlpiutangTxt.Name = "ttlpiutangTxt"
        Me.ttlpiutangTxt.Size = New System.Drawing.Size(200, 20)
        Me.ttlpiutangTxt.TabIndex = 3
        Me.ttlpiutangTxt.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Sisa piutang"
        Me.Label3.AutoSize = True
        '
        'sisapiutangTxt
        '
        Me.sisapiutangTxt.Location = New System.Drawing.Point(125, 73)
        Me.sisapiutangTxt.Name = "sisapiutangTxt"
        Me.sisapiutangTxt.Size = New System.Drawing.Size(200, 20)
        Me.sisapiutangTxt.TabIndex = 5
        Me.sisapiutangTxt.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Tanggal*"
        Me.Label4.AutoSize = True
        '
        'dateTxt
        '
        Me.dateTxt.Location = New System.Drawing.Point(125, 101)
        Me.dateTxt.Name = "dateTxt"
        Me.dateTxt.Size = New System.Drawing.Size(200, 20)
        Me.dateTxt.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Diterima*"
        Me.Label5.AutoSize = True
        '
        'totalTxt
        '
        Me.totalTxt.Location = New System.Drawing.Point(125, 129)
        Me.totalTxt.Name = "totalTxt"
        Me.totalTxt.Size = New System.Drawing.Size(200, 20)
        Me.totalTxt.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Kas*"
        Me.Label6.AutoSize = True
        '
        'cashsCmb
        '
        Me.cashsCmb.Location = New System.Drawing.Point(125, 157)
        Me.cashsCmb.Name = "cashsCmb"
        Me.cashsCmb.Size = New System.Drawing.Size(200, 21)
        Me.cashsCmb.TabIndex = 11
        Me.cashsCmb.DisplayMember = "Key"
        Me.cashsCmb.ValueMember = "Value"
        Me.cashsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Keterangan"
        Me.Label7.AutoSize = True
        '
        'descTxt
        '
        Me.descTxt.Location = New System.Drawing.Point(125, 185)
        Me.descTxt.Name = "descTxt"
        Me.descTxt.Size = New System.Drawing.Size(200, 20)
        Me.descTxt.TabIndex = 13
        '
        'accreceivId
        '
        Me.accreceivId.Location = New System.Drawing.Point(12, 230)
        Me.accreceivId.Name = "accreceivId"
        Me.accreceivId.TabIndex = 14
        Me.accreceivId.Text = "0"
        Me.accreceivId.AutoSize = True
        Me.accreceivId.Visible = False
        '
        'invId
        '
        Me.invId.Location = New System.Drawing.Point(40, 230)
        Me.invId.Name = "invId"
        Me.invId.TabIndex = 15
        Me.invId.Text = "0"
        Me.invId.AutoSize = True
        Me.invId.Visible = False
        '
        'poId
        '
        Me.poId.Location = New System.Drawing.Point(70, 230)
        Me.poId.Name = "poId"
        Me.poId.TabIndex = 16
        Me.poId.Text = "0"
        Me.poId.AutoSize = True
        Me.poId.Visible = False
        '
        'savebtn
        '
        Me.savebtn.Location = New System.Drawing.Point(250, 265)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(75, 25)
        Me.savebtn.TabIndex = 17
        Me.savebtn.Text = "Simpan"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'receive_piutang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 310)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.custTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ttlpiutangTxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.sisapiutangTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dateTxt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.totalTxt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cashsCmb)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.descTxt)
        Me.Controls.Add(Me.accreceivId)
        Me.Controls.Add(Me.invId)
        Me.Controls.Add(Me.poId)
        Me.Controls.Add(Me.savebtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "receive_piutang"
        Me.Text = "Terima Piutang"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents custTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ttlpiutangTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sisapiutangTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents totalTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cashsCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents descTxt As System.Windows.Forms.TextBox
    Friend WithEvents accreceivId As System.Windows.Forms.Label
    Friend WithEvents invId As System.Windows.Forms.Label
    Friend WithEvents poId As System.Windows.Forms.Label
    Friend WithEvents savebtn As System.Windows.Forms.Button
End Class
