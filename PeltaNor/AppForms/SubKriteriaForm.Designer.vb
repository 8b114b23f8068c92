Namespace AppForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubKriteriaForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SubKriteriaForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtBobot = New System.Windows.Forms.NumericUpDown()
        Me.txtidkriteria = New System.Windows.Forms.TextBox()
        Me.txtsubkriteria = New System.Windows.Forms.TextBox()
        Me.txtkriteria = New System.Windows.Forms.TextBox()
        Me.txtidsubkriteria = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.ButtonImge = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdAdd = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TxtBobot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtBobot)
        Me.GroupBox1.Controls.Add(Me.txtidkriteria)
        Me.GroupBox1.Controls.Add(Me.txtsubkriteria)
        Me.GroupBox1.Controls.Add(Me.txtkriteria)
        Me.GroupBox1.Controls.Add(Me.txtidsubkriteria)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(302, 190)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "PENGISIAN DATA"
        '
        'TxtBobot
        '
        Me.TxtBobot.Location = New System.Drawing.Point(129, 153)
        Me.TxtBobot.Name = "TxtBobot"
        Me.TxtBobot.Size = New System.Drawing.Size(137, 26)
        Me.TxtBobot.TabIndex = 14
        '
        'txtidkriteria
        '
        Me.txtidkriteria.Enabled = False
        Me.txtidkriteria.Location = New System.Drawing.Point(129, 63)
        Me.txtidkriteria.Name = "txtidkriteria"
        Me.txtidkriteria.Size = New System.Drawing.Size(137, 26)
        Me.txtidkriteria.TabIndex = 13
        '
        'txtsubkriteria
        '
        Me.txtsubkriteria.Location = New System.Drawing.Point(129, 123)
        Me.txtsubkriteria.Name = "txtsubkriteria"
        Me.txtsubkriteria.Size = New System.Drawing.Size(137, 26)
        Me.txtsubkriteria.TabIndex = 12
        '
        'txtkriteria
        '
        Me.txtkriteria.Enabled = False
        Me.txtkriteria.Location = New System.Drawing.Point(129, 93)
        Me.txtkriteria.Name = "txtkriteria"
        Me.txtkriteria.Size = New System.Drawing.Size(137, 26)
        Me.txtkriteria.TabIndex = 7
        '
        'txtidsubkriteria
        '
        Me.txtidsubkriteria.Enabled = False
        Me.txtidsubkriteria.Location = New System.Drawing.Point(129, 33)
        Me.txtidsubkriteria.Name = "txtidsubkriteria"
        Me.txtidsubkriteria.Size = New System.Drawing.Size(137, 26)
        Me.txtidsubkriteria.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(19, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Bobot"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(19, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Sub Kriteria"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 18)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Kriteria"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 18)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "ID Kriteria"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ID Sub Kriteria"
        '
        'CmdCancel
        '
        Me.CmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancel.ImageIndex = 1
        Me.CmdCancel.ImageList = Me.ButtonImge
        Me.CmdCancel.Location = New System.Drawing.Point(233, 224)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(81, 28)
        Me.CmdCancel.TabIndex = 3
        Me.CmdCancel.Text = "Cancel"
        Me.CmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'ButtonImge
        '
        Me.ButtonImge.ImageStream = CType(resources.GetObject("ButtonImge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ButtonImge.TransparentColor = System.Drawing.Color.Transparent
        Me.ButtonImge.Images.SetKeyName(0, "Add.png")
        Me.ButtonImge.Images.SetKeyName(1, "Cancel.png")
        '
        'CmdAdd
        '
        Me.CmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAdd.ImageIndex = 0
        Me.CmdAdd.ImageList = Me.ButtonImge
        Me.CmdAdd.Location = New System.Drawing.Point(150, 224)
        Me.CmdAdd.Name = "CmdAdd"
        Me.CmdAdd.Size = New System.Drawing.Size(77, 28)
        Me.CmdAdd.TabIndex = 4
        Me.CmdAdd.Text = "Add"
        Me.CmdAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CmdAdd.UseVisualStyleBackColor = True
        '
        'SubKriteriaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(326, 271)
        Me.Controls.Add(Me.CmdAdd)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SubKriteriaForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SUB KRITERIA"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TxtBobot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtsubkriteria As System.Windows.Forms.TextBox
    Friend WithEvents txtkriteria As System.Windows.Forms.TextBox
    Friend WithEvents txtidsubkriteria As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtidkriteria As System.Windows.Forms.TextBox
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CmdAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonImge As System.Windows.Forms.ImageList
    Friend WithEvents TxtBobot As System.Windows.Forms.NumericUpDown
End Class
End Namespace
