Namespace AppForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartForm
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TxtFormula = New System.Windows.Forms.RichTextBox()
        Me.ChartR = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.ChartR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtFormula
        '
        Me.TxtFormula.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtFormula.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtFormula.Location = New System.Drawing.Point(12, 284)
        Me.TxtFormula.Name = "TxtFormula"
        Me.TxtFormula.Size = New System.Drawing.Size(634, 73)
        Me.TxtFormula.TabIndex = 0
        Me.TxtFormula.Text = ""
        '
        'ChartR
        '
        Me.ChartR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea1.Name = "ChartArea1"
        Me.ChartR.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.ChartR.Legends.Add(Legend1)
        Me.ChartR.Location = New System.Drawing.Point(12, 12)
        Me.ChartR.Name = "ChartR"
        Me.ChartR.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "R"
        Me.ChartR.Series.Add(Series1)
        Me.ChartR.Size = New System.Drawing.Size(634, 266)
        Me.ChartR.TabIndex = 1
        Me.ChartR.Text = "Chart1"
        '
        'ChartForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(658, 369)
        Me.Controls.Add(Me.ChartR)
        Me.Controls.Add(Me.TxtFormula)
        Me.Name = "ChartForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChartForm"
        CType(Me.ChartR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtFormula As System.Windows.Forms.RichTextBox
    Friend WithEvents ChartR As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
End Namespace
