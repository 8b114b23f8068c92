' Shows one of three RDLC reports in AppReport, each fed by a SELECT on one table or view,
' optionally narrowed by an ID range typed into the filter panel. FilterReport turns TxtFrom/TxtTo
' into a BETWEEN condition in _listFilter, and GetFilterQuery appends the conditions to the SELECT
' that RefreshReport hands to AppHelper.OpenReport. CmdFilter toggles the panel, and closing it
' empties the list so the report reloads unfiltered.
Imports PeltaNor.AppModule

Namespace AppForms
Public Class ReportForm

    ''' <summary>
    ''' Shared between FilterReport, which clears it and adds at most one condition per call, and
    ''' GetFilterQuery, which reads it.
    ''' </summary>
    Private ReadOnly _listFilter As List(Of String)

    Public Sub New()
        _listFilter = New List(Of String)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' reportName is the report file name without extension, as derived in CmdFilter_Click; any
    ''' other name leaves the report unchanged.
    ''' </summary>
    Public Sub RefreshReport(reportName As String)
        If reportName = "ReportCustomer" Then
            AppHelper.OpenReport(GetFilterQuery("SELECT * FROM calon_pembeli"), "Report/ReportCustomer.rdlc", "calon_pembeli", AppReport, False)
        End If

        If reportName = "ReportHause" Then
            AppHelper.OpenReport(GetFilterQuery("SELECT * FROM perumahan"), "Report/ReportHause.rdlc", "perumahan", AppReport, False)
        End If


        If reportName = "ReportCalculation" Then
            AppHelper.OpenReport(GetFilterQuery("SELECT * FROM view_calculation"), "Report/ReportCalculation.rdlc", "view_calculation", AppReport, True)
        End If
    End Sub

    ''' <summary>
    ''' With conditions ["a", "b"], "SELECT * FROM perumahan" becomes "SELECT * FROM perumahan WHERE
    ''' a AND b"; an empty list returns the query unchanged.
    ''' </summary>
    Private Function GetFilterQuery(sql As String) As String
        For i = 0 To _listFilter.Count - 1
            If i = 0 Then
                sql &= " WHERE " & _listFilter(0)
            Else
                sql &= " AND " & _listFilter(i)
            End If
        Next
        Return sql
    End Function

    ''' <summary>
    ''' Applied to the typed values before they are placed between quotes in a condition.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' The text boxes are cleared whether the panel is opening or closing.
    ''' </summary>
    Private Sub CmdFilter_Click(sender As Object, e As EventArgs) Handles CmdFilter.Click
        AppModule.MySqlHelper.ErrProvider.Clear()
        ClearPanelFilter()

        If PanelFilter.Visible Then
            CmdFilter.Text = "Filter"
            PanelFilter.Visible = False
            FilterReport(True)
            ' "Report/ReportHause.rdlc" yields "ReportHause", which RefreshReport matches.
            RefreshReport(IO.Path.GetFileNameWithoutExtension(AppReport.LocalReport.ReportPath))
        Else
            CmdFilter.Text = "Reset"
            PanelFilter.Visible = True
        End If
    End Sub

    Private Sub CmdPreview_Click(sender As Object, e As EventArgs) Handles CmdPreview.Click
        FilterReport()
    End Sub

    Private Sub FilterReport(Optional isReset As Boolean = False)
        ' Cleared before anything else, so conditions never pile up across previews. On reset, the
        ' list is left empty, and CmdFilter_Click then shows the report unfiltered.
        _listFilter.Clear()
        AppModule.MySqlHelper.ErrProvider.Clear()

        ' Only the block matching the current ReportPath runs; if CheckTextInput fails, a warning
        ' is shown and the report is not reloaded.
        If AppReport.LocalReport.ReportPath = "Report/ReportCustomer.rdlc" Then
            If Not isReset Then
                If AppHelper.CheckTextInput(PanelFilter) Then
                    ' From "1" and To "5" give "idcalonpembeli BETWEEN '1' AND '5'".
                    _listFilter.Add(String.Format("idcalonpembeli BETWEEN '{0}' AND '{1}'", EscapeSql(TxtFrom.Text), EscapeSql(TxtTo.Text)))
                    RefreshReport("ReportCustomer")
                Else
                    AppHelper.InCompleteWarning()
                End If
            End If
        End If

        If AppReport.LocalReport.ReportPath = "Report/ReportCalculation.rdlc" Then
            If Not isReset Then
                If AppHelper.CheckTextInput(PanelFilter) Then
                    _listFilter.Add(String.Format("idcalonpembeli BETWEEN '{0}' AND '{1}'", EscapeSql(TxtFrom.Text), EscapeSql(TxtTo.Text)))
                    RefreshReport("ReportCalculation")
                Else
                    AppHelper.InCompleteWarning()
                End If
            End If
        End If

        If AppReport.LocalReport.ReportPath = "Report/ReportHause.rdlc" Then
            If Not isReset Then
                If AppHelper.CheckTextInput(PanelFilter) Then
                    ' The house report ranges over idperum rather than idcalonpembeli.
                    _listFilter.Add(String.Format("idperum BETWEEN '{0}' AND '{1}'", EscapeSql(TxtFrom.Text), EscapeSql(TxtTo.Text)))
                    RefreshReport("ReportHause")
                Else
                    AppHelper.InCompleteWarning()
                End If
            End If
        End If

    End Sub

    Private Sub ClearPanelFilter()
        TxtFrom.Clear()
        TxtTo.Clear()
    End Sub


End Class
End Namespace
