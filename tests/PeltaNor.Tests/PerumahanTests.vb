Imports PeltaNor.AppControls

Public Class PerumahanTests
    ''' <summary>
    ''' Logs in as admin through StartAs, opens the estate screen from the main menu, and hands back
    ''' the PerumahanForm that Child finds, so each test drives that one instance.
    ''' </summary>
    Private Shared Function OpenPerumahan() As PerumahanForm
        StartAs("admin", AdminPassword)
        Forms.MainForm.MenuPerumahan.PerformClick()
        Return Child(Of PerumahanForm)()
    End Function

    ''' <summary>
    ''' Fills name, location, type and house size, which is enough for a save to pass the
    ''' completeness check that refuses a form with only the name set.
    ''' </summary>
    Private Shared Sub FillEstate(form As PerumahanForm, name As String)
        form.txtperumahan.Text = name
        form.txtlokasi.Text = "Medan"
        form.cbojenis.Text = "Siap Huni"
        form.cbotipe.Text = "36"
    End Sub

    ''' <summary>
    ''' Reads the gallery in control order; the tests compare image ids by position, so the order of
    ''' FotoGalery's controls matters.
    ''' </summary>
    Private Shared Function Thumbnails(form As PerumahanForm) As List(Of RumahTumbnail)
        Return form.FotoGalery.Controls.Cast(Of RumahTumbnail)().ToList()
    End Function

    <Fact>
    Public Sub SaveWithPhotosThenSelectShowsTheGalleryAndPreview()
        Ui.Run(Sub()
                   Dim form = OpenPerumahan()
                   ' A fresh screen proposes PR-000, and the same id is asserted in the database
                   ' after the save.
                   Assert.Equal("PR-000", form.txtidperumahan.Text)
                   FillEstate(form, "Griya Asri")
                   form.AddImage.PerformClick()
                   form.AddImage.PerformClick()
                   Assert.Equal({"IMG-001", "IMG-002"}, Thumbnails(form).Select(Function(t) t.Label1.Text))
                   ' Each thumbnail is given an 8 by 8 bitmap so that the save has image data; the
                   ' foto_rumah count below expects both rows with a non-null photo.
                   For Each thumbnail In Thumbnails(form)
                       thumbnail.PictureBox1.Image = New Bitmap(8, 8)
                   Next
                   ' Clears earlier boxes so that Messages holds only the save's reply.
                   Ui.Messages.Clear()
                   form.cmdsimpan.PerformClick()
                   Assert.Equal({"Data berhasil disimpan !"}, Ui.Messages)
                   Assert.Equal(1, Count("perumahan WHERE idperum = 'PR-000' AND namaperum = 'Griya Asri' AND tipe_rumah = '36'"))
                   Assert.Equal(2, Count("foto_rumah WHERE idperum = 'PR-000' AND foto_perum IS NOT NULL"))

                   ' With one estate stored, cmdtambah proposes PR-001 and empties the gallery.
                   form.cmdtambah.PerformClick()
                   Assert.Equal("PR-001", form.txtidperumahan.Text)
                   Assert.Empty(Thumbnails(form))
                   ' Selecting the row reloads the saved estate with both photos, while the
                   ' preview stays empty until a thumbnail is clicked.
                   form.ListView1.Items(0).Selected = True
                   Assert.Equal("Griya Asri", form.txtperumahan.Text)
                   Assert.Equal("Siap Huni", form.cbojenis.Text)
                   Assert.Equal({"IMG-001", "IMG-002"}, Thumbnails(form).Select(Function(t) t.Label1.Text))
                   Assert.Null(form.PicPreview.Image)
                   ' PictureBox has no PerformClick, so Ui.Click raises OnClick; the preview then
                   ' holds the very same Image object as the second thumbnail.
                   Ui.Click(Thumbnails(form)(1).PictureBox1)
                   Assert.Same(Thumbnails(form)(1).PictureBox1.Image, form.PicPreview.Image)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyFieldIsRefusedSearchAndDelete()
        Ui.Run(Sub()
                   Dim form = OpenPerumahan()
                   form.txtperumahan.Text = "Griya Asri"
                   form.cmdsimpan.PerformClick()
                   Assert.Equal({"Data incomplete, Please check youre input field !"}, Ui.Messages)
                   Assert.Equal(0, Count("perumahan"))

                   FillEstate(form, "Griya Asri")
                   form.cmdsimpan.PerformClick()
                   form.cmdtambah.PerformClick()
                   FillEstate(form, "Taman Sari")
                   form.cmdsimpan.PerformClick()
                   ' Search index 1 with key "sari" matches Taman Sari (PR-001) but not Griya
                   ' Asri; setting the key alone refreshes the list.
                   form.ComboBox1.SelectedIndex = 1
                   form.txtkunci.Text = "sari"
                   Assert.Equal({"PR-001"}, form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))

                   form.ListView1.Items(0).Selected = True
                   Ui.Messages.Clear()
                   ' Ui answers the confirm box with its default Yes, so both the question and the
                   ' success reply are recorded.
                   form.cmdhapus.PerformClick()
                   Assert.Equal({"Delete selected data ?", "Proses Succesfull !"}, Ui.Messages)
                   Assert.Equal(0, Count("perumahan WHERE idperum = 'PR-001'"))
                   Assert.Equal(1, Count("perumahan"))
               End Sub)
    End Sub
End Class
