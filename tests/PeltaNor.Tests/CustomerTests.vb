Imports PeltaNor.AppModule

Public Class CustomerTests
    Private Shared Function OpenCustomers() As CustomerForm
        StartAs("admin", AdminPassword)
        Forms.MainForm.MenuCustomer.PerformClick()
        Return Child(Of CustomerForm)()
    End Function

    <Fact>
    Public Sub SaveWithPhotoThenUpdateAndNextCode()
        Ui.Run(Sub()
                   Dim form = OpenCustomers()
                   Assert.Equal("CL-000", form.txtidcalpem.Text)
                   FillCustomer(form, "Budi", New Date(1990, 3, 5))
                   Assert.Equal(If(Now.Date < New Date(Now.Year, 3, 5), Now.Year - 1991, Now.Year - 1990), form.TxtUsia.Value)
                   form.PicCustomer.Image = New Bitmap(8, 8)
                   form.cmdsimpan.PerformClick()
                   Assert.Equal({"Data berhasil disimpan !"}, Ui.Messages)
                   Assert.Equal(1, Count("calon_pembeli WHERE idcalonpembeli = 'CL-000' AND namapembeli = 'Budi' AND tgllahir = '1990-03-05' AND foto IS NOT NULL"))

                   form.txtnama.Text = "Budi Santoso"
                   form.cmdsimpan.PerformClick()
                   Assert.Equal("Data berhasil di Update !", Ui.Messages.Last())
                   Assert.Equal(1, Count("calon_pembeli WHERE namapembeli = 'Budi Santoso'"))
                   Assert.Equal(1, form.ListViewCustomer.Items.Count)

                   form.cmdtambah.PerformClick()
                   Assert.Equal("CL-001", form.txtidcalpem.Text)
                   Assert.Equal("", form.txtnama.Text)
                   FillCustomer(form, "Sari", New Date(1985, 7, 20))
                   form.cmdsimpan.PerformClick()
                   Assert.Equal(1, Count("calon_pembeli WHERE idcalonpembeli = 'CL-001' AND jekel = 'Pria'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AgeOfSixteenIsRefusedAndSeventeenSaved()
        Ui.Run(Sub()
                   Dim form = OpenCustomers()
                   form.tanggal.Value = Now.AddYears(1)
                   Assert.Equal(0, form.TxtUsia.Value)
                   FillCustomer(form, "Muda", Now.Date.AddYears(-17).AddDays(1))
                   Assert.Equal(16, form.TxtUsia.Value)
                   form.cmdsimpan.PerformClick()
                   Assert.Equal({"Usia belum mecukupi silahkan periksa kembali !"}, Ui.Messages)
                   Assert.Equal(0, Count("calon_pembeli"))

                   form.tanggal.Value = New Date(Now.Year - 17, 1, 1)
                   form.cmdsimpan.PerformClick()
                   Assert.Equal(1, Count("calon_pembeli WHERE usia = 17"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchByIdOrNameAndSelectionFillsTheFields()
        Ui.Run(Sub()
                   Dim form = OpenCustomers()
                   FillCustomer(form, "Budi", New Date(1990, 3, 5))
                   form.PicCustomer.Image = New Bitmap(8, 8)
                   form.ChkRegister.Checked = True
                   form.cmdsimpan.PerformClick()
                   form.cmdtambah.PerformClick()
                   FillCustomer(form, "Sari", New Date(1985, 7, 20))
                   form.ChkRegister.Checked = False
                   form.cmdsimpan.PerformClick()
                   Assert.Equal(2, form.ListViewCustomer.Items.Count)

                   form.ComboBox1.SelectedIndex = 1
                   form.txtkunci.Text = "bud"
                   Assert.Equal({"CL-000"}, form.ListViewCustomer.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                   form.ComboBox1.SelectedIndex = 0
                   form.txtkunci.Text = "CL-001"
                   Assert.Equal({"CL-001"}, form.ListViewCustomer.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                   form.txtkunci.Text = ""

                   form.cmdtambah.PerformClick()
                   form.ListViewCustomer.Items(0).Selected = True
                   Assert.Equal("CL-000", form.txtidcalpem.Text)
                   Assert.Equal("Budi", form.txtnama.Text)
                   Assert.Equal(New Date(1990, 3, 5), form.tanggal.Value.Date)
                   Assert.NotNull(form.PicCustomer.Image)
                   Assert.True(form.ChkRegister.Checked)
                   form.ListViewCustomer.Items(1).Selected = True
                   Assert.Equal("Sari", form.txtnama.Text)
                   Assert.False(form.ChkRegister.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub RegisterUnregisterAndDeleteTheBuyerWithItsUser()
        Ui.Run(Sub()
                   Dim form = OpenCustomers()
                   FillCustomer(form, "Budi", New Date(1990, 3, 5))
                   form.ChkRegister.Checked = True
                   form.cmdsimpan.PerformClick()
                   Assert.Equal(1, Count("user WHERE iduser = 'CL-000' AND username = 'CL-000' AND password = @p0 AND hak_akses = 'User Only'", AES_Encrypt("050390")))

                   form.ChkRegister.Checked = False
                   form.cmdsimpan.PerformClick()
                   Assert.Equal(0, Count("user WHERE iduser = 'CL-000'"))

                   form.ChkRegister.Checked = True
                   form.cmdsimpan.PerformClick()
                   form.ListViewCustomer.Items(0).Selected = True
                   Ui.Messages.Clear()
                   form.cmdhapus.PerformClick()
                   Assert.Equal({"Delete selected data ?", "Proses Succesfull !"}, Ui.Messages)
                   Assert.Equal(0, Count("calon_pembeli"))
                   Assert.Equal(0, Count("user WHERE iduser = 'CL-000'"))
                   Assert.Equal(0, form.ListViewCustomer.Items.Count)
               End Sub)
    End Sub
End Class
