Namespace AppForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.MenuMain = New System.Windows.Forms.MenuStrip()
        Me.MenuCustomer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPerumahan = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuKriteria = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuInputSpk = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDataSpk = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPerhitungan = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuLaporan = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReportCustomer = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReportHause = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReportCalculation = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGantiPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelContent = New System.Windows.Forms.Panel()
        Me.PicBanner = New System.Windows.Forms.PictureBox()
        Me.MenuMain.SuspendLayout()
        Me.PanelContent.SuspendLayout()
        CType(Me.PicBanner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuMain
        '
        Me.MenuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCustomer, Me.MenuPerumahan, Me.MenuKriteria, Me.MenuInputSpk, Me.MenuDataSpk, Me.MenuPerhitungan, Me.MenuLaporan, Me.MenuGantiPassword})
        Me.MenuMain.Location = New System.Drawing.Point(0, 0)
        Me.MenuMain.Name = "MenuMain"
        Me.MenuMain.Size = New System.Drawing.Size(1102, 24)
        Me.MenuMain.TabIndex = 0
        '
        'MenuCustomer
        '
        Me.MenuCustomer.Name = "MenuCustomer"
        Me.MenuCustomer.Text = "Calon Pembeli"
        '
        'MenuPerumahan
        '
        Me.MenuPerumahan.Name = "MenuPerumahan"
        Me.MenuPerumahan.Text = "Perumahan"
        '
        'MenuKriteria
        '
        Me.MenuKriteria.Name = "MenuKriteria"
        Me.MenuKriteria.Text = "Kriteria"
        '
        'MenuInputSpk
        '
        Me.MenuInputSpk.Name = "MenuInputSpk"
        Me.MenuInputSpk.Text = "Input SPK"
        '
        'MenuDataSpk
        '
        Me.MenuDataSpk.Name = "MenuDataSpk"
        Me.MenuDataSpk.Text = "Data SPK"
        '
        'MenuPerhitungan
        '
        Me.MenuPerhitungan.Name = "MenuPerhitungan"
        Me.MenuPerhitungan.Text = "Perhitungan"
        '
        'MenuLaporan
        '
        Me.MenuLaporan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuReportCustomer, Me.MenuReportHause, Me.MenuReportCalculation})
        Me.MenuLaporan.Name = "MenuLaporan"
        Me.MenuLaporan.Text = "Laporan"
        '
        'MenuReportCustomer
        '
        Me.MenuReportCustomer.Name = "MenuReportCustomer"
        Me.MenuReportCustomer.Text = "Laporan Calon Pembeli"
        '
        'MenuReportHause
        '
        Me.MenuReportHause.Name = "MenuReportHause"
        Me.MenuReportHause.Text = "Laporan Perumahan"
        '
        'MenuReportCalculation
        '
        Me.MenuReportCalculation.Name = "MenuReportCalculation"
        Me.MenuReportCalculation.Text = "Laporan Hasil Perhitungan"
        '
        'MenuGantiPassword
        '
        Me.MenuGantiPassword.Name = "MenuGantiPassword"
        Me.MenuGantiPassword.Text = "Ganti Password"
        '
        'PanelContent
        '
        Me.PanelContent.Controls.Add(Me.PicBanner)
        Me.PanelContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContent.Location = New System.Drawing.Point(0, 24)
        Me.PanelContent.Name = "PanelContent"
        Me.PanelContent.Size = New System.Drawing.Size(1102, 509)
        Me.PanelContent.TabIndex = 1
        '
        'PicBanner
        '
        Me.PicBanner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PicBanner.Image = My.Resources.Resources.Banner_03
        Me.PicBanner.Name = "PicBanner"
        Me.PicBanner.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBanner.TabIndex = 0
        Me.PicBanner.TabStop = False
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1102, 533)
        Me.Controls.Add(Me.PanelContent)
        Me.Controls.Add(Me.MenuMain)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuMain
        Me.Name = "MainForm"
        Me.Text = "PeltaNor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuMain.ResumeLayout(False)
        Me.MenuMain.PerformLayout()
        Me.PanelContent.ResumeLayout(False)
        CType(Me.PicBanner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuCustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPerumahan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuKriteria As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuInputSpk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDataSpk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPerhitungan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuLaporan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReportCustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReportHause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuReportCalculation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGantiPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelContent As System.Windows.Forms.Panel
    Friend WithEvents PicBanner As System.Windows.Forms.PictureBox
End Class
End Namespace
