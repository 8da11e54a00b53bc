<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_cost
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
        Me.tanggal = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.descTxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.totalTxt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cashsCmb = New System.Windows.Forms.ComboBox()
        Me.idTxt = New System.Windows.Forms.Label()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tanggal*"
        Me.Label1.AutoSize = True
        '
        'tanggal
        '
        Me.tanggal.Location = New System.Drawing.Point(115, 17)
        Me.tanggal.Name = "tanggal"
        Me.tanggal.Size = New System.Drawing.Size(200, 20)
        Me.tanggal.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Keterangan*"
        Me.Label2.AutoSize = True
        '
        'descTxt
        '
        Me.descTxt.Location = New System.Drawing.Point(115, 47)
        Me.descTxt.Name = "descTxt"
        Me.descTxt.Size = New System.Drawing.Size(200, 20)
        Me.descTxt.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Total*"
        Me.Label3.AutoSize = True
        '
        'totalTxt
        '
        Me.totalTxt.Location = New System.Drawing.Point(115, 77)
        Me.totalTxt.Name = "totalTxt"
        Me.totalTxt.Size = New System.Drawing.Size(200, 20)
        Me.totalTxt.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Kas*"
        Me.Label4.AutoSize = True
        '
        'cashsCmb
        '
        Me.cashsCmb.Location = New System.Drawing.Point(115, 107)
        Me.cashsCmb.Name = "cashsCmb"
        Me.cashsCmb.Size = New System.Drawing.Size(200, 21)
        Me.cashsCmb.TabIndex = 7
        Me.cashsCmb.DisplayMember = "Key"
        Me.cashsCmb.ValueMember = "Value"
        Me.cashsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'idTxt
        '
        Me.idTxt.Location = New System.Drawing.Point(12, 150)
        Me.idTxt.Name = "idTxt"
        Me.idTxt.TabIndex = 8
        Me.idTxt.Text = "0"
        Me.idTxt.AutoSize = True
        Me.idTxt.Visible = False
        '
        'savebtn
        '
        Me.savebtn.Location = New System.Drawing.Point(240, 145)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(75, 25)
        Me.savebtn.TabIndex = 9
        Me.savebtn.Text = "Error"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'add_cost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 190)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tanggal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.descTxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.totalTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cashsCmb)
        Me.Controls.Add(Me.idTxt)
        Me.Controls.Add(Me.savebtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "add_cost"
        Me.Text = "Tambah Biaya"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tanggal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents descTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents totalTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cashsCmb As System.Windows.Forms.ComboBox
    Friend WithEvents idTxt As System.Windows.Forms.Label
    Friend WithEvents savebtn As System.Windows.Forms.Button
End Class
