<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class labarugi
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
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.monthCmb = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tahun = New System.Windows.Forms.NumericUpDown()
        Me.printbtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(11, 11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(238, 25)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "LABA RUGI"
        Me.Label31.BackColor = System.Drawing.Color.Gainsboro
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Bulan"
        Me.Label1.AutoSize = True
        '
        'monthCmb
        '
        Me.monthCmb.Location = New System.Drawing.Point(60, 47)
        Me.monthCmb.Name = "monthCmb"
        Me.monthCmb.Size = New System.Drawing.Size(120, 21)
        Me.monthCmb.TabIndex = 2
        Me.monthCmb.DisplayMember = "Key"
        Me.monthCmb.ValueMember = "Value"
        Me.monthCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(190, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tahun"
        Me.Label2.AutoSize = True
        '
        'tahun
        '
        Me.tahun.Location = New System.Drawing.Point(235, 47)
        Me.tahun.Name = "tahun"
        Me.tahun.Size = New System.Drawing.Size(70, 20)
        Me.tahun.TabIndex = 4
        Me.tahun.Maximum = 9999
        Me.tahun.Minimum = 2000
        Me.tahun.Value = 2000
        '
        'printbtn
        '
        Me.printbtn.Location = New System.Drawing.Point(315, 45)
        Me.printbtn.Name = "printbtn"
        Me.printbtn.Size = New System.Drawing.Size(75, 25)
        Me.printbtn.TabIndex = 5
        Me.printbtn.Text = "Cetak"
        Me.printbtn.UseVisualStyleBackColor = True
        '
        'labarugi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 315)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.monthCmb)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tahun)
        Me.Controls.Add(Me.printbtn)
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Name = "labarugi"
        Me.Text = "Labarugi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents monthCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tahun As System.Windows.Forms.NumericUpDown
    Friend WithEvents printbtn As System.Windows.Forms.Button
End Class
