<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class print_pcr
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
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(print_pcr))
        Me.DataBaiyaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LapBiayaProduksi = New DalmeTix._0.LapBiayaProduksi()
        Me.datadpBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dp = New DalmeTix._0.dp()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.DataBaiyaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LapBiayaProduksi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datadpBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataBaiyaBindingSource
        '
        Me.DataBaiyaBindingSource.DataMember = "DataBaiya"
        Me.DataBaiyaBindingSource.DataSource = Me.LapBiayaProduksi
        '
        'LapBiayaProduksi
        '
        Me.LapBiayaProduksi.DataSetName = "LapBiayaProduksi"
        Me.LapBiayaProduksi.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.DataBaiyaBindingSource
        ReportDataSource2.Name = "DataSet2"
        ReportDataSource2.Value = Me.datadpBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "DalmeTix._0.pcr.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(331, 296)
        Me.ReportViewer1.TabIndex = 0
        '
        'print_pcr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(331, 296)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "print_pcr"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Laporan Biaya Produksi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataBaiyaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LapBiayaProduksi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datadpBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents DataBaiyaBindingSource As BindingSource
    Friend WithEvents LapBiayaProduksi As DalmeTix._0.LapBiayaProduksi
    Friend WithEvents datadpBindingSource As BindingSource
    Friend WithEvents dp As DalmeTix._0.dp
End Class
