Namespace AppForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpkForm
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.FlowRumah = New System.Windows.Forms.FlowLayoutPanel()
        Me.GroupBoxPreview = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Rating3 = New System.Windows.Forms.PictureBox()
        Me.Rating2 = New System.Windows.Forms.PictureBox()
        Me.Rating1 = New System.Windows.Forms.PictureBox()
        Me.PicPreview = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FlowKriteria = New System.Windows.Forms.FlowLayoutPanel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxPreview.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rating3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rating2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Rating1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.FlowRumah)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(445, 439)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Daftar Rumah"
        '
        'FlowRumah
        '
        Me.FlowRumah.AutoScroll = True
        Me.FlowRumah.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowRumah.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlowRumah.Location = New System.Drawing.Point(3, 17)
        Me.FlowRumah.Name = "FlowRumah"
        Me.FlowRumah.Size = New System.Drawing.Size(439, 419)
        Me.FlowRumah.TabIndex = 0
        '
        'GroupBoxPreview
        '
        Me.GroupBoxPreview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxPreview.Controls.Add(Me.GroupBox4)
        Me.GroupBoxPreview.Controls.Add(Me.PicPreview)
        Me.GroupBoxPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPreview.Location = New System.Drawing.Point(7, 12)
        Me.GroupBoxPreview.Name = "GroupBoxPreview"
        Me.GroupBoxPreview.Size = New System.Drawing.Size(339, 439)
        Me.GroupBoxPreview.TabIndex = 1
        Me.GroupBoxPreview.TabStop = False
        Me.GroupBoxPreview.Text = "Preview"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox6)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Controls.Add(Me.Rating3)
        Me.GroupBox4.Controls.Add(Me.Rating2)
        Me.GroupBox4.Controls.Add(Me.Rating1)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Location = New System.Drawing.Point(3, 357)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(333, 79)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Rating"
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox6.Image = My.Resources.Resources.Left
        Me.PictureBox6.Location = New System.Drawing.Point(2, 20)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 25
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.Image = My.Resources.Resources.Right
        Me.PictureBox5.Location = New System.Drawing.Point(282, 19)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 24
        Me.PictureBox5.TabStop = False
        '
        'Rating3
        '
        Me.Rating3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Rating3.Image = My.Resources.Resources.Star
        Me.Rating3.Location = New System.Drawing.Point(197, 20)
        Me.Rating3.Name = "Rating3"
        Me.Rating3.Size = New System.Drawing.Size(50, 50)
        Me.Rating3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Rating3.TabIndex = 25
        Me.Rating3.TabStop = False
        '
        'Rating2
        '
        Me.Rating2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Rating2.Image = My.Resources.Resources.Star
        Me.Rating2.Location = New System.Drawing.Point(145, 20)
        Me.Rating2.Name = "Rating2"
        Me.Rating2.Size = New System.Drawing.Size(50, 50)
        Me.Rating2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Rating2.TabIndex = 24
        Me.Rating2.TabStop = False
        '
        'Rating1
        '
        Me.Rating1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Rating1.Image = My.Resources.Resources.Star
        Me.Rating1.Location = New System.Drawing.Point(93, 20)
        Me.Rating1.Name = "Rating1"
        Me.Rating1.Size = New System.Drawing.Size(50, 50)
        Me.Rating1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Rating1.TabIndex = 23
        Me.Rating1.TabStop = False
        '
        'PicPreview
        '
        Me.PicPreview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicPreview.Location = New System.Drawing.Point(3, 17)
        Me.PicPreview.Name = "PicPreview"
        Me.PicPreview.Size = New System.Drawing.Size(334, 334)
        Me.PicPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicPreview.TabIndex = 20
        Me.PicPreview.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.FlowKriteria)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(828, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(292, 436)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Kriteria"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.Check
        Me.PictureBox1.Location = New System.Drawing.Point(119, 372)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 55)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'FlowKriteria
        '
        Me.FlowKriteria.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowKriteria.AutoScroll = True
        Me.FlowKriteria.Location = New System.Drawing.Point(6, 19)
        Me.FlowKriteria.Name = "FlowKriteria"
        Me.FlowKriteria.Size = New System.Drawing.Size(283, 347)
        Me.FlowKriteria.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBoxPreview)
        Me.SplitContainer1.Size = New System.Drawing.Size(822, 466)
        Me.SplitContainer1.SplitterDistance = 466
        Me.SplitContainer1.TabIndex = 3
        '
        'SpkForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1132, 466)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Name = "SpkForm"
        Me.Text = "SpkForm"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBoxPreview.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rating3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rating2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rating1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxPreview As System.Windows.Forms.GroupBox
    Friend WithEvents PicPreview As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowKriteria As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowRumah As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Rating1 As System.Windows.Forms.PictureBox
    Friend WithEvents Rating3 As System.Windows.Forms.PictureBox
    Friend WithEvents Rating2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
End Namespace
