''' <summary>
''' The numbers of SpkData worked out by hand. Harga is Cost (W 3): R = 1 / value, for 1, 2, 4 gives 1, 0.5,
''' 0.25. Luas is Benefit (W 2): R = value / 5, for 1, 5, 5 gives 0.2, 1, 1. V = 3 R1 + 2 R2: PR-000 3.4,
''' PR-001 3.5, PR-002 2.75, so PR-001 ranks first.
''' </summary>
Public Class CalculationTests
    ''' <summary>Opens Perhitungan for Budi from the list; beforeOpen is SQL run after the list is shown.</summary>
    Private Shared Function OpenCalculation(Optional beforeOpen As String = Nothing) As CalculationForm
        Seed(withChoices:=True)
        StartAs("admin", AdminPassword, resetData:=False)
        Forms.MainForm.MenuPerhitungan.PerformClick()
        Dim list = Child(Of SpkListForm)()
        list.CmbCari.SelectedIndex = 1
        list.TxtKunci.Text = "budi"
        list.ListViewSPK.Items(0).Selected = True
        If beforeOpen IsNot Nothing Then Sql(beforeOpen)
        list.Button1.PerformClick()
        Return Child(Of CalculationForm)()
    End Function

    Private Shared Function Rows(list As ListView) As List(Of String)
        Return list.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join(" ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToList()
    End Function

    <Fact>
    Public Sub RanksByWeightedNormalisedValuesAndMarksTheBest()
        Ui.Run(Sub()
                   Dim form = OpenCalculation()
                   Assert.Equal("CL-000", Forms.MainForm.CurrentUserId)
                   Assert.Equal({"PR-000 Griya Asri Murah Kecil", "PR-001 Taman Sari Sedang Besar", "PR-002 Bukit Indah Mahal Besar"}, Rows(form.ListViewPerumahan))
                   Assert.Equal({"PR-000 Griya Asri 1 1", "PR-001 Taman Sari 2 5", "PR-002 Bukit Indah 4 5"}, Rows(form.ListViewBobot))

                   form.Button5.PerformClick()
                   Assert.Equal({"PR-001 Taman Sari 2 5 3.5", "PR-000 Griya Asri 1 1 3.4", "PR-002 Bukit Indah 4 5 2.75"}, Rows(form.ListViewBobot))
                   Assert.Equal(Color.LightGreen, form.ListViewBobot.Items(0).BackColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChartAndSavedResultsBelongToEachRowsOwnEstate()
        Ui.Run(Sub()
                   Dim form = OpenCalculation()
                   form.CmdSave.PerformClick()
                   Assert.Equal({"Please execute calculation proses first !"}, Ui.Messages)
                   Assert.Equal(0, Count("hasil"))

                   form.Button5.PerformClick()
                   form.Button5.PerformClick()
                   Dim chart As String = Nothing
                   Ui.OnDialog(Of ChartForm)(Sub(f)
                                                 chart = String.Join(" ", f.ChartR.Series(0).Points.Select(Function(p) p.AxisLabel & "=" & p.YValue)) & " | " & f.TxtFormula.Text
                                                 f.Close()
                                             End Sub)
                   form.ListViewBobot.Items(1).Selected = True
                   Ui.Click(form.ListViewBobot, "OnDoubleClick")
                   Assert.StartsWith("R1=1 R2=0.2 | ", chart)
                   Assert.EndsWith("V2 : 3 * 1 + 2 * 0.2 = 3.4", chart)

                   form.CmdSave.PerformClick()
                   Assert.Equal("Data saved sucessfully !", Ui.Messages.Last())
                   For Each expected In {New With {.Id = "PR-000", .V = 3.4}, New With {.Id = "PR-001", .V = 3.5}, New With {.Id = "PR-002", .V = 2.75}}
                       Assert.Equal(1, Count("hasil WHERE idcalonpembeli = 'CL-000' AND idperum = @p0 AND ABS(hasil - @p1) < 0.0001 AND rumus LIKE @p2",
                                             expected.Id, expected.V, "% = " & expected.V))
                   Next
                   form.CmdSave.PerformClick()
                   Assert.Equal(3, Count("hasil"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AMissingChoiceKeepsTheColumnsAndNoEstatesCalculateNothing()
        Ui.Run(Sub()
                   Dim form = OpenCalculation("DELETE FROM spk WHERE idspk = 'SP-000'")
                   Assert.Equal("PR-000 Griya Asri  Kecil", Rows(form.ListViewPerumahan)(0))
                   Assert.Equal("PR-000 Griya Asri  1", Rows(form.ListViewBobot)(0))

                   form = OpenCalculation("DELETE FROM spk WHERE idcalonpembeli = 'CL-000'")
                   form.Button5.PerformClick()
                   form.CmdSave.PerformClick()
                   Assert.Equal({"Please execute calculation proses first !"}, Ui.Messages)
                   Assert.Equal(0, Count("hasil"))
               End Sub)
    End Sub
End Class
