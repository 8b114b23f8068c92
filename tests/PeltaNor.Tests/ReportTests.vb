''' <summary>
''' Checks the three report screens opened from the main menu against seeded data, reading each
''' one's rows from the single DataGridView inside AppReport. The calculation report joins hasil
''' rows with buyer and estate names. CmdFilter toggles between Filter and Reset, and CmdPreview
''' applies a from/to id range only when both ends are filled. A range set on one report does not
''' narrow a report opened afterwards.
''' </summary>
Public Class ReportTests
    ''' <summary>
    ''' Flattens each row to its formatted cell values joined by spaces, e.g. "HS-000 CL-000 Budi
    ''' PR-001 ...", after asserting the grid is visible.
    ''' </summary>
    Private Shared Function Shown(form As ReportForm) As List(Of String)
        Dim grid = form.AppReport.Controls.OfType(Of DataGridView)().Single()
        Assert.True(grid.Visible)
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) String.Join(" ", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.FormattedValue))).ToList()
    End Function

    <Fact>
    Public Sub EachReportShowsItsRowsAndTheFilterNarrowsThem()
        Ui.Run(Sub()
                   Seed(withChoices:=True)
                   ' Seed writes no hasil rows, so two results are added here: one per buyer,
                   ' scored 3.5 and 3.4.
                   Sql("INSERT INTO hasil VALUES ('HS-000', 'PR-001', 'RT-001', 'CL-000', 'V1', 3.5), ('HS-001', 'PR-000', 'RT-000', 'CL-001', 'V1', 3.4)")
                   ' resetData:=False keeps the rows seeded above.
                   StartAs("admin", AdminPassword, resetData:=False)
                   Dim main = Forms.MainForm
                   main.MenuReportCustomer.PerformClick()
                   Dim form = Child(Of ReportForm)()
                   Assert.Equal(2, Shown(form).Count)
                   Assert.StartsWith("CL-000 Budi", Shown(form)(0))
                   main.MenuReportCalculation.PerformClick()
                   form = Child(Of ReportForm)()
                   Assert.Equal({"HS-000 CL-000 Budi PR-001 Taman Sari RT-001 V1 3.5", "HS-001 CL-001 Sari PR-000 Griya Asri RT-000 V1 3.4"}, Shown(form))
                   main.MenuReportHause.PerformClick()
                   form = Child(Of ReportForm)()
                   Assert.Equal(3, Shown(form).Count)

                   form.CmdFilter.PerformClick()
                   Assert.Equal("Reset", form.CmdFilter.Text)
                   form.TxtFrom.Text = "PR-001"
                   form.CmdPreview.PerformClick()
                   ' With only the From id set, the preview is refused and all three estates stay
                   ' listed.
                   Assert.Equal({"Data incomplete, Please check youre input field !"}, Ui.Messages)
                   Assert.Equal(3, Shown(form).Count)
                   form.TxtTo.Text = "PR-002"
                   form.CmdPreview.PerformClick()
                   ' The range PR-001 to PR-002 includes both ends.
                   Assert.Equal({"PR-001", "PR-002"}, Shown(form).Select(Function(r) r.Substring(0, 6)))

                   form.CmdFilter.PerformClick()
                   Assert.Equal("Filter", form.CmdFilter.Text)
                   Assert.Equal(3, Shown(form).Count)

                   form.CmdFilter.PerformClick()
                   form.TxtFrom.Text = "PR-002"
                   form.TxtTo.Text = "PR-002"
                   form.CmdPreview.PerformClick()
                   ' The estate report was narrowed to PR-002, yet the calculation report opened
                   ' next still lists both of its rows.
                   main.MenuReportCalculation.PerformClick()
                   form = Child(Of ReportForm)()
                   Assert.Equal(2, Shown(form).Count)
                   form.CmdFilter.PerformClick()
                   ' CL-001 to CL-009 is compared with the buyer id, so only HS-001 is left.
                   form.TxtFrom.Text = "CL-001"
                   form.TxtTo.Text = "CL-009"
                   form.CmdPreview.PerformClick()
                   Assert.Equal({"HS-001"}, Shown(form).Select(Function(r) r.Substring(0, 6)))
               End Sub)
    End Sub
End Class
