<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class print_po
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
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(print_po))
        Me.datadpBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.dp = New DalmeTix._0.dp()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.po_items = New DalmeTix._0.po_items()
        Me.data_po_itemsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.po_image = New DalmeTix._0.po_image()
        Me.data_po_imageBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.datadpBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.po_items, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.data_po_itemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.po_image, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.data_po_imageBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.datadpBindingSource
        ReportDataSource2.Name = "DataSet2"
        ReportDataSource2.Value = Me.data_po_itemsBindingSource
        ReportDataSource3.Name = "DataSet3"
        ReportDataSource3.Value = Me.data_po_imageBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "DalmeTix._0.print_purchase_order.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(413, 317)
        Me.ReportViewer1.TabIndex = 0
        '
        'po_items
        '
        Me.po_items.DataSetName = "po_items"
        Me.po_items.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'data_po_itemsBindingSource
        '
        Me.data_po_itemsBindingSource.DataMember = "data_po_items"
        Me.data_po_itemsBindingSource.DataSource = Me.po_items
        '
        'po_image
        '
        Me.po_image.DataSetName = "po_image"
        Me.po_image.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'data_po_imageBindingSource
        '
        Me.data_po_imageBindingSource.DataMember = "data_po_image"
        Me.data_po_imageBindingSource.DataSource = Me.po_image
        '
        'print_po
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 317)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "print_po"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cetak Purchase Order / PO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.datadpBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.po_items, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.data_po_itemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.po_image, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.data_po_imageBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents datadpBindingSource As BindingSource
    Friend WithEvents dp As dp
    Friend WithEvents data_po_itemsBindingSource As BindingSource
    Friend WithEvents po_items As po_items
    Friend WithEvents data_po_imageBindingSource As BindingSource
    Friend WithEvents po_image As po_image
End Class
