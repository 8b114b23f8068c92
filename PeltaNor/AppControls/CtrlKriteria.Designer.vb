Namespace AppControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlKriteria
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
        Me.NamaKriteria = New System.Windows.Forms.GroupBox()
        Me.CmbSub = New System.Windows.Forms.ComboBox()
        Me.NamaKriteria.SuspendLayout()
        Me.SuspendLayout()
        '
        'NamaKriteria
        '
        Me.NamaKriteria.Controls.Add(Me.CmbSub)
        Me.NamaKriteria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NamaKriteria.Location = New System.Drawing.Point(0, 0)
        Me.NamaKriteria.Margin = New System.Windows.Forms.Padding(4)
        Me.NamaKriteria.Name = "NamaKriteria"
        Me.NamaKriteria.Padding = New System.Windows.Forms.Padding(4)
        Me.NamaKriteria.Size = New System.Drawing.Size(233, 56)
        Me.NamaKriteria.TabIndex = 0
        Me.NamaKriteria.TabStop = False
        Me.NamaKriteria.Text = "Nama Kriteria"
        '
        'CmbSub
        '
        Me.CmbSub.FormattingEnabled = True
        Me.CmbSub.Location = New System.Drawing.Point(11, 23)
        Me.CmbSub.Name = "CmbSub"
        Me.CmbSub.Size = New System.Drawing.Size(190, 24)
        Me.CmbSub.TabIndex = 0
        '
        'CtrlKriteria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.NamaKriteria)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "CtrlKriteria"
        Me.Size = New System.Drawing.Size(233, 56)
        Me.NamaKriteria.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NamaKriteria As System.Windows.Forms.GroupBox
    Friend WithEvents CmbSub As System.Windows.Forms.ComboBox

End Class
End Namespace
