<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class registrasi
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
        Me.txtProcessorName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtProcessorID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtProcessorDescription = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtProcessorManufacturer = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtProcessorL2ChaceSize = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtProcessorClockSpeed = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtProcessorDataWidth = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtProcessorExtClock = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtProcessorFamily = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBoardDescription = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtBoardManufacturer = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtBoardName = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtBoardSerialNumber = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtBoardVersion = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtRegistrasi = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.lisensibtn = New System.Windows.Forms.Button()
        Me.registerbtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Processor"
        Me.Label1.AutoSize = True
        '
        'txtProcessorName
        '
        Me.txtProcessorName.Location = New System.Drawing.Point(120, 12)
        Me.txtProcessorName.Name = "txtProcessorName"
        Me.txtProcessorName.Size = New System.Drawing.Size(300, 20)
        Me.txtProcessorName.TabIndex = 1
        Me.txtProcessorName.ReadOnly = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Processor ID"
        Me.Label2.AutoSize = True
        '
        'txtProcessorID
        '
        Me.txtProcessorID.Location = New System.Drawing.Point(120, 37)
        Me.txtProcessorID.Name = "txtProcessorID"
        Me.txtProcessorID.Size = New System.Drawing.Size(300, 20)
        Me.txtProcessorID.TabIndex = 3
        Me.txtProcessorID.ReadOnly = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Deskripsi"
        Me.Label3.AutoSize = True
        '
        'txtProcessorDescription
        '
        Me.txtProcessorDescription.Location = New System.Drawing.Point(120, 62)
        Me.txtProcessorDescription.Name = "txtProcessorDescription"
        Me.txtProcessorDescription.Size = New System.Drawing.Size(300, 20)
        Me.txtProcessorDescription.TabIndex = 5
        Me.txtProcessorDescription.ReadOnly = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 90)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Pabrikan"
        Me.Label4.AutoSize = True
        '
        'txtProcessorManufacturer
        '
        Me.txtProcessorManufacturer.Location = New System.Drawing.Point(120, 87)
        Me.txtProcessorManufacturer.Name = "txtProcessorManufacturer"
        Me.txtProcessorManufacturer.Size = New System.Drawing.Size(300, 20)
        Me.txtProcessorManufacturer.TabIndex = 7
        Me.txtProcessorManufacturer.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "L2 Cache"
        Me.Label5.AutoSize = True
        '
        'txtProcessorL2ChaceSize
        '
        Me.txtProcessorL2ChaceSize.Location = New System.Drawing.Point(120, 112)
        Me.txtProcessorL2ChaceSize.Name = "txtProcessorL2ChaceSize"
        Me.txtProcessorL2ChaceSize.Size = New System.Drawing.Size(300, 20)
        Me.txtProcessorL2ChaceSize.TabIndex = 9
        Me.txtProcessorL2ChaceSize.ReadOnly = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Clock Speed"
        Me.Label6.AutoSize = True
        '
        'txtProcessorClockSpeed
        '
        Me.txtProcessorClockSpeed.Location = New System.Drawing.Point(120, 137)
        Me.txtProcessorClockSpeed.Name = "txtProcessorClockSpeed"
        Me.txtProcessorClockSpeed.Size = New System.Drawing.Size(300, 20)
        Me.txtProcessorClockSpeed.TabIndex = 11
        Me.txtProcessorClockSpeed.ReadOnly = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 165)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Data Width"
        Me.Label7.AutoSize = True
        '
        'txtProcessorDataWidth
        '
        Me.txtProcessorDataWidth.Location = New System.Drawing.Point(120, 162)
        Me.txtProcessorDataWidth.Name = "txtProcessorDataWidth"
        Me.txtProcessorDataWidth.Size = New System.Drawing.Size(300, 20)
        Me.txtProcessorDataWidth.TabIndex = 13
        Me.txtProcessorDataWidth.ReadOnly = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(12, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Ext Clock"
        Me.Label8.AutoSize = True
        '
        'txtProcessorExtClock
        '
        Me.txtProcessorExtClock.Location = New System.Drawing.Point(120, 187)
        Me.txtProcessorExtClock.Name = "txtProcessorExtClock"
        Me.txtProcessorExtClock.Size = New System.Drawing.Size(300, 20)
        Me.txtProcessorExtClock.TabIndex = 15
        Me.txtProcessorExtClock.ReadOnly = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(12, 215)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Family"
        Me.Label9.AutoSize = True
        '
        'txtProcessorFamily
        '
        Me.txtProcessorFamily.Location = New System.Drawing.Point(120, 212)
        Me.txtProcessorFamily.Name = "txtProcessorFamily"
        Me.txtProcessorFamily.Size = New System.Drawing.Size(300, 20)
        Me.txtProcessorFamily.TabIndex = 17
        Me.txtProcessorFamily.ReadOnly = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(12, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Board"
        Me.Label10.AutoSize = True
        '
        'txtBoardDescription
        '
        Me.txtBoardDescription.Location = New System.Drawing.Point(120, 237)
        Me.txtBoardDescription.Name = "txtBoardDescription"
        Me.txtBoardDescription.Size = New System.Drawing.Size(300, 20)
        Me.txtBoardDescription.TabIndex = 19
        Me.txtBoardDescription.ReadOnly = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 265)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Board Pabrikan"
        Me.Label11.AutoSize = True
        '
        'txtBoardManufacturer
        '
        Me.txtBoardManufacturer.Location = New System.Drawing.Point(120, 262)
        Me.txtBoardManufacturer.Name = "txtBoardManufacturer"
        Me.txtBoardManufacturer.Size = New System.Drawing.Size(300, 20)
        Me.txtBoardManufacturer.TabIndex = 21
        Me.txtBoardManufacturer.ReadOnly = True
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(12, 290)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Board Nama"
        Me.Label12.AutoSize = True
        '
        'txtBoardName
        '
        Me.txtBoardName.Location = New System.Drawing.Point(120, 287)
        Me.txtBoardName.Name = "txtBoardName"
        Me.txtBoardName.Size = New System.Drawing.Size(300, 20)
        Me.txtBoardName.TabIndex = 23
        Me.txtBoardName.ReadOnly = True
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 315)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Board Serial"
        Me.Label13.AutoSize = True
        '
        'txtBoardSerialNumber
        '
        Me.txtBoardSerialNumber.Location = New System.Drawing.Point(120, 312)
        Me.txtBoardSerialNumber.Name = "txtBoardSerialNumber"
        Me.txtBoardSerialNumber.Size = New System.Drawing.Size(300, 20)
        Me.txtBoardSerialNumber.TabIndex = 25
        Me.txtBoardSerialNumber.ReadOnly = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(12, 340)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Board Versi"
        Me.Label14.AutoSize = True
        '
        'txtBoardVersion
        '
        Me.txtBoardVersion.Location = New System.Drawing.Point(120, 337)
        Me.txtBoardVersion.Name = "txtBoardVersion"
        Me.txtBoardVersion.Size = New System.Drawing.Size(300, 20)
        Me.txtBoardVersion.TabIndex = 27
        Me.txtBoardVersion.ReadOnly = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(12, 365)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Kode Registrasi"
        Me.Label15.AutoSize = True
        '
        'txtRegistrasi
        '
        Me.txtRegistrasi.Location = New System.Drawing.Point(120, 362)
        Me.txtRegistrasi.Name = "txtRegistrasi"
        Me.txtRegistrasi.Size = New System.Drawing.Size(300, 20)
        Me.txtRegistrasi.TabIndex = 29
        Me.txtRegistrasi.ReadOnly = True
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(12, 400)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "Kode Lisensi"
        Me.Label20.AutoSize = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(120, 397)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(56, 20)
        Me.TextBox1.TabIndex = 31
        Me.TextBox1.MaxLength = 5
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(182, 397)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(56, 20)
        Me.TextBox2.TabIndex = 32
        Me.TextBox2.MaxLength = 5
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(244, 397)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(56, 20)
        Me.TextBox3.TabIndex = 33
        Me.TextBox3.MaxLength = 5
        Me.TextBox3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(306, 397)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(56, 20)
        Me.TextBox5.TabIndex = 34
        Me.TextBox5.MaxLength = 5
        Me.TextBox5.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(368, 397)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(56, 20)
        Me.TextBox6.TabIndex = 35
        Me.TextBox6.MaxLength = 5
        Me.TextBox6.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        'lisensibtn
        '
        Me.lisensibtn.Location = New System.Drawing.Point(120, 432)
        Me.lisensibtn.Name = "lisensibtn"
        Me.lisensibtn.Size = New System.Drawing.Size(100, 25)
        Me.lisensibtn.TabIndex = 36
        Me.lisensibtn.Text = "Minta Lisensi"
        Me.lisensibtn.UseVisualStyleBackColor = True
        '
        'registerbtn
        '
        Me.registerbtn.Location = New System.Drawing.Point(345, 432)
        Me.registerbtn.Name = "registerbtn"
        Me.registerbtn.Size = New System.Drawing.Size(75, 25)
        Me.registerbtn.TabIndex = 37
        Me.registerbtn.Text = "Registrasi"
        Me.registerbtn.UseVisualStyleBackColor = True
        '
        'registrasi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 472)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtProcessorName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtProcessorID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtProcessorDescription)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtProcessorManufacturer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtProcessorL2ChaceSize)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtProcessorClockSpeed)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtProcessorDataWidth)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtProcessorExtClock)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtProcessorFamily)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtBoardDescription)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtBoardManufacturer)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtBoardName)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtBoardSerialNumber)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtBoardVersion)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtRegistrasi)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.lisensibtn)
        Me.Controls.Add(Me.registerbtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "registrasi"
        Me.Text = "Registrasi App"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProcessorName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtProcessorID As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtProcessorDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtProcessorManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtProcessorL2ChaceSize As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtProcessorClockSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtProcessorDataWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtProcessorExtClock As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtProcessorFamily As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBoardDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBoardManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtBoardName As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtBoardSerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtBoardVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtRegistrasi As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents lisensibtn As System.Windows.Forms.Button
    Friend WithEvents registerbtn As System.Windows.Forms.Button
End Class
