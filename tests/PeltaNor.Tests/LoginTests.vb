Imports PeltaNor.AppModule

Public Class LoginTests
    <Fact>
    Public Sub AdministratorReachesEveryScreenButInputSpk()
        Ui.Run(Sub()
                   StartAs("admin", AdminPassword)
                   Dim main = Forms.MainForm
                   Assert.Equal("ADM-001", main.CurrentUserId)
                   Assert.False(main.MenuInputSpk.Available)
                   Assert.True({main.MenuCustomer, main.MenuPerumahan, main.MenuKriteria, main.MenuDataSpk, main.MenuPerhitungan,
                                main.MenuLaporan, main.MenuGantiPassword}.All(Function(m) m.Available))
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordAndEmptyFieldsAreRefusedUntilTheRightOne()
        Ui.Run(Sub()
                   Forms.MainForm.CurrentUserId = Nothing
                   Start(Sub(f)
                             Login(f, "admin", "wrong")
                             Login(f, "", "")
                             Login(f, "admin", AdminPassword)
                         End Sub)
                   Assert.Equal({"Username or password incorrect !", "Data incomplete, Please check youre input field !"}, Ui.Messages)
                   Assert.Equal("ADM-001", Forms.MainForm.CurrentUserId)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegisteredBuyerLogsInWithBirthDateAndReachesInputSpkAndGantiPassword()
        Ui.Run(Sub()
                   StartAs("admin", AdminPassword)
                   Forms.MainForm.MenuCustomer.PerformClick()
                   Dim form = Child(Of CustomerForm)()
                   FillCustomer(form, "Budi", New Date(1990, 3, 5))
                   form.ChkRegister.Checked = True
                   form.cmdsimpan.PerformClick()

                   StartAs("CL-000", "050390", resetData:=False)
                   Dim main = Forms.MainForm
                   Assert.Equal("CL-000", main.CurrentUserId)
                   Assert.Equal({main.MenuInputSpk, main.MenuGantiPassword}, main.MenuMain.Items.Cast(Of ToolStripItem)().Where(Function(m) m.Available))
                   main.MenuInputSpk.PerformClick()
                   Child(Of SpkForm)()
               End Sub)
    End Sub

    <Fact>
    Public Sub PasswordChangeNeedsTheOldPasswordAndAMatchingConfirmation()
        Ui.Run(Sub()
                   StartAs("admin", AdminPassword)
                   ChangePassword("wrong", "secret", "secret")
                   ChangePassword(AdminPassword, "secret", "other")
                   ChangePassword(AdminPassword, "secret", "secret")
                   Assert.Equal({"Old password incorrect !", "New password mismach !", "Password Changed !"}, Ui.Messages)

                   Ui.Messages.Clear()
                   Start(Sub(f)
                             Login(f, "admin", AdminPassword)
                             Login(f, "admin", "secret")
                         End Sub, resetData:=False)
                   Assert.Equal({"Username or password incorrect !"}, Ui.Messages)
                   Assert.Equal("ADM-001", Forms.MainForm.CurrentUserId)
               End Sub)
    End Sub

    Private Shared Sub ChangePassword(oldPassword As String, newPassword As String, confirmation As String)
        Ui.OnDialog(Of ChangePasswordForm)(Sub(f)
                                               f.TxtOldPass.Text = oldPassword
                                               f.TxtNewPass.Text = newPassword
                                               f.TxtConfirmPass.Text = confirmation
                                               f.CmdSave.PerformClick()
                                               If f.Visible Then f.CmdCancel.PerformClick()
                                           End Sub)
        Forms.MainForm.MenuGantiPassword.PerformClick()
    End Sub
End Class
