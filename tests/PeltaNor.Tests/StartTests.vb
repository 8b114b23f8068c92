''' <summary>
''' Opens each menu entry of the main window as admin and checks the form it shows; Data SPK and
''' Perhitungan share SpkListForm, told apart by IsCalculation. The password dialog gets a handler
''' registered before its click, and cancelling it raises no message box.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensEveryScreen()
        Ui.Run(Sub()
                   StartAs("admin", AdminPassword)
                   Dim main = Forms.MainForm
                   Assert.True(main.IsMdiContainer)
                   main.MenuCustomer.PerformClick()
                   Assert.False(main.PanelContent.Visible)
                   Child(Of CustomerForm)()
                   main.MenuPerumahan.PerformClick()
                   Child(Of PerumahanForm)()
                   main.MenuKriteria.PerformClick()
                   Child(Of KriteriaForm)()
                   main.MenuDataSpk.PerformClick()
                   Assert.False(Child(Of SpkListForm)().IsCalculation)
                   main.MenuPerhitungan.PerformClick()
                   Assert.True(Child(Of SpkListForm)().IsCalculation)
                   For Each item In {main.MenuReportCustomer, main.MenuReportHause, main.MenuReportCalculation}
                       item.PerformClick()
                       Child(Of ReportForm)()
                   Next
                   Ui.OnDialog(Of ChangePasswordForm)(Sub(f) f.CmdCancel.PerformClick())
                   main.MenuGantiPassword.PerformClick()
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub
End Class
