' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control), which no package registry serves.
' It renders no report layout: RefreshReport reads the .rdlc at LocalReport.ReportPath, takes its DataSet's
' name and field names, and shows the rows of the data source of that name in a grid with those fields as
' columns. A missing report file or data source shows its message in the viewer instead.
Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        Percent
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportPath As String
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
    End Class

    Public Class ReportViewer
        Inherits Control

        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private ReadOnly _message As New Label With {.Dock = DockStyle.Fill, .Visible = False}

        Public ReadOnly Property LocalReport As New LocalReport
        Public Property DocumentMapCollapsed As Boolean
        Public Property ZoomMode As ZoomMode
        Public Property ZoomPercent As Integer = 100
        Public Property BorderStyle As BorderStyle

        Public Sub New()
            Controls.Add(_grid)
            Controls.Add(_message)
        End Sub

        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            Dim path As String = LocalReport.ReportPath
            If Not IO.File.Exists(path) Then
                ShowMessage("Report file not found: " & path)
                Return
            End If
            Dim dataSet As XElement = XDocument.Load(path).Descendants().First(Function(e) e.Name.LocalName = "DataSet")
            Dim dataSetName As String = dataSet.Attribute("Name").Value
            Dim fields As String() = dataSet.Descendants().Where(Function(e) e.Name.LocalName = "Field").
                Select(Function(e) e.Attribute("Name").Value).ToArray()
            Dim source As ReportDataSource = LocalReport.DataSources.FirstOrDefault(Function(s) s.Name = dataSetName)
            If source Is Nothing OrElse source.Value Is Nothing Then
                ShowMessage("Data source not supplied: " & dataSetName)
                Return
            End If
            _grid.DataSource = CType(source.Value, DataTable).DefaultView.ToTable(False, fields)
            _message.Visible = False
            _grid.Visible = True
        End Sub

        Private Sub ShowMessage(text As String)
            _message.Text = text
            _grid.Visible = False
            _message.Visible = True
        End Sub
    End Class

End Namespace
