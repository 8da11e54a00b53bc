<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class print_invoices
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(print_invoices))
        Me.datadpBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dp = New DalmeTix._0.dp()
        Me.data_invoiceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.invoice = New DalmeTix._0.invoice()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.poIdTxt = New System.Windows.Forms.Label()
        CType(Me.datadpBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.data_invoiceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.invoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'datadpBindingSource
        '
        Me.datadpBindingSource.DataMember = "datadp"
        Me.datadpBindingSource.DataSource = Me.dp
        '
        'dp
        '
        Me.dp.DataSetName = "dp"
        Me.dp.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'data_invoiceBindingSource
        '
        Me.data_invoiceBindingSource.DataMember = "data_invoice"
        Me.data_invoiceBindingSource.DataSource = Me.invoice
        '
        'invoice
        '
        Me.invoice.DataSetName = "invoice"
        Me.invoice.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.datadpBindingSource
        ReportDataSource2.Name = "DataSet2"
        ReportDataSource2.Value = Me.data_invoiceBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "DalmeTix._0.inv.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(331, 302)
        Me.ReportViewer1.TabIndex = 0
        '
        'poIdTxt
        '
        Me.poIdTxt.AutoSize = True
        Me.poIdTxt.Location = New System.Drawing.Point(12, 39)
        Me.poIdTxt.Name = "poIdTxt"
        Me.poIdTxt.Size = New System.Drawing.Size(14, 15)
        Me.poIdTxt.TabIndex = 1
        Me.poIdTxt.Text = "0"
        Me.poIdTxt.Visible = False
        '
        'print_invoices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 302)
        Me.Controls.Add(Me.poIdTxt)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "print_invoices"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cetak Invoice"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.datadpBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.data_invoiceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.invoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents datadpBindingSource As BindingSource
    Friend WithEvents dp As dp
    Friend WithEvents data_invoiceBindingSource As BindingSource
    Friend WithEvents invoice As invoice
    Friend WithEvents poIdTxt As Label
End Class
