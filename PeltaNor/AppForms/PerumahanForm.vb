' Maintains records of the perumahan table together with each record's photo gallery in
' foto_rumah. On load the form generates the next id and fills ListView1. Selecting a row clears
' the inputs, copies the row into the text and combo boxes, and then rebuilds the gallery from the
' database using that id. Saving writes the row and then asks every gallery thumbnail to save its
' image under the same id. TempImageCount and the FotoGalery controls are shared state that
' ResetCtrl clears between records.
Imports System.Drawing.Imaging
Imports MySql
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.IO

Namespace AppForms
Public Class PerumahanForm

    ''' <summary>
    ''' Incremented after each added thumbnail and passed to GetTempCode, so consecutive thumbnails
    ''' receive counts 0, 1, 2 until ResetCtrl sets it back to 0.
    ''' </summary>
    Public TempImageCount As Integer = 0

    Private Sub FillPerumahan(Optional ByVal isSearch As Boolean = False)
        ' sListField gives the columns shown in ListView1, and sSearchKey gives the columns
        ' offered for searching, used with ComboBox1 and txtkunci when isSearch is True.
        Dim sListField As New List(Of String)
        Dim sSearchKey As New List(Of String)
        sListField.Add("idperum")
        sListField.Add("namaperum")
        sListField.Add("lokasi")
        sListField.Add("jenis_perum")
        sListField.Add("tipe_rumah")

        sSearchKey.Add("idperum")
        sSearchKey.Add("namaperum")

        AppModule.MySqlHelper.FillListView(ListView1, "SELECT * FROM perumahan", sListField, isSearch, sSearchKey, ComboBox1, txtkunci.Text)

    End Sub

    Private Sub AutoCodePerumahan()
        ' The "D3" format pads the number to three digits, so 7 gives "PR-007".
        AppModule.AppHelper.AutoCode(txtidperumahan, "perumahan", "idperum", "PR-", "D3")
    End Sub

    Private Sub SavePerumahan()
        ' Nothing is written unless the GroupBox1 inputs pass CheckTextInput. Otherwise only the
        ' warning is shown.
        If AppModule.AppHelper.CheckTextInput(GroupBox1) = True Then
            Dim sField As New List(Of String)
            Dim sValue As New List(Of String)

            sField.Add("idperum")
            sField.Add("namaperum")
            sField.Add("lokasi")
            sField.Add("jenis_perum")
            sField.Add("tipe_rumah")

            ' Values pair with sField by position, so both lists must keep the same order.
            sValue.Add(txtidperumahan.Text)
            sValue.Add(txtperumahan.Text)
            sValue.Add(txtlokasi.Text)
            sValue.Add(cbojenis.Text)
            sValue.Add(cbotipe.Text)

            AppModule.MySqlHelper.SaveToDatabase("perumahan", "idperum", txtidperumahan.Text, sField, sValue, True)

            ' Photos are saved only after the row exists, and the list is refilled last so it
            ' shows the saved row.
            SaveImageGalery()
            FillPerumahan()
        Else
            AppModule.AppHelper.InCompleteWarning()
        End If
    End Sub

    Private Sub ResetCtrl()
        AppModule.MySqlHelper.ErrProvider.Clear()
        ' SaveImageGalery saves every control in FotoGalery, so clearing the counter and the
        ' gallery keeps old thumbnails from being saved under a new id.
        TempImageCount = 0
        PicPreview.Image = Nothing
        AppModule.AppHelper.ResetControl(GroupBox1)
        AppModule.AppHelper.ResetControl(GroupBox3)
        FotoGalery.Controls.Clear()
    End Sub
    Private Sub txtkunci_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtkunci.TextChanged
        ' Each keystroke refills the list in search mode.
        FillPerumahan(True)
    End Sub

    Private Sub PerumahanForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AutoCodePerumahan()
        FillPerumahan()
    End Sub

    Private Sub cmdsimpan_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles cmdsimpan.Click
        SavePerumahan()
    End Sub

    Private Sub cmdtambah_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles cmdtambah.Click
        ResetCtrl()
        AutoCodePerumahan()
    End Sub

    Private Sub cmdhapus_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles cmdhapus.Click
        AppModule.MySqlHelper.DeleteFromDatabase("perumahan", "idperum", txtidperumahan.Text, True, True)
        FillPerumahan()
        ResetCtrl()
    End Sub

    Private Sub AddImage_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles AddImage.Click

        ' Bisa add foto banyak
        Dim Tumbnail As New AppControls.RumahTumbnail
        ' A new thumbnail gets a temporary code built from the current counter before any image is
        ' chosen.
        Tumbnail.Label1.Text = AppModule.AppHelper.GetTempCode(TempImageCount, "foto_rumah", "idfoto", "IMG-", 3)
        TempImageCount = TempImageCount + 1
        AppModule.AppHelper.OpenImage(Tumbnail.PictureBox1)
        ' The thumbnail is added whether or not OpenImage placed a picture in it.
        FotoGalery.Controls.Add(Tumbnail)
    End Sub

    ' Autocode pada foto rumah
    Function AutoCodeImage() As String
        ' A throwaway TextBox is used only as the target for AutoCode, and its text is returned.
        Dim txt As New TextBox
        AppModule.AppHelper.AutoCode(txt, "foto_rumah", "idfoto", "IMG-", "D3")
        Return txt.Text
    End Function

    Sub SaveImageGalery()
        ' The typed loop casts each child, so FotoGalery must hold only RumahTumbnail controls.
        For Each ctrl As AppControls.RumahTumbnail In FotoGalery.Controls
            ctrl.SaveImage(txtidperumahan.Text)
        Next
    End Sub


    Sub FillGalery()
        PicPreview.Image = Nothing
        FotoGalery.Controls.Clear()

        AppModule.MySqlHelper.ComSql.CommandText = "SELECT * FROM foto_rumah WHERE idperum = @idperum"
        ' ComSql is shared, so earlier parameters are cleared before @idperum is added.
        AppModule.MySqlHelper.ComSql.Parameters.Clear()
        AppModule.MySqlHelper.ComSql.Parameters.AddWithValue("@idperum", txtidperumahan.Text)
        AppModule.MySqlHelper.MyReader = AppModule.MySqlHelper.ComSql.ExecuteReader

        While AppModule.MySqlHelper.MyReader.Read
            Dim Tumbnail As New AppControls.RumahTumbnail
            Tumbnail.Label1.Text = AppModule.MySqlHelper.MyReader.GetString("idfoto")

            ' A null foto_perum leaves the thumbnail without an image.
            If Not IsDBNull(AppModule.MySqlHelper.MyReader("foto_perum")) Then
                Dim arrFoto As Byte()
                arrFoto = AppModule.MySqlHelper.MyReader("foto_perum")
                Tumbnail.PictureBox1.Image = Image.FromStream(New System.IO.MemoryStream(arrFoto))
            End If

            FotoGalery.Controls.Add(Tumbnail)
        End While
        ' The reader is closed and the parameters are cleared so the shared command can run again.
        AppModule.MySqlHelper.MyReader.Close()
        AppModule.MySqlHelper.ComSql.Parameters.Clear()

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles ListView1.SelectedIndexChanged
        ' These controls are listed in the same order as the columns in FillPerumahan.
        Dim Ctrls As New List(Of Control)
        Ctrls.Add(txtidperumahan)
        Ctrls.Add(txtperumahan)
        Ctrls.Add(txtlokasi)
        Ctrls.Add(cbojenis)
        Ctrls.Add(cbotipe)

        ' Resetting first clears the previous gallery and counter. FillGalery then reads the id
        ' just copied into txtidperumahan.
        ResetCtrl()
        AppModule.AppHelper.FowardListViewValue(ListView1, Ctrls)

        FillGalery()

    End Sub

End Class
End Namespace
