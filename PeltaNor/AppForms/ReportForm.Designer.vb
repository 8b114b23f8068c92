Namespace AppForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportForm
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
        Me.AppReport = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.CmdFilter = New System.Windows.Forms.Button()
        Me.PanelFilter = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtTo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtFrom = New System.Windows.Forms.TextBox()
        Me.CmdPreview = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'AppReport
        '
        Me.AppReport.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AppReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AppReport.DocumentMapCollapsed = True
        ReportDataSource1.Name = "DataSetPerumahan"
        ReportDataSource1.Value = Nothing
        Me.AppReport.LocalReport.DataSources.Add(ReportDataSource1)
        Me.AppReport.LocalReport.ReportEmbeddedResource = ""
        Me.AppReport.Location = New System.Drawing.Point(0, 0)
        Me.AppReport.Name = "AppReport"
        Me.AppReport.Size = New System.Drawing.Size(709, 398)
        Me.AppReport.TabIndex = 0
        Me.AppReport.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
        '
        'CmdFilter
        '
        Me.CmdFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdFilter.Location = New System.Drawing.Point(633, 1)
        Me.CmdFilter.Name = "CmdFilter"
        Me.CmdFilter.Size = New System.Drawing.Size(72, 23)
        Me.CmdFilter.TabIndex = 1
        Me.CmdFilter.Text = "Filter"
        Me.CmdFilter.UseVisualStyleBackColor = True
        '
        'PanelFilter
        '
        Me.PanelFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelFilter.Controls.Add(Me.Label2)
        Me.PanelFilter.Controls.Add(Me.TxtTo)
        Me.PanelFilter.Controls.Add(Me.Label1)
        Me.PanelFilter.Controls.Add(Me.TxtFrom)
        Me.PanelFilter.Controls.Add(Me.CmdPreview)
        Me.PanelFilter.Location = New System.Drawing.Point(340, 25)
        Me.PanelFilter.Name = "PanelFilter"
        Me.PanelFilter.Size = New System.Drawing.Size(368, 48)
        Me.PanelFilter.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.PanelFilter, "Input Data ID to Filter")
        Me.PanelFilter.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(143, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "To"
        '
        'TxtTo
        '
        Me.TxtTo.Location = New System.Drawing.Point(147, 23)
        Me.TxtTo.Name = "TxtTo"
        Me.TxtTo.Size = New System.Drawing.Size(126, 20)
        Me.TxtTo.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From"
        '
        'TxtFrom
        '
        Me.TxtFrom.Location = New System.Drawing.Point(6, 23)
        Me.TxtFrom.Name = "TxtFrom"
        Me.TxtFrom.Size = New System.Drawing.Size(119, 20)
        Me.TxtFrom.TabIndex = 1
        '
        'CmdPreview
        '
        Me.CmdPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdPreview.Location = New System.Drawing.Point(293, 20)
        Me.CmdPreview.Name = "CmdPreview"
        Me.CmdPreview.Size = New System.Drawing.Size(72, 25)
        Me.CmdPreview.TabIndex = 0
        Me.CmdPreview.Text = "Preview"
        Me.CmdPreview.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'ReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 398)
        Me.Controls.Add(Me.PanelFilter)
        Me.Controls.Add(Me.CmdFilter)
        Me.Controls.Add(Me.AppReport)
        Me.Name = "ReportForm"
        Me.Text = "ReportForm"
        Me.PanelFilter.ResumeLayout(False)
        Me.PanelFilter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AppReport As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents CmdFilter As System.Windows.Forms.Button
    Friend WithEvents PanelFilter As System.Windows.Forms.Panel
    Friend WithEvents CmdPreview As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtFrom As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
