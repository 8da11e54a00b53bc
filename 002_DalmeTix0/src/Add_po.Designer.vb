<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_po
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_po))
        Me.panel = New System.Windows.Forms.GroupBox()
        Me.modeTxt = New System.Windows.Forms.Label()
        Me.idTxt = New System.Windows.Forms.Label()
        Me.dateTxt = New System.Windows.Forms.DateTimePicker()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.opppackingTxt = New System.Windows.Forms.Label()
        Me.hantagTxt = New System.Windows.Forms.Label()
        Me.pricetagTxt = New System.Windows.Forms.Label()
        Me.hangerTxt = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.getimgBtn1 = New System.Windows.Forms.Button()
        Me.pct_gambar = New System.Windows.Forms.PictureBox()
        Me.oppSew = New System.Windows.Forms.TextBox()
        Me.stickSew = New System.Windows.Forms.TextBox()
        Me.ribSew = New System.Windows.Forms.TextBox()
        Me.labelSew = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.pressCmb = New System.Windows.Forms.ComboBox()
        Me.labelCmb = New System.Windows.Forms.ComboBox()
        Me.typeCmb = New System.Windows.Forms.ComboBox()
        Me.noteTxt = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.catalogTxt = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.modelCmb = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.custCmb = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cut_patternTxt = New System.Windows.Forms.TextBox()
        Me.materialTxt = New System.Windows.Forms.TextBox()
        Me.colorTxt = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.panel3 = New System.Windows.Forms.GroupBox()
        Me.panel4 = New System.Windows.Forms.GroupBox()
        Me.finishDateTxt = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.dpTxt = New System.Windows.Forms.TextBox()
        Me.savebtn = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cashsCmb = New System.Windows.Forms.ComboBox()
        Me.gtotalTxt = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.panel2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.sizeCmb = New System.Windows.Forms.ComboBox()
        Me.addbtn = New System.Windows.Forms.Button()
        Me.ordersTypeCmb = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.qtyTxt = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HapusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.panel.SuspendLayout()
        CType(Me.pct_gambar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel3.SuspendLayout()
        Me.panel4.SuspendLayout()
        Me.panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel
        '
        Me.panel.Controls.Add(Me.modeTxt)
        Me.panel.Controls.Add(Me.idTxt)
        Me.panel.Controls.Add(Me.dateTxt)
        Me.panel.Controls.Add(Me.TextBox6)
        Me.panel.Controls.Add(Me.opppackingTxt)
        Me.panel.Controls.Add(Me.hantagTxt)
        Me.panel.Controls.Add(Me.pricetagTxt)
        Me.panel.Controls.Add(Me.hangerTxt)
        Me.panel.Controls.Add(Me.CheckBox4)
        Me.panel.Controls.Add(Me.CheckBox3)
        Me.panel.Controls.Add(Me.CheckBox2)
        Me.panel.Controls.Add(Me.CheckBox1)
        Me.panel.Controls.Add(Me.Label16)
        Me.panel.Controls.Add(Me.getimgBtn1)
        Me.panel.Controls.Add(Me.pct_gambar)
        Me.panel.Controls.Add(Me.oppSew)
        Me.panel.Controls.Add(Me.stickSew)
        Me.panel.Controls.Add(Me.ribSew)
        Me.panel.Controls.Add(Me.labelSew)
        Me.panel.Controls.Add(Me.Label15)
        Me.panel.Controls.Add(Me.Label23)
        Me.panel.Controls.Add(Me.Label24)
        Me.panel.Controls.Add(Me.Label25)
        Me.panel.Controls.Add(Me.Label26)
        Me.panel.Controls.Add(Me.pressCmb)
        Me.panel.Controls.Add(Me.labelCmb)
        Me.panel.Controls.Add(Me.typeCmb)
        Me.panel.Controls.Add(Me.noteTxt)
        Me.panel.Controls.Add(Me.Label28)
        Me.panel.Controls.Add(Me.Label22)
        Me.panel.Controls.Add(Me.Label21)
        Me.panel.Controls.Add(Me.Label13)
        Me.panel.Controls.Add(Me.Label14)
        Me.panel.Controls.Add(Me.catalogTxt)
        Me.panel.Controls.Add(Me.Label44)
        Me.panel.Controls.Add(Me.modelCmb)
        Me.panel.Controls.Add(Me.Label39)
        Me.panel.Controls.Add(Me.custCmb)
        Me.panel.Controls.Add(Me.Label2)
        Me.panel.Controls.Add(Me.cut_patternTxt)
        Me.panel.Controls.Add(Me.materialTxt)
        Me.panel.Controls.Add(Me.colorTxt)
        Me.panel.Controls.Add(Me.Label3)
        Me.panel.Controls.Add(Me.Label4)
        Me.panel.Controls.Add(Me.Label9)
        Me.panel.Controls.Add(Me.Label12)
        Me.panel.Controls.Add(Me.ShapeContainer1)
        Me.panel.Location = New System.Drawing.Point(12, 12)
        Me.panel.Name = "panel"
        Me.panel.Size = New System.Drawing.Size(1245, 240)
        Me.panel.TabIndex = 0
        Me.panel.TabStop = False
        Me.panel.Text = "ID : 0"
        '
        'modeTxt
        '
        Me.modeTxt.BackColor = System.Drawing.Color.GreenYellow
        Me.modeTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.modeTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modeTxt.ForeColor = System.Drawing.Color.Maroon
        Me.modeTxt.Location = New System.Drawing.Point(1135, 205)
        Me.modeTxt.Name = "modeTxt"
        Me.modeTxt.Size = New System.Drawing.Size(94, 23)
        Me.modeTxt.TabIndex = 176
        Me.modeTxt.Text = "MODE EDIT"
        Me.modeTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.modeTxt.Visible = False
        '
        'idTxt
        '
        Me.idTxt.AutoSize = True
        Me.idTxt.Location = New System.Drawing.Point(536, 203)
        Me.idTxt.Name = "idTxt"
        Me.idTxt.Size = New System.Drawing.Size(14, 15)
        Me.idTxt.TabIndex = 175
        Me.idTxt.Text = "0"
        Me.idTxt.Visible = False
        '
        'dateTxt
        '
        Me.dateTxt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dateTxt.Enabled = False
        Me.dateTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateTxt.Location = New System.Drawing.Point(150, 26)
        Me.dateTxt.Name = "dateTxt"
        Me.dateTxt.Size = New System.Drawing.Size(154, 24)
        Me.dateTxt.TabIndex = 133
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(157, 28)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(120, 20)
        Me.TextBox6.TabIndex = 0
        '
        'opppackingTxt
        '
        Me.opppackingTxt.AutoSize = True
        Me.opppackingTxt.Location = New System.Drawing.Point(1225, 131)
        Me.opppackingTxt.Name = "opppackingTxt"
        Me.opppackingTxt.Size = New System.Drawing.Size(11, 15)
        Me.opppackingTxt.TabIndex = 174
        Me.opppackingTxt.Text = "-"
        Me.opppackingTxt.Visible = False
        '
        'hantagTxt
        '
        Me.hantagTxt.AutoSize = True
        Me.hantagTxt.Location = New System.Drawing.Point(1225, 58)
        Me.hantagTxt.Name = "hantagTxt"
        Me.hantagTxt.Size = New System.Drawing.Size(11, 15)
        Me.hantagTxt.TabIndex = 171
        Me.hantagTxt.Text = "-"
        Me.hantagTxt.Visible = False
        '
        'pricetagTxt
        '
        Me.pricetagTxt.AutoSize = True
        Me.pricetagTxt.Location = New System.Drawing.Point(1225, 81)
        Me.pricetagTxt.Name = "pricetagTxt"
        Me.pricetagTxt.Size = New System.Drawing.Size(11, 15)
        Me.pricetagTxt.TabIndex = 172
        Me.pricetagTxt.Text = "-"
        Me.pricetagTxt.Visible = False
        '
        'hangerTxt
        '
        Me.hangerTxt.AutoSize = True
        Me.hangerTxt.Location = New System.Drawing.Point(1225, 106)
        Me.hangerTxt.Name = "hangerTxt"
        Me.hangerTxt.Size = New System.Drawing.Size(11, 15)
        Me.hangerTxt.TabIndex = 173
        Me.hangerTxt.Text = "-"
        Me.hangerTxt.Visible = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(1135, 131)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(49, 19)
        Me.CheckBox4.TabIndex = 170
        Me.CheckBox4.TabStop = False
        Me.CheckBox4.Text = "Opp"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(1135, 106)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(87, 19)
        Me.CheckBox3.TabIndex = 169
        Me.CheckBox3.TabStop = False
        Me.CheckBox3.Text = "Gantungan"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(1135, 81)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(78, 19)
        Me.CheckBox2.TabIndex = 168
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "Price Tag"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(1135, 58)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(66, 19)
        Me.CheckBox1.TabIndex = 167
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "Hantag"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Gainsboro
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(1135, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 25)
        Me.Label16.TabIndex = 167
        Me.Label16.Text = "PACKING"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'getimgBtn1
        '
        Me.getimgBtn1.BackColor = System.Drawing.SystemColors.Control
        Me.getimgBtn1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.getimgBtn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.getimgBtn1.ForeColor = System.Drawing.Color.Black
        Me.getimgBtn1.Image = CType(resources.GetObject("getimgBtn1.Image"), System.Drawing.Image)
        Me.getimgBtn1.Location = New System.Drawing.Point(761, 202)
        Me.getimgBtn1.Name = "getimgBtn1"
        Me.getimgBtn1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.getimgBtn1.Size = New System.Drawing.Size(29, 26)
        Me.getimgBtn1.TabIndex = 162
        Me.getimgBtn1.TabStop = False
        Me.getimgBtn1.UseVisualStyleBackColor = False
        '
        'pct_gambar
        '
        Me.pct_gambar.BackColor = System.Drawing.Color.LightGray
        Me.pct_gambar.BackgroundImage = CType(resources.GetObject("pct_gambar.BackgroundImage"), System.Drawing.Image)
        Me.pct_gambar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pct_gambar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pct_gambar.ErrorImage = CType(resources.GetObject("pct_gambar.ErrorImage"), System.Drawing.Image)
        Me.pct_gambar.Location = New System.Drawing.Point(760, 27)
        Me.pct_gambar.Name = "pct_gambar"
        Me.pct_gambar.Size = New System.Drawing.Size(361, 203)
        Me.pct_gambar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_gambar.TabIndex = 161
        Me.pct_gambar.TabStop = False
        '
        'oppSew
        '
        Me.oppSew.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oppSew.Location = New System.Drawing.Point(592, 152)
        Me.oppSew.Name = "oppSew"
        Me.oppSew.Size = New System.Drawing.Size(154, 24)
        Me.oppSew.TabIndex = 159
        '
        'stickSew
        '
        Me.stickSew.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stickSew.Location = New System.Drawing.Point(592, 122)
        Me.stickSew.Name = "stickSew"
        Me.stickSew.Size = New System.Drawing.Size(154, 24)
        Me.stickSew.TabIndex = 158
        '
        'ribSew
        '
        Me.ribSew.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ribSew.Location = New System.Drawing.Point(592, 92)
        Me.ribSew.Name = "ribSew"
        Me.ribSew.Size = New System.Drawing.Size(154, 24)
        Me.ribSew.TabIndex = 157
        '
        'labelSew
        '
        Me.labelSew.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSew.Location = New System.Drawing.Point(592, 62)
        Me.labelSew.Name = "labelSew"
        Me.labelSew.Size = New System.Drawing.Size(154, 24)
        Me.labelSew.TabIndex = 156
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Gainsboro
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(538, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(208, 25)
        Me.Label15.TabIndex = 155
        Me.Label15.Text = "JAHIT"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(536, 152)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 15)
        Me.Label23.TabIndex = 154
        Me.Label23.Text = "Opp"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(536, 122)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(33, 15)
        Me.Label24.TabIndex = 153
        Me.Label24.Text = "Stick"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(536, 92)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 15)
        Me.Label25.TabIndex = 152
        Me.Label25.Text = "Rib"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(536, 62)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(38, 15)
        Me.Label26.TabIndex = 151
        Me.Label26.Text = "Label"
        '
        'pressCmb
        '
        Me.pressCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pressCmb.DisplayMember = "Key"
        Me.pressCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.pressCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pressCmb.FormattingEnabled = True
        Me.pressCmb.Location = New System.Drawing.Point(371, 122)
        Me.pressCmb.Name = "pressCmb"
        Me.pressCmb.Size = New System.Drawing.Size(154, 23)
        Me.pressCmb.TabIndex = 150
        Me.pressCmb.ValueMember = "Value"
        '
        'labelCmb
        '
        Me.labelCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.labelCmb.DisplayMember = "Key"
        Me.labelCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.labelCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelCmb.FormattingEnabled = True
        Me.labelCmb.Location = New System.Drawing.Point(371, 92)
        Me.labelCmb.Name = "labelCmb"
        Me.labelCmb.Size = New System.Drawing.Size(154, 23)
        Me.labelCmb.TabIndex = 149
        Me.labelCmb.ValueMember = "Value"
        '
        'typeCmb
        '
        Me.typeCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.typeCmb.DisplayMember = "Key"
        Me.typeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.typeCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.typeCmb.FormattingEnabled = True
        Me.typeCmb.Location = New System.Drawing.Point(371, 62)
        Me.typeCmb.Name = "typeCmb"
        Me.typeCmb.Size = New System.Drawing.Size(154, 23)
        Me.typeCmb.TabIndex = 148
        Me.typeCmb.ValueMember = "Value"
        '
        'noteTxt
        '
        Me.noteTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteTxt.Location = New System.Drawing.Point(371, 152)
        Me.noteTxt.Multiline = True
        Me.noteTxt.Name = "noteTxt"
        Me.noteTxt.Size = New System.Drawing.Size(154, 75)
        Me.noteTxt.TabIndex = 147
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Gainsboro
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(317, 27)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(208, 25)
        Me.Label28.TabIndex = 143
        Me.Label28.Text = "SABLON"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(315, 152)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 15)
        Me.Label22.TabIndex = 142
        Me.Label22.Text = "Catatan"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(315, 122)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(38, 15)
        Me.Label21.TabIndex = 141
        Me.Label21.Text = "Press"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(315, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 15)
        Me.Label13.TabIndex = 140
        Me.Label13.Text = "Label"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(315, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 15)
        Me.Label14.TabIndex = 139
        Me.Label14.Text = "Jenis"
        '
        'catalogTxt
        '
        Me.catalogTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catalogTxt.Location = New System.Drawing.Point(150, 203)
        Me.catalogTxt.Name = "catalogTxt"
        Me.catalogTxt.Size = New System.Drawing.Size(154, 24)
        Me.catalogTxt.TabIndex = 137
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(22, 202)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(49, 15)
        Me.Label44.TabIndex = 138
        Me.Label44.Text = "Catalog"
        '
        'modelCmb
        '
        Me.modelCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.modelCmb.DisplayMember = "Key"
        Me.modelCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.modelCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.modelCmb.FormattingEnabled = True
        Me.modelCmb.Location = New System.Drawing.Point(150, 84)
        Me.modelCmb.Name = "modelCmb"
        Me.modelCmb.Size = New System.Drawing.Size(154, 23)
        Me.modelCmb.TabIndex = 136
        Me.modelCmb.ValueMember = "Value"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(22, 83)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(47, 15)
        Me.Label39.TabIndex = 135
        Me.Label39.Text = "Model*"
        '
        'custCmb
        '
        Me.custCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.custCmb.DisplayMember = "Key"
        Me.custCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.custCmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custCmb.FormattingEnabled = True
        Me.custCmb.Location = New System.Drawing.Point(150, 55)
        Me.custCmb.Name = "custCmb"
        Me.custCmb.Size = New System.Drawing.Size(154, 23)
        Me.custCmb.TabIndex = 134
        Me.custCmb.ValueMember = "Value"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 15)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "Tanggal Order*"
        '
        'cut_patternTxt
        '
        Me.cut_patternTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cut_patternTxt.Location = New System.Drawing.Point(150, 173)
        Me.cut_patternTxt.Name = "cut_patternTxt"
        Me.cut_patternTxt.Size = New System.Drawing.Size(154, 24)
        Me.cut_patternTxt.TabIndex = 127
        '
        'materialTxt
        '
        Me.materialTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.materialTxt.Location = New System.Drawing.Point(150, 143)
        Me.materialTxt.Name = "materialTxt"
        Me.materialTxt.Size = New System.Drawing.Size(154, 24)
        Me.materialTxt.TabIndex = 126
        '
        'colorTxt
        '
        Me.colorTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colorTxt.Location = New System.Drawing.Point(150, 113)
        Me.colorTxt.Name = "colorTxt"
        Me.colorTxt.Size = New System.Drawing.Size(154, 24)
        Me.colorTxt.TabIndex = 125
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 15)
        Me.Label3.TabIndex = 132
        Me.Label3.Text = "Pola Potong*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 15)
        Me.Label4.TabIndex = 131
        Me.Label4.Text = "Bahan/Gramasi*"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 113)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 15)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "Warna Kain*"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 15)
        Me.Label12.TabIndex = 129
        Me.Label12.Text = "Nama PO/Customer*"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 17)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1239, 220)
        Me.ShapeContainer1.TabIndex = 160
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 1124
        Me.LineShape4.X2 = 1124
        Me.LineShape4.Y1 = 9
        Me.LineShape4.Y2 = 209
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 749
        Me.LineShape3.X2 = 749
        Me.LineShape3.Y1 = 10
        Me.LineShape3.Y2 = 210
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 528
        Me.LineShape2.X2 = 528
        Me.LineShape2.Y1 = 10
        Me.LineShape2.Y2 = 210
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 307
        Me.LineShape1.X2 = 307
        Me.LineShape1.Y1 = 9
        Me.LineShape1.Y2 = 210
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.panel4)
        Me.panel3.Controls.Add(Me.gtotalTxt)
        Me.panel3.Controls.Add(Me.Label8)
        Me.panel3.Location = New System.Drawing.Point(12, 421)
        Me.panel3.Name = "panel3"
        Me.panel3.Size = New System.Drawing.Size(895, 103)
        Me.panel3.TabIndex = 63
        Me.panel3.TabStop = False
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.finishDateTxt)
        Me.panel4.Controls.Add(Me.Label7)
        Me.panel4.Controls.Add(Me.Label38)
        Me.panel4.Controls.Add(Me.dpTxt)
        Me.panel4.Controls.Add(Me.savebtn)
        Me.panel4.Controls.Add(Me.Label10)
        Me.panel4.Controls.Add(Me.Label11)
        Me.panel4.Controls.Add(Me.cashsCmb)
        Me.panel4.Location = New System.Drawing.Point(271, 18)
        Me.panel4.Name = "panel4"
        Me.panel4.Size = New System.Drawing.Size(608, 72)
        Me.panel4.TabIndex = 2
        Me.panel4.TabStop = False
        '
        'finishDateTxt
        '
        Me.finishDateTxt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.finishDateTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.finishDateTxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.finishDateTxt.Location = New System.Drawing.Point(19, 34)
        Me.finishDateTxt.Name = "finishDateTxt"
        Me.finishDateTxt.Size = New System.Drawing.Size(154, 24)
        Me.finishDateTxt.TabIndex = 135
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 15)
        Me.Label7.TabIndex = 134
        Me.Label7.Text = "Tanggal Selesai*"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkRed
        Me.Label38.Location = New System.Drawing.Point(502, 19)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(92, 13)
        Me.Label38.TabIndex = 118
        Me.Label38.Text = "Tanda * wajib diisi"
        '
        'dpTxt
        '
        Me.dpTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dpTxt.Location = New System.Drawing.Point(179, 35)
        Me.dpTxt.Name = "dpTxt"
        Me.dpTxt.Size = New System.Drawing.Size(119, 24)
        Me.dpTxt.TabIndex = 20
        Me.dpTxt.Text = "0"
        '
        'savebtn
        '
        Me.savebtn.AutoSize = True
        Me.savebtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.savebtn.Location = New System.Drawing.Point(534, 34)
        Me.savebtn.Name = "savebtn"
        Me.savebtn.Size = New System.Drawing.Size(60, 25)
        Me.savebtn.TabIndex = 22
        Me.savebtn.Text = "Error"
        Me.savebtn.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(176, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 15)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Down Payment*"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(303, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 15)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Kas*"
        '
        'cashsCmb
        '
        Me.cashsCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cashsCmb.DisplayMember = "Key"
        Me.cashsCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cashsCmb.FormattingEnabled = True
        Me.cashsCmb.Location = New System.Drawing.Point(306, 35)
        Me.cashsCmb.MaxDropDownItems = 5
        Me.cashsCmb.Name = "cashsCmb"
        Me.cashsCmb.Size = New System.Drawing.Size(222, 23)
        Me.cashsCmb.TabIndex = 21
        Me.cashsCmb.ValueMember = "Value"
        '
        'gtotalTxt
        '
        Me.gtotalTxt.AutoSize = True
        Me.gtotalTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gtotalTxt.Location = New System.Drawing.Point(13, 43)
        Me.gtotalTxt.Name = "gtotalTxt"
        Me.gtotalTxt.Size = New System.Drawing.Size(30, 31)
        Me.gtotalTxt.TabIndex = 1
        Me.gtotalTxt.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(16, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Total Kuantitas*"
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.Button1)
        Me.panel2.Controls.Add(Me.Label17)
        Me.panel2.Controls.Add(Me.sizeCmb)
        Me.panel2.Controls.Add(Me.addbtn)
        Me.panel2.Controls.Add(Me.ordersTypeCmb)
        Me.panel2.Controls.Add(Me.Label1)
        Me.panel2.Controls.Add(Me.Label5)
        Me.panel2.Controls.Add(Me.qtyTxt)
        Me.panel2.Controls.Add(Me.Label6)
        Me.panel2.Controls.Add(Me.ShapeContainer2)
        Me.panel2.Location = New System.Drawing.Point(12, 258)
        Me.panel2.Name = "panel2"
        Me.panel2.Size = New System.Drawing.Size(1245, 86)
        Me.panel2.TabIndex = 62
        Me.panel2.TabStop = False
        Me.panel2.Text = "Tambah Ke Daftar Item"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(558, 52)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 25)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "Pengaturan Data"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(555, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(430, 26)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Note* : Kelolah Model, Jenis Sablon, Label Sablon, Press Sablon, Jenis Order dan " & _
    "Ukuran" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dengan Mengklik tombol [Pengaturan Data] dibawah ini ! "
        '
        'sizeCmb
        '
        Me.sizeCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.sizeCmb.DisplayMember = "Key"
        Me.sizeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.sizeCmb.FormattingEnabled = True
        Me.sizeCmb.Location = New System.Drawing.Point(259, 46)
        Me.sizeCmb.Name = "sizeCmb"
        Me.sizeCmb.Size = New System.Drawing.Size(94, 23)
        Me.sizeCmb.TabIndex = 20
        Me.sizeCmb.ValueMember = "Value"
        '
        'addbtn
        '
        Me.addbtn.AutoSize = True
        Me.addbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.addbtn.Image = CType(resources.GetObject("addbtn.Image"), System.Drawing.Image)
        Me.addbtn.Location = New System.Drawing.Point(446, 45)
        Me.addbtn.Name = "addbtn"
        Me.addbtn.Size = New System.Drawing.Size(31, 25)
        Me.addbtn.TabIndex = 19
        Me.addbtn.UseVisualStyleBackColor = True
        '
        'ordersTypeCmb
        '
        Me.ordersTypeCmb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ordersTypeCmb.DisplayMember = "Key"
        Me.ordersTypeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ordersTypeCmb.FormattingEnabled = True
        Me.ordersTypeCmb.Location = New System.Drawing.Point(19, 46)
        Me.ordersTypeCmb.Name = "ordersTypeCmb"
        Me.ordersTypeCmb.Size = New System.Drawing.Size(222, 23)
        Me.ordersTypeCmb.TabIndex = 10
        Me.ordersTypeCmb.ValueMember = "Value"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Jenis Order"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(256, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 15)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Ukuran"
        '
        'qtyTxt
        '
        Me.qtyTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qtyTxt.Location = New System.Drawing.Point(371, 46)
        Me.qtyTxt.Name = "qtyTxt"
        Me.qtyTxt.Size = New System.Drawing.Size(69, 24)
        Me.qtyTxt.TabIndex = 16
        Me.qtyTxt.Text = "1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(368, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Kuantitas"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(3, 17)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5})
        Me.ShapeContainer2.Size = New System.Drawing.Size(1239, 66)
        Me.ShapeContainer2.TabIndex = 21
        Me.ShapeContainer2.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 528
        Me.LineShape5.X2 = 528
        Me.LineShape5.Y1 = 3
        Me.LineShape5.Y2 = 59
        '
        'lv
        '
        Me.lv.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv.BackColor = System.Drawing.Color.White
        Me.lv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lv.Location = New System.Drawing.Point(12, 351)
        Me.lv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(898, 63)
        Me.lv.TabIndex = 61
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HapusToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(109, 26)
        '
        'HapusToolStripMenuItem
        '
        Me.HapusToolStripMenuItem.Image = CType(resources.GetObject("HapusToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HapusToolStripMenuItem.Name = "HapusToolStripMenuItem"
        Me.HapusToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.HapusToolStripMenuItem.Text = "Hapus"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 500
        '
        'Add_po
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1269, 543)
        Me.ControlBox = False
        Me.Controls.Add(Me.panel3)
        Me.Controls.Add(Me.panel2)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.panel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Add_po"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tambah Purchase Order / PO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel.ResumeLayout(False)
        Me.panel.PerformLayout()
        CType(Me.pct_gambar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel3.ResumeLayout(False)
        Me.panel3.PerformLayout()
        Me.panel4.ResumeLayout(False)
        Me.panel4.PerformLayout()
        Me.panel2.ResumeLayout(False)
        Me.panel2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel As System.Windows.Forms.GroupBox
    Friend WithEvents panel3 As System.Windows.Forms.GroupBox
    Friend WithEvents panel4 As System.Windows.Forms.GroupBox
    Friend WithEvents dpTxt As System.Windows.Forms.TextBox
    Friend WithEvents savebtn As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cashsCmb As System.Windows.Forms.ComboBox
    Friend WithEvents gtotalTxt As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents panel2 As System.Windows.Forms.GroupBox
    Friend WithEvents addbtn As System.Windows.Forms.Button
    Friend WithEvents ordersTypeCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents qtyTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents catalogTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents modelCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents custCmb As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cut_patternTxt As System.Windows.Forms.TextBox
    Friend WithEvents materialTxt As System.Windows.Forms.TextBox
    Friend WithEvents colorTxt As System.Windows.Forms.TextBox
    Friend WithEvents dateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents noteTxt As System.Windows.Forms.TextBox
    Friend WithEvents pressCmb As System.Windows.Forms.ComboBox
    Friend WithEvents labelCmb As System.Windows.Forms.ComboBox
    Friend WithEvents typeCmb As System.Windows.Forms.ComboBox
    Friend WithEvents oppSew As System.Windows.Forms.TextBox
    Friend WithEvents stickSew As System.Windows.Forms.TextBox
    Friend WithEvents ribSew As System.Windows.Forms.TextBox
    Friend WithEvents labelSew As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents getimgBtn1 As System.Windows.Forms.Button
    Friend WithEvents pct_gambar As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents opppackingTxt As System.Windows.Forms.Label
    Friend WithEvents hantagTxt As System.Windows.Forms.Label
    Friend WithEvents pricetagTxt As System.Windows.Forms.Label
    Friend WithEvents hangerTxt As System.Windows.Forms.Label
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents sizeCmb As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents finishDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents idTxt As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HapusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents modeTxt As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
End Class
