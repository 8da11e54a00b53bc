<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class detail_receivpiutang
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(detail_receivpiutang))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ttlTerimaPiutangTxt = New System.Windows.Forms.Label()
        Me.sisaTxt = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.statusTxt = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ttlPiutangTxt = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.piutangIdTxt = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.custTxt = New System.Windows.Forms.Label()
        Me.idTxt = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HapusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ttlTerimaPiutangTxt)
        Me.GroupBox1.Controls.Add(Me.sisaTxt)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.statusTxt)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ttlPiutangTxt)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.piutangIdTxt)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.custTxt)
        Me.GroupBox1.Controls.Add(Me.idTxt)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(915, 114)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'ttlTerimaPiutangTxt
        '
        Me.ttlTerimaPiutangTxt.BackColor = System.Drawing.Color.Silver
        Me.ttlTerimaPiutangTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ttlTerimaPiutangTxt.ForeColor = System.Drawing.Color.Black
        Me.ttlTerimaPiutangTxt.Location = New System.Drawing.Point(209, 78)
        Me.ttlTerimaPiutangTxt.Name = "ttlTerimaPiutangTxt"
        Me.ttlTerimaPiutangTxt.Size = New System.Drawing.Size(183, 26)
        Me.ttlTerimaPiutangTxt.TabIndex = 191
        Me.ttlTerimaPiutangTxt.Text = "ttlTerimaPiutangTxt"
        Me.ttlTerimaPiutangTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'sisaTxt
        '
        Me.sisaTxt.BackColor = System.Drawing.Color.Silver
        Me.sisaTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sisaTxt.ForeColor = System.Drawing.Color.DarkRed
        Me.sisaTxt.Location = New System.Drawing.Point(398, 78)
        Me.sisaTxt.Name = "sisaTxt"
        Me.sisaTxt.Size = New System.Drawing.Size(154, 26)
        Me.sisaTxt.TabIndex = 190
        Me.sisaTxt.Text = "0"
        Me.sisaTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(395, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 15)
        Me.Label6.TabIndex = 189
        Me.Label6.Text = "Sisa"
        '
        'statusTxt
        '
        Me.statusTxt.BackColor = System.Drawing.Color.Green
        Me.statusTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.statusTxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statusTxt.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.statusTxt.Location = New System.Drawing.Point(398, 31)
        Me.statusTxt.Name = "statusTxt"
        Me.statusTxt.Size = New System.Drawing.Size(154, 26)
        Me.statusTxt.TabIndex = 188
        Me.statusTxt.Text = "None"
        Me.statusTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(395, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 15)
        Me.Label4.TabIndex = 187
        Me.Label4.Text = "Status Piutang"
        '
        'ttlPiutangTxt
        '
        Me.ttlPiutangTxt.BackColor = System.Drawing.Color.Silver
        Me.ttlPiutangTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ttlPiutangTxt.ForeColor = System.Drawing.Color.Black
        Me.ttlPiutangTxt.Location = New System.Drawing.Point(20, 78)
        Me.ttlPiutangTxt.Name = "ttlPiutangTxt"
        Me.ttlPiutangTxt.Size = New System.Drawing.Size(183, 26)
        Me.ttlPiutangTxt.TabIndex = 186
        Me.ttlPiutangTxt.Text = "ttlPiutangTxt"
        Me.ttlPiutangTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(17, 63)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 15)
        Me.Label10.TabIndex = 185
        Me.Label10.Text = "Total Piutang"
        '
        'piutangIdTxt
        '
        Me.piutangIdTxt.BackColor = System.Drawing.Color.Silver
        Me.piutangIdTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.piutangIdTxt.ForeColor = System.Drawing.Color.Black
        Me.piutangIdTxt.Location = New System.Drawing.Point(726, 78)
        Me.piutangIdTxt.Name = "piutangIdTxt"
        Me.piutangIdTxt.Size = New System.Drawing.Size(183, 25)
        Me.piutangIdTxt.TabIndex = 184
        Me.piutangIdTxt.Text = "PiutangId"
        Me.piutangIdTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.piutangIdTxt.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(206, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 15)
        Me.Label9.TabIndex = 183
        Me.Label9.Text = "Total Penerimaan Piutang"
        '
        'custTxt
        '
        Me.custTxt.BackColor = System.Drawing.Color.Silver
        Me.custTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.custTxt.ForeColor = System.Drawing.Color.Black
        Me.custTxt.Location = New System.Drawing.Point(209, 31)
        Me.custTxt.Name = "custTxt"
        Me.custTxt.Size = New System.Drawing.Size(183, 26)
        Me.custTxt.TabIndex = 182
        Me.custTxt.Text = "custTxt"
        Me.custTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'idTxt
        '
        Me.idTxt.BackColor = System.Drawing.Color.Silver
        Me.idTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.idTxt.ForeColor = System.Drawing.Color.Black
        Me.idTxt.Location = New System.Drawing.Point(20, 32)
        Me.idTxt.Name = "idTxt"
        Me.idTxt.Size = New System.Drawing.Size(183, 25)
        Me.idTxt.TabIndex = 181
        Me.idTxt.Text = "idTxt"
        Me.idTxt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(206, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 15)
        Me.Label2.TabIndex = 180
        Me.Label2.Text = "Customer"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 15)
        Me.Label1.TabIndex = 179
        Me.Label1.Text = "Purchase Order Id"
        '
        'lv
        '
        Me.lv.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lv.BackColor = System.Drawing.Color.White
        Me.lv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.Location = New System.Drawing.Point(12, 133)
        Me.lv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(915, 338)
        Me.lv.TabIndex = 62
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HapusToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(106, 26)
        '
        'HapusToolStripMenuItem
        '
        Me.HapusToolStripMenuItem.Image = CType(resources.GetObject("HapusToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HapusToolStripMenuItem.Name = "HapusToolStripMenuItem"
        Me.HapusToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.HapusToolStripMenuItem.Text = "Hapus"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'detail_receivpiutang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 484)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "detail_receivpiutang"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Detail Penerimaan Piutang"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HapusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents sisaTxt As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents statusTxt As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ttlPiutangTxt As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents piutangIdTxt As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents custTxt As System.Windows.Forms.Label
    Friend WithEvents idTxt As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ttlTerimaPiutangTxt As Label
End Class
