Imports PeltaNor.AppModule

Namespace AppForms
''' <summary>
''' The MDI window the program starts with: it opens the connection, asks for a login and opens each
''' screen from its menu.
''' </summary>
Public Class MainForm
    Public CurrentUserId As String

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MySqlHelper.OpenConnection()
        If LoginForm.ShowDialog() <> DialogResult.OK Then
            Me.Close()
            Return
        End If
        SetMenuAccess()
    End Sub

    ''' <summary>
    ''' A "User Only" user is a buyer: Input SPK saves under the user's own id, so only a buyer has it,
    ''' and every other screen is for the other users.
    ''' </summary>
    Private Sub SetMenuAccess()
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT hak_akses FROM user WHERE iduser = @iduser", MySqlHelper.Conn)
            cmd.Parameters.AddWithValue("@iduser", CurrentUserId)
            Dim isBuyer As Boolean = (cmd.ExecuteScalar().ToString() = "User Only")
            For Each item As ToolStripItem In MenuMain.Items
                item.Visible = Not isBuyer
            Next
            MenuInputSpk.Visible = isBuyer
            MenuGantiPassword.Visible = True
        End Using
    End Sub

    Private Sub MenuCustomer_Click(sender As Object, e As EventArgs) Handles MenuCustomer.Click
        AppHelper.OpenChildForm(Me, CustomerForm)
    End Sub

    Private Sub MenuPerumahan_Click(sender As Object, e As EventArgs) Handles MenuPerumahan.Click
        AppHelper.OpenChildForm(Me, PerumahanForm)
    End Sub

    Private Sub MenuKriteria_Click(sender As Object, e As EventArgs) Handles MenuKriteria.Click
        AppHelper.OpenChildForm(Me, KriteriaForm)
    End Sub

    Private Sub MenuInputSpk_Click(sender As Object, e As EventArgs) Handles MenuInputSpk.Click
        AppHelper.OpenChildForm(Me, SpkForm)
    End Sub

    Private Sub MenuDataSpk_Click(sender As Object, e As EventArgs) Handles MenuDataSpk.Click
        SpkListForm.IsCalculation = False
        AppHelper.OpenChildForm(Me, SpkListForm)
    End Sub

    Private Sub MenuPerhitungan_Click(sender As Object, e As EventArgs) Handles MenuPerhitungan.Click
        SpkListForm.IsCalculation = True
        AppHelper.OpenChildForm(Me, SpkListForm)
    End Sub

    Private Sub MenuReportCustomer_Click(sender As Object, e As EventArgs) Handles MenuReportCustomer.Click
        OpenReport("ReportCustomer")
    End Sub

    Private Sub MenuReportHause_Click(sender As Object, e As EventArgs) Handles MenuReportHause.Click
        OpenReport("ReportHause")
    End Sub

    Private Sub MenuReportCalculation_Click(sender As Object, e As EventArgs) Handles MenuReportCalculation.Click
        OpenReport("ReportCalculation")
    End Sub

    ''' <summary>
    ''' Each report opens in a new ReportForm, so that an ID range filtered in one report is not applied to
    ''' another report's table.
    ''' </summary>
    Private Sub OpenReport(reportName As String)
        ReportForm.Close()
        AppHelper.OpenChildForm(Me, ReportForm)
        ReportForm.RefreshReport(reportName)
    End Sub

    Private Sub MenuGantiPassword_Click(sender As Object, e As EventArgs) Handles MenuGantiPassword.Click
        ChangePasswordForm.ShowDialog()
    End Sub
End Class
End Namespace
