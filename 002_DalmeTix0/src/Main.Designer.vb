<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.TopMenu = New System.Windows.Forms.MenuStrip()
        Me.BerandaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperasionalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseOrderPOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TambahToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarPOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BiayaProduksiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PenggunaanBahanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputPenggunaanBahanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListPenggunaanBahanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BiayaLainLainToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListPersediaanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputPersediaanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PelangganToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PemasokToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BahanItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaporanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LapListBiayaProduksiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PiutangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabarugiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaporanKasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TambahModalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PindahKasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PengaturanDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrasiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PengaturanUmumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarPenggunaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackupDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TS_name = New System.Windows.Forms.ToolStripMenuItem()
        Me.GantiKataSandiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SignOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TentangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.usernameTxt = New System.Windows.Forms.ToolStripMenuItem()
        Me.BottomMenu = New System.Windows.Forms.StatusStrip()
        Me.trialTxt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.navTxt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TopMenu.SuspendLayout()
        Me.BottomMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'TopMenu
        '
        Me.TopMenu.Enabled = False
        Me.TopMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.TopMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BerandaToolStripMenuItem, Me.OperasionalToolStripMenuItem, Me.InventoriToolStripMenuItem, Me.DataToolStripMenuItem, Me.LaporanToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.MasterToolStripMenuItem, Me.TS_name, Me.TentangToolStripMenuItem, Me.usernameTxt})
        Me.TopMenu.Location = New System.Drawing.Point(0, 0)
        Me.TopMenu.Name = "TopMenu"
        Me.TopMenu.Size = New System.Drawing.Size(823, 24)
        Me.TopMenu.TabIndex = 1
        Me.TopMenu.Text = "MenuStrip1"
        '
        'BerandaToolStripMenuItem
        '
        Me.BerandaToolStripMenuItem.Image = CType(resources.GetObject("BerandaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BerandaToolStripMenuItem.Name = "BerandaToolStripMenuItem"
        Me.BerandaToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.BerandaToolStripMenuItem.Text = "Beranda"
        '
        'OperasionalToolStripMenuItem
        '
        Me.OperasionalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseOrderPOToolStripMenuItem, Me.InvoiceToolStripMenuItem, Me.ToolStripSeparator2, Me.BiayaProduksiToolStripMenuItem, Me.PenggunaanBahanToolStripMenuItem, Me.BiayaLainLainToolStripMenuItem})
        Me.OperasionalToolStripMenuItem.Image = CType(resources.GetObject("OperasionalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OperasionalToolStripMenuItem.Name = "OperasionalToolStripMenuItem"
        Me.OperasionalToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
        Me.OperasionalToolStripMenuItem.Text = "Operasional"
        '
        'PurchaseOrderPOToolStripMenuItem
        '
        Me.PurchaseOrderPOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TambahToolStripMenuItem, Me.DaftarPOToolStripMenuItem})
        Me.PurchaseOrderPOToolStripMenuItem.Image = CType(resources.GetObject("PurchaseOrderPOToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PurchaseOrderPOToolStripMenuItem.Name = "PurchaseOrderPOToolStripMenuItem"
        Me.PurchaseOrderPOToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PurchaseOrderPOToolStripMenuItem.Text = "Purchase Order / PO"
        '
        'TambahToolStripMenuItem
        '
        Me.TambahToolStripMenuItem.Image = CType(resources.GetObject("TambahToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TambahToolStripMenuItem.Name = "TambahToolStripMenuItem"
        Me.TambahToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.TambahToolStripMenuItem.Text = "Purchase Order Baru"
        '
        'DaftarPOToolStripMenuItem
        '
        Me.DaftarPOToolStripMenuItem.Image = CType(resources.GetObject("DaftarPOToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DaftarPOToolStripMenuItem.Name = "DaftarPOToolStripMenuItem"
        Me.DaftarPOToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.DaftarPOToolStripMenuItem.Text = "List data"
        '
        'InvoiceToolStripMenuItem
        '
        Me.InvoiceToolStripMenuItem.Image = CType(resources.GetObject("InvoiceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InvoiceToolStripMenuItem.Name = "InvoiceToolStripMenuItem"
        Me.InvoiceToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.InvoiceToolStripMenuItem.Text = "Invoice"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(179, 6)
        '
        'BiayaProduksiToolStripMenuItem
        '
        Me.BiayaProduksiToolStripMenuItem.Image = CType(resources.GetObject("BiayaProduksiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BiayaProduksiToolStripMenuItem.Name = "BiayaProduksiToolStripMenuItem"
        Me.BiayaProduksiToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.BiayaProduksiToolStripMenuItem.Text = "Biaya Produksi"
        '
        'PenggunaanBahanToolStripMenuItem
        '
        Me.PenggunaanBahanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InputPenggunaanBahanToolStripMenuItem, Me.ListPenggunaanBahanToolStripMenuItem})
        Me.PenggunaanBahanToolStripMenuItem.Image = CType(resources.GetObject("PenggunaanBahanToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PenggunaanBahanToolStripMenuItem.Name = "PenggunaanBahanToolStripMenuItem"
        Me.PenggunaanBahanToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PenggunaanBahanToolStripMenuItem.Text = "Penggunaan Bahan"
        '
        'InputPenggunaanBahanToolStripMenuItem
        '
        Me.InputPenggunaanBahanToolStripMenuItem.Image = CType(resources.GetObject("InputPenggunaanBahanToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InputPenggunaanBahanToolStripMenuItem.Name = "InputPenggunaanBahanToolStripMenuItem"
        Me.InputPenggunaanBahanToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.InputPenggunaanBahanToolStripMenuItem.Text = "Penggunaan Bahan Baru"
        '
        'ListPenggunaanBahanToolStripMenuItem
        '
        Me.ListPenggunaanBahanToolStripMenuItem.Image = CType(resources.GetObject("ListPenggunaanBahanToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListPenggunaanBahanToolStripMenuItem.Name = "ListPenggunaanBahanToolStripMenuItem"
        Me.ListPenggunaanBahanToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ListPenggunaanBahanToolStripMenuItem.Text = "List Data"
        '
        'BiayaLainLainToolStripMenuItem
        '
        Me.BiayaLainLainToolStripMenuItem.Image = CType(resources.GetObject("BiayaLainLainToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BiayaLainLainToolStripMenuItem.Name = "BiayaLainLainToolStripMenuItem"
        Me.BiayaLainLainToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.BiayaLainLainToolStripMenuItem.Text = "Biaya Lain-Lain"
        '
        'InventoriToolStripMenuItem
        '
        Me.InventoriToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListPersediaanToolStripMenuItem, Me.InputPersediaanToolStripMenuItem})
        Me.InventoriToolStripMenuItem.Image = CType(resources.GetObject("InventoriToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InventoriToolStripMenuItem.Name = "InventoriToolStripMenuItem"
        Me.InventoriToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.InventoriToolStripMenuItem.Text = "Inventaris"
        '
        'ListPersediaanToolStripMenuItem
        '
        Me.ListPersediaanToolStripMenuItem.Image = CType(resources.GetObject("ListPersediaanToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ListPersediaanToolStripMenuItem.Name = "ListPersediaanToolStripMenuItem"
        Me.ListPersediaanToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ListPersediaanToolStripMenuItem.Text = "Persediaan"
        '
        'InputPersediaanToolStripMenuItem
        '
        Me.InputPersediaanToolStripMenuItem.Image = CType(resources.GetObject("InputPersediaanToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InputPersediaanToolStripMenuItem.Name = "InputPersediaanToolStripMenuItem"
        Me.InputPersediaanToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.InputPersediaanToolStripMenuItem.Text = "Input Persediaan"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PelangganToolStripMenuItem, Me.PemasokToolStripMenuItem, Me.BahanItemToolStripMenuItem})
        Me.DataToolStripMenuItem.Image = CType(resources.GetObject("DataToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.DataToolStripMenuItem.Text = "Data"
        '
        'PelangganToolStripMenuItem
        '
        Me.PelangganToolStripMenuItem.Image = CType(resources.GetObject("PelangganToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PelangganToolStripMenuItem.Name = "PelangganToolStripMenuItem"
        Me.PelangganToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.PelangganToolStripMenuItem.Text = "Pelanggan"
        '
        'PemasokToolStripMenuItem
        '
        Me.PemasokToolStripMenuItem.Image = CType(resources.GetObject("PemasokToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PemasokToolStripMenuItem.Name = "PemasokToolStripMenuItem"
        Me.PemasokToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.PemasokToolStripMenuItem.Text = "Pemasok"
        '
        'BahanItemToolStripMenuItem
        '
        Me.BahanItemToolStripMenuItem.Image = CType(resources.GetObject("BahanItemToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BahanItemToolStripMenuItem.Name = "BahanItemToolStripMenuItem"
        Me.BahanItemToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.BahanItemToolStripMenuItem.Text = "Bahan / Item"
        '
        'LaporanToolStripMenuItem
        '
        Me.LaporanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LapListBiayaProduksiToolStripMenuItem, Me.PiutangToolStripMenuItem, Me.LabarugiToolStripMenuItem, Me.KasToolStripMenuItem, Me.StockToolStripMenuItem1})
        Me.LaporanToolStripMenuItem.Image = CType(resources.GetObject("LaporanToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LaporanToolStripMenuItem.Name = "LaporanToolStripMenuItem"
        Me.LaporanToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.LaporanToolStripMenuItem.Text = "Laporan"
        '
        'LapListBiayaProduksiToolStripMenuItem
        '
        Me.LapListBiayaProduksiToolStripMenuItem.Image = CType(resources.GetObject("LapListBiayaProduksiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LapListBiayaProduksiToolStripMenuItem.Name = "LapListBiayaProduksiToolStripMenuItem"
        Me.LapListBiayaProduksiToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.LapListBiayaProduksiToolStripMenuItem.Text = "Lap. List biaya produksi"
        '
        'PiutangToolStripMenuItem
        '
        Me.PiutangToolStripMenuItem.Image = CType(resources.GetObject("PiutangToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PiutangToolStripMenuItem.Name = "PiutangToolStripMenuItem"
        Me.PiutangToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PiutangToolStripMenuItem.Text = "Piutang"
        '
        'LabarugiToolStripMenuItem
        '
        Me.LabarugiToolStripMenuItem.Image = CType(resources.GetObject("LabarugiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LabarugiToolStripMenuItem.Name = "LabarugiToolStripMenuItem"
        Me.LabarugiToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.LabarugiToolStripMenuItem.Text = "Labarugi"
        '
        'KasToolStripMenuItem
        '
        Me.KasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LaporanKasToolStripMenuItem, Me.TambahModalToolStripMenuItem, Me.PindahKasToolStripMenuItem})
        Me.KasToolStripMenuItem.Image = CType(resources.GetObject("KasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KasToolStripMenuItem.Name = "KasToolStripMenuItem"
        Me.KasToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.KasToolStripMenuItem.Text = "Kas"
        '
        'LaporanKasToolStripMenuItem
        '
        Me.LaporanKasToolStripMenuItem.Image = CType(resources.GetObject("LaporanKasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LaporanKasToolStripMenuItem.Name = "LaporanKasToolStripMenuItem"
        Me.LaporanKasToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.LaporanKasToolStripMenuItem.Text = "Laporan Kas"
        '
        'TambahModalToolStripMenuItem
        '
        Me.TambahModalToolStripMenuItem.Image = CType(resources.GetObject("TambahModalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TambahModalToolStripMenuItem.Name = "TambahModalToolStripMenuItem"
        Me.TambahModalToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.TambahModalToolStripMenuItem.Text = "Tambah Modal"
        '
        'PindahKasToolStripMenuItem
        '
        Me.PindahKasToolStripMenuItem.Image = CType(resources.GetObject("PindahKasToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PindahKasToolStripMenuItem.Name = "PindahKasToolStripMenuItem"
        Me.PindahKasToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.PindahKasToolStripMenuItem.Text = "Pindah Kas"
        '
        'StockToolStripMenuItem1
        '
        Me.StockToolStripMenuItem1.Image = CType(resources.GetObject("StockToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.StockToolStripMenuItem1.Name = "StockToolStripMenuItem1"
        Me.StockToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.StockToolStripMenuItem1.Text = "Stock"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PengaturanDataToolStripMenuItem, Me.RegistrasiToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Image = CType(resources.GetObject("SettingsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.SettingsToolStripMenuItem.Text = "Pengaturan"
        '
        'PengaturanDataToolStripMenuItem
        '
        Me.PengaturanDataToolStripMenuItem.Image = CType(resources.GetObject("PengaturanDataToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PengaturanDataToolStripMenuItem.Name = "PengaturanDataToolStripMenuItem"
        Me.PengaturanDataToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PengaturanDataToolStripMenuItem.Text = "Pengaturan Data"
        '
        'RegistrasiToolStripMenuItem
        '
        Me.RegistrasiToolStripMenuItem.Image = CType(resources.GetObject("RegistrasiToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RegistrasiToolStripMenuItem.Name = "RegistrasiToolStripMenuItem"
        Me.RegistrasiToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.RegistrasiToolStripMenuItem.Text = "Registrasi App"
        '
        'MasterToolStripMenuItem
        '
        Me.MasterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PengaturanUmumToolStripMenuItem, Me.DaftarPenggunaToolStripMenuItem, Me.ToolStripSeparator1, Me.BackupDatabaseToolStripMenuItem, Me.RestoreDatabaseToolStripMenuItem, Me.ResetDatabaseToolStripMenuItem})
        Me.MasterToolStripMenuItem.Image = CType(resources.GetObject("MasterToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MasterToolStripMenuItem.Name = "MasterToolStripMenuItem"
        Me.MasterToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.MasterToolStripMenuItem.Text = "Master"
        '
        'PengaturanUmumToolStripMenuItem
        '
        Me.PengaturanUmumToolStripMenuItem.Image = CType(resources.GetObject("PengaturanUmumToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PengaturanUmumToolStripMenuItem.Name = "PengaturanUmumToolStripMenuItem"
        Me.PengaturanUmumToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.PengaturanUmumToolStripMenuItem.Text = "Pengaturan"
        '
        'DaftarPenggunaToolStripMenuItem
        '
        Me.DaftarPenggunaToolStripMenuItem.Image = CType(resources.GetObject("DaftarPenggunaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DaftarPenggunaToolStripMenuItem.Name = "DaftarPenggunaToolStripMenuItem"
        Me.DaftarPenggunaToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DaftarPenggunaToolStripMenuItem.Text = "Pengguna"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(161, 6)
        '
        'BackupDatabaseToolStripMenuItem
        '
        Me.BackupDatabaseToolStripMenuItem.Image = CType(resources.GetObject("BackupDatabaseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BackupDatabaseToolStripMenuItem.Name = "BackupDatabaseToolStripMenuItem"
        Me.BackupDatabaseToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.BackupDatabaseToolStripMenuItem.Text = "Backup Database"
        '
        'RestoreDatabaseToolStripMenuItem
        '
        Me.RestoreDatabaseToolStripMenuItem.Image = CType(resources.GetObject("RestoreDatabaseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RestoreDatabaseToolStripMenuItem.Name = "RestoreDatabaseToolStripMenuItem"
        Me.RestoreDatabaseToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.RestoreDatabaseToolStripMenuItem.Text = "Restore Database"
        '
        'ResetDatabaseToolStripMenuItem
        '
        Me.ResetDatabaseToolStripMenuItem.Image = CType(resources.GetObject("ResetDatabaseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ResetDatabaseToolStripMenuItem.Name = "ResetDatabaseToolStripMenuItem"
        Me.ResetDatabaseToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ResetDatabaseToolStripMenuItem.Text = "Reset Database"
        '
        'TS_name
        '
        Me.TS_name.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TS_name.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GantiKataSandiToolStripMenuItem1, Me.MinimizeToolStripMenuItem, Me.SignOutToolStripMenuItem})
        Me.TS_name.Image = CType(resources.GetObject("TS_name.Image"), System.Drawing.Image)
        Me.TS_name.Name = "TS_name"
        Me.TS_name.Size = New System.Drawing.Size(40, 20)
        Me.TS_name.Text = "-"
        Me.TS_name.Visible = False
        '
        'GantiKataSandiToolStripMenuItem1
        '
        Me.GantiKataSandiToolStripMenuItem1.Image = CType(resources.GetObject("GantiKataSandiToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.GantiKataSandiToolStripMenuItem1.Name = "GantiKataSandiToolStripMenuItem1"
        Me.GantiKataSandiToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.GantiKataSandiToolStripMenuItem1.Text = "Ganti Kata Sandi"
        '
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.Image = CType(resources.GetObject("MinimizeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        Me.MinimizeToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.MinimizeToolStripMenuItem.Text = "Minimize"
        '
        'SignOutToolStripMenuItem
        '
        Me.SignOutToolStripMenuItem.Image = CType(resources.GetObject("SignOutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SignOutToolStripMenuItem.Name = "SignOutToolStripMenuItem"
        Me.SignOutToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SignOutToolStripMenuItem.Text = "Sign Out"
        '
        'TentangToolStripMenuItem
        '
        Me.TentangToolStripMenuItem.Image = CType(resources.GetObject("TentangToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TentangToolStripMenuItem.Name = "TentangToolStripMenuItem"
        Me.TentangToolStripMenuItem.Size = New System.Drawing.Size(68, 20)
        Me.TentangToolStripMenuItem.Text = "About"
        '
        'usernameTxt
        '
        Me.usernameTxt.Name = "usernameTxt"
        Me.usernameTxt.Size = New System.Drawing.Size(71, 20)
        Me.usernameTxt.Text = "username"
        Me.usernameTxt.Visible = False
        '
        'BottomMenu
        '
        Me.BottomMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.trialTxt, Me.ToolStripStatusLabel2, Me.ToolStripProgressBar1, Me.navTxt, Me.ToolStripStatusLabel5, Me.TSProgressBar})
        Me.BottomMenu.Location = New System.Drawing.Point(0, 422)
        Me.BottomMenu.Name = "BottomMenu"
        Me.BottomMenu.Size = New System.Drawing.Size(823, 22)
        Me.BottomMenu.TabIndex = 2
        Me.BottomMenu.Text = "StatusStrip1"
        '
        'trialTxt
        '
        Me.trialTxt.BackColor = System.Drawing.Color.Transparent
        Me.trialTxt.ForeColor = System.Drawing.Color.Red
        Me.trialTxt.Name = "trialTxt"
        Me.trialTxt.Size = New System.Drawing.Size(22, 17)
        Me.trialTxt.Tag = ""
        Me.trialTxt.Text = "     "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(136, 17)
        Me.ToolStripStatusLabel2.Text = "Pritanix Development"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripProgressBar1.Text = "   "
        '
        'navTxt
        '
        Me.navTxt.ForeColor = System.Drawing.Color.Gray
        Me.navTxt.Name = "navTxt"
        Me.navTxt.Size = New System.Drawing.Size(50, 17)
        Me.navTxt.Text = "Beranda"
        Me.navTxt.Visible = False
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(634, 17)
        Me.ToolStripStatusLabel5.Spring = True
        Me.ToolStripStatusLabel5.Text = "   "
        '
        'TSProgressBar
        '
        Me.TSProgressBar.Name = "TSProgressBar"
        Me.TSProgressBar.Size = New System.Drawing.Size(100, 16)
        Me.TSProgressBar.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 444)
        Me.Controls.Add(Me.BottomMenu)
        Me.Controls.Add(Me.TopMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.TopMenu
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pritanix Trading v4.0"
        Me.TopMenu.ResumeLayout(False)
        Me.TopMenu.PerformLayout()
        Me.BottomMenu.ResumeLayout(False)
        Me.BottomMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TopMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents BerandaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BottomMenu As System.Windows.Forms.StatusStrip
    Friend WithEvents OperasionalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InventoriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PengaturanUmumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarPenggunaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents navTxt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TS_name As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SignOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PelangganToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PemasokToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BahanItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaporanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LapListBiayaProduksiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PiutangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabarugiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TentangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseOrderPOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvoiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BiayaProduksiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PenggunaanBahanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputPenggunaanBahanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListPenggunaanBahanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BiayaLainLainToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputPersediaanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListPersediaanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrasiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GantiKataSandiToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TambahToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarPOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PengaturanDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents trialTxt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LaporanKasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TambahModalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PindahKasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents usernameTxt As System.Windows.Forms.ToolStripMenuItem

End Class
