Namespace AppControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlRumah
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.IdPerumahan = New System.Windows.Forms.GroupBox()
        Me.PicRumah = New System.Windows.Forms.PictureBox()
        Me.TxtType = New System.Windows.Forms.Label()
        Me.TxtJenis = New System.Windows.Forms.Label()
        Me.TxtLokasi = New System.Windows.Forms.Label()
        Me.TxtNama = New System.Windows.Forms.Label()
        Me.IdPerumahan.SuspendLayout()
        CType(Me.PicRumah, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IdPerumahan
        '
        Me.IdPerumahan.Controls.Add(Me.PicRumah)
        Me.IdPerumahan.Controls.Add(Me.TxtType)
        Me.IdPerumahan.Controls.Add(Me.TxtJenis)
        Me.IdPerumahan.Controls.Add(Me.TxtLokasi)
        Me.IdPerumahan.Controls.Add(Me.TxtNama)
        Me.IdPerumahan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IdPerumahan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdPerumahan.Location = New System.Drawing.Point(0, 0)
        Me.IdPerumahan.Name = "IdPerumahan"
        Me.IdPerumahan.Size = New System.Drawing.Size(275, 164)
        Me.IdPerumahan.TabIndex = 0
        Me.IdPerumahan.TabStop = False
        Me.IdPerumahan.Text = "IdPerumahan"
        '
        'PicRumah
        '
        Me.PicRumah.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicRumah.Location = New System.Drawing.Point(9, 25)
        Me.PicRumah.Name = "PicRumah"
        Me.PicRumah.Size = New System.Drawing.Size(112, 123)
        Me.PicRumah.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicRumah.TabIndex = 25
        Me.PicRumah.TabStop = False
        '
        'TxtType
        '
        Me.TxtType.AutoSize = True
        Me.TxtType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtType.Location = New System.Drawing.Point(127, 66)
        Me.TxtType.Name = "TxtType"
        Me.TxtType.Size = New System.Drawing.Size(89, 17)
        Me.TxtType.TabIndex = 24
        Me.TxtType.Text = "Type Rumah"
        '
        'TxtJenis
        '
        Me.TxtJenis.AutoSize = True
        Me.TxtJenis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtJenis.Location = New System.Drawing.Point(127, 46)
        Me.TxtJenis.Name = "TxtJenis"
        Me.TxtJenis.Size = New System.Drawing.Size(118, 17)
        Me.TxtJenis.TabIndex = 23
        Me.TxtJenis.Text = "Jenis Perumahan"
        '
        'TxtLokasi
        '
        Me.TxtLokasi.AutoSize = True
        Me.TxtLokasi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLokasi.Location = New System.Drawing.Point(127, 90)
        Me.TxtLokasi.Name = "TxtLokasi"
        Me.TxtLokasi.Size = New System.Drawing.Size(49, 17)
        Me.TxtLokasi.TabIndex = 22
        Me.TxtLokasi.Text = "Lokasi"
        '
        'TxtNama
        '
        Me.TxtNama.AutoSize = True
        Me.TxtNama.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNama.Location = New System.Drawing.Point(127, 26)
        Me.TxtNama.Name = "TxtNama"
        Me.TxtNama.Size = New System.Drawing.Size(122, 17)
        Me.TxtNama.TabIndex = 21
        Me.TxtNama.Text = "Nama Perumahan"
        '
        'CtrlRumah
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.IdPerumahan)
        Me.Name = "CtrlRumah"
        Me.Size = New System.Drawing.Size(275, 164)
        Me.IdPerumahan.ResumeLayout(False)
        Me.IdPerumahan.PerformLayout()
        CType(Me.PicRumah, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IdPerumahan As System.Windows.Forms.GroupBox
    Friend WithEvents PicRumah As System.Windows.Forms.PictureBox
    Friend WithEvents TxtType As System.Windows.Forms.Label
    Friend WithEvents TxtJenis As System.Windows.Forms.Label
    Friend WithEvents TxtLokasi As System.Windows.Forms.Label
    Friend WithEvents TxtNama As System.Windows.Forms.Label

End Class
End Namespace
