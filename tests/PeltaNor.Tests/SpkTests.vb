Imports PeltaNor.AppControls
Imports PeltaNor.AppModule

Public Class SpkTests
    ''' <summary>
    ''' Finds the card for one estate id; Single fails the test if that id is missing or shown
    ''' twice.
    ''' </summary>
    Private Shared Function Card(form As SpkForm, idPerum As String) As CtrlRumah
        Return form.FlowRumah.Controls.Cast(Of CtrlRumah)().Single(Function(c) c.IdPerumahan.Text = idPerum)
    End Function

    ''' <summary>
    ''' Criteria boxes in display order, Harga then Luas as seeded.
    ''' </summary>
    Private Shared Function Boxes(form As SpkForm) As List(Of CtrlKriteria)
        Return form.FlowKriteria.Controls.Cast(Of CtrlKriteria)().ToList()
    End Function

    <Fact>
    Public Sub BuyerPreviewsChoosesRatesAndSaves()
        Ui.Run(Sub()
                   Seed(withChoices:=False)
                   ' Logs in as buyer CL-000 with the password stored for that user; no choices
                   ' are seeded, so spk starts empty.
                   StartAs("CL-000", "050390", resetData:=False)
                   Forms.MainForm.MenuInputSpk.PerformClick()
                   Dim form = Child(Of SpkForm)()
                   Assert.Equal(3, form.FlowRumah.Controls.Count)
                   Assert.All(form.FlowRumah.Controls.Cast(Of CtrlRumah)(), Sub(c) Assert.NotNull(c.PicRumah.Image))
                   Assert.Equal({"Harga", "Luas"}, Boxes(form).Select(Function(b) b.NamaKriteria.Text))
                   Assert.Equal({"Murah", "Sedang", "Mahal"}, Boxes(form)(0).CmbSub.Items.Cast(Of String)())

                   ' Clicking a card's picture previews that estate, with its id as the group
                   ' title.
                   Ui.Click(Card(form, "PR-001").PicRumah)
                   Assert.Equal("PR-001", form.GroupBoxPreview.Text)
                   Dim first = form.PicPreview.Image
                   Assert.NotNull(first)
                   ' PR-001 has two photos: PictureBox6 steps to a different image and PictureBox5
                   ' returns to the very first Image object.
                   Ui.Click(form.PictureBox6)
                   Assert.NotSame(first, form.PicPreview.Image)
                   Ui.Click(form.PictureBox5)
                   Assert.Same(first, form.PicPreview.Image)

                   ' PictureBox1 saves; with no sub-criterion chosen, every box is flagged through
                   ' the shared ErrProvider and nothing is stored.
                   Ui.Click(form.PictureBox1)
                   Assert.Equal({"Data incomplete, Please check youre input field !"}, Ui.Messages)
                   Assert.All(Boxes(form), Sub(b) Assert.NotEmpty(MySqlHelper.ErrProvider.GetError(b.CmbSub)))
                   Assert.Equal(0, Count("spk"))
                   Boxes(form)(0).CmbSub.Text = "Sedang"
                   ' "Luas sekali" is not one of the Luas items, so typed text that matches no
                   ' item is refused as well.
                   Boxes(form)(1).CmbSub.Text = "Luas sekali"
                   Ui.Click(form.PictureBox1)
                   Assert.Equal("Data incomplete, Please check youre input field !", Ui.Messages.Last())
                   Assert.Equal(0, Count("spk"))

                   Boxes(form)(0).CmbSub.Text = "Sedang"
                   Boxes(form)(1).CmbSub.Text = "Besar"
                   ' After choosing rating 2, the save writes one spk row per criterion and one
                   ' rating row for this buyer and estate.
                   Ui.Click(form.Rating2)
                   Ui.Click(form.PictureBox1)
                   Assert.Equal("Data berhasil di simpan !", Ui.Messages.Last())
                   Assert.Equal(2, Count("spk WHERE idcalonpembeli = 'CL-000' AND idperum = 'PR-001'"))
                   Assert.Equal(1, Count("rating WHERE idcalonpembeli = 'CL-000' AND idperum = 'PR-001' AND nilai_rating = 2"))

                   ' Saving the same estate again updates in place: the Harga row now points at
                   ' SK-003 (Mahal), spk still holds 2 rows and the single rating row becomes 3.
                   Boxes(form)(0).CmbSub.Text = "Mahal"
                   Ui.Click(form.Rating3)
                   Ui.Click(form.PictureBox1)
                   Assert.Equal(1, Count("spk WHERE idperum = 'PR-001' AND idkriteria = 'K-000' AND idsubkriteria = 'SK-003'"))
                   Assert.Equal(2, Count("spk"))
                   Assert.Equal(1, Count("rating WHERE nilai_rating = 3"))
                   Assert.Equal(1, Count("rating"))

                   ' An estate with no stored choices clears the boxes; going back, here by
                   ' clicking the id label, reloads Mahal and Besar.
                   Ui.Click(Card(form, "PR-000").PicRumah)
                   Assert.All(Boxes(form), Sub(b) Assert.Equal("", b.CmbSub.Text))
                   Ui.Click(Card(form, "PR-001").IdPerumahan)
                   Assert.Equal({"Mahal", "Besar"}, Boxes(form).Select(Function(b) b.CmbSub.Text))
                   ' Saving the reloaded values keeps the rating at 3.
                   Ui.Click(form.PictureBox1)
                   Assert.Equal(1, Count("rating WHERE nilai_rating = 3"))

                   Ui.Click(Card(form, "PR-000").PicRumah)
                   ' Index 2 of Harga is Mahal (SK-003) and index 1 of Luas is Besar, so choosing
                   ' by index stores the same ids as typed text.
                   Boxes(form)(0).CmbSub.SelectedIndex = 2
                   Boxes(form)(1).CmbSub.SelectedIndex = 1
                   Ui.Click(form.PictureBox1)
                   Assert.Equal(1, Count("spk WHERE idperum = 'PR-000' AND idsubkriteria = 'SK-003'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DataSpkListsSearchesShowsPhotosDeletesAndOpensTheDetail()
        Ui.Run(Sub()
                   ' With choices seeded there are eight spk rows, and the list shows 4 items, one
                   ' per buyer and estate pair.
                   Seed(withChoices:=True)
                   StartAs("admin", AdminPassword, resetData:=False)
                   Forms.MainForm.MenuDataSpk.PerformClick()
                   Dim list = Child(Of SpkListForm)()
                   Assert.Equal(4, list.ListViewSPK.Items.Count)
                   ' Index 1 with "sari" matches the buyer Sari but not the estate Taman Sari;
                   ' item text is the estate id and sub-item 2 the buyer id.
                   list.CmbCari.SelectedIndex = 1
                   list.TxtKunci.Text = "sari"
                   Assert.Equal({"PR-000 CL-001"}, list.ListViewSPK.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(2).Text))

                   list.ListViewSPK.Items(0).Selected = True
                   Assert.NotNull(list.PicCustomer.Image)
                   Assert.NotNull(list.PicHause.Image)
                   ' The delete removes both of CL-001's rows for PR-000, leaving 6, and clears
                   ' the customer photo.
                   list.cmdhapus.PerformClick()
                   Assert.Equal({"Hapus data SPK Perumahan Griya Asri oleh Sari ?"}, Ui.Messages)
                   Assert.Equal(0, Count("spk WHERE idcalonpembeli = 'CL-001'"))
                   Assert.Equal(6, Count("spk"))
                   Assert.Null(list.PicCustomer.Image)

                   list.TxtKunci.Text = "budi"
                   list.ListViewSPK.Items(0).Selected = True
                   ' Ui.Click passes EventArgs.Empty for OnDoubleClick; the double click opens the
                   ' SPK input screen acting as the listed buyer.
                   Ui.Click(list.ListViewSPK, "OnDoubleClick")
                   Assert.Equal("CL-000", Forms.MainForm.CurrentUserId)
                   Assert.Equal(3, Child(Of SpkForm)().FlowRumah.Controls.Count)

                   ' The calculation menu reopens the list form; Button1 opens the calculation for
                   ' the selected row.
                   Forms.MainForm.MenuPerhitungan.PerformClick()
                   list = Child(Of SpkListForm)()
                   list.ListViewSPK.Items(0).Selected = True
                   list.Button1.PerformClick()
                   Assert.Equal(3, Child(Of CalculationForm)().ListViewBobot.Items.Count)
               End Sub)
    End Sub
End Class
