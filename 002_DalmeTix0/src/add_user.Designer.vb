<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class add_user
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
        Me.nameTxt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.usernameTxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.passwordTxt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.roleCmb = New System.Windows.Forms.ComboBox()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nama*"
        Me.Label1.AutoSize = True
        '
        'nameTxt
        '
        Me.nameTxt.Location = New System.Drawing.Point(115, 17)
        Me.nameTxt.Name = "nameTxt"
        Me.nameTxt.Size = New System.Drawing.Size(200, 20)
        Me.nameTxt.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Username*"
        Me.Label2.AutoSize = True
        '
        'usernameTxt
        '
        Me.usernameTxt.Location = New System.Drawing.Point(115, 47)
        Me.usernameTxt.Name = "usernameTxt"
        Me.usernameTxt.Size = New System.Drawing.Size(200, 20)
        Me.usernameTxt.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Password*"
        Me.Label3.AutoSize = True
        '
        'passwordTxt
        '
        Me.passwordTxt.Location = New System.Drawing.Point(115, 77)
        Me.passwordTxt.Name = "passwordTxt"
        Me.passwordTxt.Size = New System.Drawing.Size(200, 20)
        Me.passwordTxt.TabIndex = 5
        Me.passwordTxt.PasswordChar = "*"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Role*"
        Me.Label4.AutoSize = True
        '
        'roleCmb
        '
        Me.roleCmb.Location = New System.Drawing.Point(115, 107)
        Me.roleCmb.Name = "roleCmb"
        Me.roleCmb.Size = New System.Drawing.Size(200, 21)
        Me.roleCmb.TabIndex = 7
        Me.roleCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'savebtn
        '
        Me.savebtn.Location = New System.Drawing.Point(240, 145)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(75, 25)
        Me.savebtn.TabIndex = 8
        Me.savebtn.Text = "Simpan"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'add_user
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 190)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nameTxt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.usernameTxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.passwordTxt)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.roleCmb)
        Me.Controls.Add(Me.savebtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "add_user"
        Me.Text = "Tambah Pengguna"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nameTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents usernameTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents passwordTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents roleCmb As System.Windows.Forms.ComboBox
    Friend WithEvents savebtn As System.Windows.Forms.Button
End Class
