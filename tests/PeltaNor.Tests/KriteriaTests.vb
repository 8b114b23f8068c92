Public Class KriteriaTests
    Private Shared Function OpenKriteria() As KriteriaForm
        StartAs("admin", AdminPassword)
        Forms.MainForm.MenuKriteria.PerformClick()
        Return Child(Of KriteriaForm)()
    End Function

    Private Shared Sub SaveCriterion(form As KriteriaForm, name As String, w As Integer, benefit As Boolean)
        form.Button1.PerformClick()
        form.TxtKriteria.Text = name
        form.TxtW.Text = CStr(w)
        If benefit Then form.OptBenefit.Checked = True Else form.OptCost.Checked = True
        form.Button2.PerformClick()
    End Sub

    ''' <summary>Presses "add sub" and answers SubKriteriaForm; returns the codes it opened with.</summary>
    Private Shared Function AddSub(form As KriteriaForm, name As String, bobot As Integer) As String
        Dim opened As String = Nothing
        Ui.OnDialog(Of SubKriteriaForm)(Sub(f)
                                            opened = f.txtidsubkriteria.Text & " " & f.txtidkriteria.Text & " " & f.txtkriteria.Text
                                            f.txtsubkriteria.Text = name
                                            f.TxtBobot.Value = bobot
                                            f.CmdAdd.PerformClick()
                                        End Sub)
        form.Button4.PerformClick()
        Return opened
    End Function

    Private Shared Function SubRows(form As KriteriaForm) As IEnumerable(Of String)
        Return form.ListSub.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(1).Text & " " & i.SubItems(2).Text).ToList()
    End Function

    <Fact>
    Public Sub SaveCriterionWithSubCriteriaAndSelectionFillsThem()
        Ui.Run(Sub()
                   Dim form = OpenKriteria()
                   Assert.Equal("K-000", form.TxtId.Text)
                   SaveCriterion(form, "Harga", 3, benefit:=False)
                   Assert.Equal({"Data berhasil disimpan !"}, Ui.Messages)
                   Assert.Equal(1, Count("kriteria WHERE idkriteria = 'K-000' AND namakriteria = 'Harga' AND w = 3 AND jenis = 'Cost'"))

                   form.ListKriteria.Items(0).Selected = True
                   Assert.Equal("SK-001 K-000 Harga", AddSub(form, "Murah", 1))
                   Assert.Equal("SK-002 K-000 Harga", AddSub(form, "Mahal", 3))
                   form.TxtKriteria.Text = ""
                   form.Button2.PerformClick()
                   Assert.Equal("Data incomplete, Please check youre input field !", Ui.Messages.Last())
                   Assert.Equal({"SK-001 Murah 1", "SK-002 Mahal 3"}, SubRows(form))
                   form.TxtKriteria.Text = "Harga"
                   form.Button2.PerformClick()
                   Assert.Equal(2, Count("sub_kriteria WHERE idkriteria = 'K-000'"))
                   Assert.Equal(1, Count("sub_kriteria WHERE idsubkriteria = 'SK-002' AND subkriteria = 'Mahal' AND bobot = 3"))

                   SaveCriterion(form, "Luas", 2, benefit:=True)
                   Assert.Equal(1, Count("kriteria WHERE idkriteria = 'K-001' AND jenis = 'Benefit'"))
                   form.ListKriteria.Items(0).Selected = True
                   Assert.Equal("Harga", form.TxtKriteria.Text)
                   Assert.Equal(3, form.TxtW.Value)
                   Assert.True(form.OptCost.Checked)
                   Assert.Equal({"SK-001 Murah 1", "SK-002 Mahal 3"}, SubRows(form))
                   form.ListKriteria.Items(1).Selected = True
                   Assert.True(form.OptBenefit.Checked)
                   Assert.Empty(SubRows(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditAndRemoveSubCriteriaSearchAndDelete()
        Ui.Run(Sub()
                   Dim form = OpenKriteria()
                   SaveCriterion(form, "Harga", 3, benefit:=False)
                   form.ListKriteria.Items(0).Selected = True
                   AddSub(form, "Murah", 1)
                   form.Button2.PerformClick()
                   form.ListKriteria.Items(0).Selected = True

                   form.ListSub.Items(0).Selected = True
                   Ui.OnDialog(Of SubKriteriaForm)(Sub(f)
                                                       f.txtsubkriteria.Text = "Sangat Murah"
                                                       f.CmdAdd.PerformClick()
                                                   End Sub)
                   Ui.Click(form.ListSub, "OnMouseDoubleClick")
                   Assert.Equal({"SK-001 Sangat Murah 1"}, SubRows(form))

                   Dim pending = form.TempSubCount
                   Assert.NotEqual("SK-001", AddSub(form, "Mahal", 3).Split(" "c)(0))
                   form.ListSub.Items(1).Selected = True
                   form.Button5.PerformClick()
                   Assert.Equal(pending, form.TempSubCount)
                   Assert.Equal({"SK-001 Sangat Murah 1"}, SubRows(form))

                   form.Button2.PerformClick()
                   Assert.Equal(1, Count("sub_kriteria WHERE subkriteria = 'Sangat Murah'"))
                   form.ListKriteria.Items(0).Selected = True
                   form.ListSub.Items(0).Selected = True
                   Ui.Messages.Clear()
                   form.Button5.PerformClick()
                   Assert.Equal({"Delete selected data ?"}, Ui.Messages)
                   Assert.Equal(0, Count("sub_kriteria"))
                   Assert.Empty(SubRows(form))

                   SaveCriterion(form, "Luas", 2, benefit:=True)
                   form.CmbSrcKriteria.SelectedIndex = 1
                   form.txtkunci.Text = "lua"
                   Assert.Equal({"K-001"}, form.ListKriteria.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                   form.ListKriteria.Items(0).Selected = True
                   form.Button3.PerformClick()
                   Assert.Equal(0, Count("kriteria WHERE idkriteria = 'K-001'"))
                   Assert.Equal(1, Count("kriteria"))
               End Sub)
    End Sub
End Class
