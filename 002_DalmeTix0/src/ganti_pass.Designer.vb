<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ganti_pass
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
        Me.oldTxt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.newTxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.confirmTxt = New System.Windows.Forms.TextBox()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kata sandi lama*"
        Me.Label1.AutoSize = True
        '
        'oldTxt
        '
        Me.oldTxt.Location = New System.Drawing.Point(115, 17)
        Me.oldTxt.Name = "oldTxt"
        Me.oldTxt.Size = New System.Drawing.Size(200, 20)
        Me.oldTxt.TabIndex = 1
        Me.oldTxt.PasswordChar = "*"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Kata sandi baru*"
        Me.Label2.AutoSize = True
        '
        'newTxt
        '
        Me.newTxt.Location = New System.Drawing.Point(115, 47)
        Me.newTxt.Name = "newTxt"
        Me.newTxt.Size = New System.Drawing.Size(200, 20)
        Me.newTxt.TabIndex = 3
        Me.newTxt.PasswordChar = "*"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ulangi kata sandi*"
        Me.Label3.AutoSize = True
        '
        'confirmTxt
        '
        Me.confirmTxt.Location = New System.Drawing.Point(115, 77)
        Me.confirmTxt.Name = "confirmTxt"
        Me.confirmTxt.Size = New System.Drawing.Size(200, 20)
        Me.confirmTxt.TabIndex = 5
        Me.confirmTxt.PasswordChar = "*"
        '
        'savebtn
        '
        Me.savebtn.Location = New System.Drawing.Point(240, 115)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(75, 25)
        Me.savebtn.TabIndex = 6
        Me.savebtn.Text = "Simpan"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'ganti_pass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 160)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.oldTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.newTxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.confirmTxt)
        Me.Controls.Add(Me.savebtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "ganti_pass"
        Me.Text = "Ganti Kata Sandi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents oldTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents newTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents confirmTxt As System.Windows.Forms.TextBox
    Friend WithEvents savebtn As System.Windows.Forms.Button
End Class
