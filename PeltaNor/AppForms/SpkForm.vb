' Builds a house-selection screen. On load it reads criteria with their sub-criteria, and housing
' records with their photos, from MySQL. It then adds one criterion control and one house control
' per record to two flow panels. Every query goes through the shared MySqlHelper.ComSql command
' and MyReader, so each reader is closed before the next command runs. A preview area cycles
' through one house's photos, and a three-star rating records the buyer's score. Saving first
' checks that every criterion combo holds a listed sub-criterion, then has each criterion control
' store its choice and inserts or updates the rating for the current user and the previewed house.
Imports System.IO
Imports PeltaNor.AppClass
Imports PeltaNor.AppControls
Imports PeltaNor.AppModule
Namespace AppForms
Public Class SpkForm

    Private ReadOnly _listKriteria As New List(Of Kriteria)
    Private ReadOnly _listRumah As New List(Of Rumah)

    ''' <summary>
    ''' Holds the photos of the house currently previewed; ShowPreview refills it, and MoveImage
    ''' indexes into it through _currentImageIndex.
    ''' </summary>
    Private ReadOnly _galeryFoto As New List(Of Image)
    Private _currentImageIndex As Integer = 0
    ''' <summary>
    ''' Number of stars chosen, 0 to 3; SetRating keeps it in step with the star images, and
    ''' SaveRating writes it.
    ''' </summary>
    Private _currentRating As Integer = 0

    Private Sub SpkForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetLayout()
    End Sub

    ''' <summary>
    ''' The lists must be filled before the controls built from them; neither list is cleared, so a
    ''' second call appends duplicate records and controls.
    ''' </summary>
    Public Sub SetLayout()
        FillListKriteria()
        FillCtrlKriteria()

        FillListRumah()
        FillCtrlRumah()
    End Sub

    Public Sub FillCtrlRumah()
        For Each rumah As Rumah In _listRumah
            Dim ctrlrumah As New CtrlRumah
            ctrlrumah.IdPerumahan.Text = rumah.IdPerum
            ctrlrumah.TxtNama.Text = rumah.NamaPerum
            ctrlrumah.TxtJenis.Text = rumah.JenisPerum
            ctrlrumah.TxtType.Text = rumah.TipeRumah
            ctrlrumah.TxtLokasi.Text = rumah.Lokasi
            ' A house with no photo rows leaves the picture box empty, and only the first photo is
            ' shown in the card.
            If rumah.FotoRumah.Any Then
                ctrlrumah.PicRumah.Image = rumah.FotoRumah(0).FotoPerum
            End If
            FlowRumah.Controls.Add(ctrlrumah)
        Next
    End Sub

    Private Sub FillListRumah()

        MySqlHelper.ComSql.CommandText = "SELECT * FROM perumahan"
        MySqlHelper.MyReader = MySqlHelper.ComSql.ExecuteReader(CommandBehavior.SingleResult)
        While MySqlHelper.MyReader.Read
            Dim rumah As New Rumah
            rumah.IdPerum = MySqlHelper.MyReader("idperum").ToString()
            rumah.NamaPerum = MySqlHelper.MyReader("namaperum").ToString()
            rumah.JenisPerum = MySqlHelper.MyReader("jenis_perum").ToString()
            rumah.TipeRumah = MySqlHelper.MyReader("tipe_rumah").ToString()
            rumah.Lokasi = MySqlHelper.MyReader("lokasi").ToString()

            _listRumah.Add(rumah)
        End While
        ' All house rows are read and the reader closed before the photo queries, because a MySQL
        ' connection cannot run another command while a reader is open on it.
        MySqlHelper.MyReader.Close()

        For Each rumah As Rumah In _listRumah
            MySqlHelper.ComSql.CommandText = "SELECT * FROM foto_rumah WHERE idperum = @idperum"
            ' Parameters are cleared on each pass so the command carries only the current house
            ' id.
            MySqlHelper.ComSql.Parameters.Clear()
            MySqlHelper.ComSql.Parameters.AddWithValue("@idperum", rumah.IdPerum)

            MySqlHelper.MyReader = MySqlHelper.ComSql.ExecuteReader(CommandBehavior.SingleResult)
            While MySqlHelper.MyReader.Read
                Dim foto As New FotoRumah()
                Dim data As Byte() = CType(MySqlHelper.MyReader("foto_perum"), Byte())
                foto.IdFoto = MySqlHelper.MyReader("idfoto").ToString()
                foto.IdPerum = MySqlHelper.MyReader("idperum").ToString()
                ' The MemoryStream is left undisposed, which Image.FromStream needs for as long as
                ' the image is in use.
                foto.FotoPerum = Image.FromStream(New MemoryStream(data))
                rumah.FotoRumah.Add(foto)
            End While

            MySqlHelper.MyReader.Close()
        Next
    End Sub

    Public Sub FillCtrlKriteria()
        For Each kriteria As Kriteria In _listKriteria
            Dim ctrlkrit As New CtrlKriteria
            ctrlkrit.NamaKriteria.Text = kriteria.NamaKriteria
            For Each subKriteria As SubKriteria In kriteria.SubKriteria
                ctrlkrit.CmbSub.Items.Add(subKriteria.NamaSubKriteria)
            Next
            FlowKriteria.Controls.Add(ctrlkrit)
        Next
    End Sub

    Private Sub FillListKriteria()
        MySqlHelper.ComSql.CommandText = "SELECT * FROM kriteria"
        MySqlHelper.MyReader = MySqlHelper.ComSql.ExecuteReader

        While MySqlHelper.MyReader.Read
            Dim kriteria As New Kriteria

            kriteria.IdKriteria = MySqlHelper.MyReader("idkriteria").ToString()
            kriteria.NamaKriteria = MySqlHelper.MyReader("namakriteria").ToString()
            ' Integer.Parse throws if the w column does not hold a whole number, which stops the
            ' load.
            kriteria.W = Integer.Parse(MySqlHelper.MyReader("w").ToString())

            _listKriteria.Add(kriteria)
        End While
        MySqlHelper.MyReader.Close()

        For Each kriteria As Kriteria In _listKriteria
            MySqlHelper.ComSql.CommandText = "SELECT * FROM sub_kriteria WHERE idkriteria = @idkriteria"
            MySqlHelper.ComSql.Parameters.Clear()
            MySqlHelper.ComSql.Parameters.AddWithValue("@idkriteria", kriteria.IdKriteria)

            MySqlHelper.MyReader = MySqlHelper.ComSql.ExecuteReader(CommandBehavior.SingleResult)
            While MySqlHelper.MyReader.Read
                Dim subKriteria As New SubKriteria
                ' These typed getters throw on a NULL column, unlike the ToString reads used for
                ' the other tables.
                subKriteria.IdKriteria = MySqlHelper.MyReader.GetString("idkriteria")
                subKriteria.IdSubkriteria = MySqlHelper.MyReader.GetString("idsubkriteria")
                subKriteria.NamaSubKriteria = MySqlHelper.MyReader.GetString("subkriteria")
                subKriteria.Bobot = MySqlHelper.MyReader.GetInt32("bobot")

                kriteria.SubKriteria.Add(subKriteria)
            End While

            MySqlHelper.MyReader.Close()
        Next
    End Sub


    Public Sub ShowPreview(idPerum As String)
        _galeryFoto.Clear()

        MySqlHelper.ComSql.CommandText = "SELECT * FROM foto_rumah WHERE idperum = @idperum"
        MySqlHelper.ComSql.Parameters.Clear()
        MySqlHelper.ComSql.Parameters.AddWithValue("@idperum", idPerum)

        MySqlHelper.MyReader = MySqlHelper.ComSql.ExecuteReader(CommandBehavior.SingleResult)
        While MySqlHelper.MyReader.Read
            Dim data As Byte() = CType(MySqlHelper.MyReader("foto_perum"), Byte())
            _galeryFoto.Add(Image.FromStream(New MemoryStream(data)))
        End While
        MySqlHelper.MyReader.Close()

        ' When the house has no photos, the preview keeps whatever image it showed before while
        ' the gallery stays empty.
        If _galeryFoto.Any Then
            PicPreview.Image = _galeryFoto(0)
            _currentImageIndex = 0
        End If
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        MoveImage(False)
    End Sub

    ''' <summary>
    ''' Passing True steps forward; passing False steps back but stops at 0; from the last index,
    ''' either direction wraps to 0. With three photos: True from 0 gives 1, then 2, then any click
    ''' gives 0; False from 1 gives 0, and from 0 stays 0. PictureBox6 passes True and PictureBox5
    ''' passes False.
    ''' </summary>
    Public Sub MoveImage(isLeft As Boolean)
        If Not _galeryFoto.Any Then
            Exit Sub
        End If
        If _currentImageIndex < _galeryFoto.Count - 1 Then
            If isLeft Then
                _currentImageIndex += 1
            Else
                If _currentImageIndex > 0 Then
                    _currentImageIndex -= 1
                End If
            End If
        Else
            _currentImageIndex = 0
        End If
        PicPreview.Image = _galeryFoto(_currentImageIndex)
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        MoveImage(True)
    End Sub

    Private Sub Rating3_Click(sender As Object, e As EventArgs) Handles Rating3.Click
        SetRating(3)
    End Sub

    ''' <summary>
    ''' Values 1 to 3 give that many leading Star_ images and set the rest to Star. Any other value,
    ''' including 0 or 4, resets all three and stores 0. Example: 2 gives Rating1 and Rating2 Star_,
    ''' Rating3 Star, and _currentRating 2.
    ''' </summary>
    Public Sub SetRating(rating As Integer)
        If rating = 3 Then
            Rating1.Image = My.Resources.Star_
            Rating2.Image = My.Resources.Star_
            Rating3.Image = My.Resources.Star_

            _currentRating = 3
        ElseIf rating = 2 Then
            Rating1.Image = My.Resources.Star_
            Rating2.Image = My.Resources.Star_
            Rating3.Image = My.Resources.Star

            _currentRating = 2
        ElseIf rating = 1 Then
            Rating1.Image = My.Resources.Star_
            Rating2.Image = My.Resources.Star
            Rating3.Image = My.Resources.Star

            _currentRating = 1
        Else
            Rating1.Image = My.Resources.Star
            Rating2.Image = My.Resources.Star
            Rating3.Image = My.Resources.Star

            _currentRating = 0
        End If
    End Sub

    Private Sub Rating2_Click(sender As Object, e As EventArgs) Handles Rating2.Click
        SetRating(2)
    End Sub

    Private Sub Rating1_Click(sender As Object, e As EventArgs) Handles Rating1.Click
        SetRating(1)
    End Sub

    Private Function IsDataComplete() As Boolean
        MySqlHelper.ErrProvider.Clear()

        Dim countError As Integer = 0

        For Each item As CtrlKriteria In FlowKriteria.Controls.
                Cast(Of CtrlKriteria).
                Where(Function(ctrl) ctrl.CmbSub.FindStringExact(ctrl.CmbSub.Text) < 0)

            ' Every combo that is empty or holds no sub-criterion of its own list is flagged, not
            ' only the first; CtrlKriteria.GetCurrentSubId finds no id for such a text.
            MySqlHelper.ErrProvider.SetError(item.CmbSub, item.NamaKriteria.Text & " Required")
            countError += 1
        Next

        ' Returns True only when no combo was flagged.
        If countError > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' Nothing is saved unless every criterion combo passes the check.
        If IsDataComplete() Then
            SaveSpk()
        Else
            AppHelper.InCompleteWarning()
        End If
    End Sub

    Private Sub SaveRating()
        Dim query As String
        ' One rating row is kept per buyer and house. An existing pair is updated; otherwise a new
        ' row gets the next rating id and today's date as yyyy-MM-dd.
        If IsRatingExist() Then
            query = "UPDATE rating SET nilai_rating = @nilai_rating WHERE idPerum = @idPerum AND idcalonpembeli = @idcalonpembeli"
        Else
            query = "INSERT INTO rating VALUES (@idrating, @tanggal, @idcalonpembeli, @idperum, @nilai_rating)"
        End If

        ' A separate command on the shared connection leaves ComSql's text and parameters
        ' untouched.
        Using command As New MySql.Data.MySqlClient.MySqlCommand(query, MySqlHelper.Conn)
            With command.Parameters
                .AddWithValue("@idrating", NextRatingId())
                .AddWithValue("@tanggal", DateTime.Now.ToString("yyyy-MM-dd"))
                .AddWithValue("@idcalonpembeli", MainForm.CurrentUserId)
                ' The preview group box's caption supplies the house id, here, in IsRatingExist
                ' and in SaveSpk.
                .AddWithValue("@idperum", GroupBoxPreview.Text)
                .AddWithValue("@nilai_rating", _currentRating)
            End With

            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Function NextRatingId() As String
        Return AppHelper.GetAutoCode("rating", "idrating", "RT-", "D3")
    End Function

    Private Function IsRatingExist() As Boolean
        MySqlHelper.ComSql.CommandText = "SELECT COUNT(*) FROM rating WHERE idPerum = @idPerum AND idcalonpembeli = @idcalonpembeli"
        With MySqlHelper.ComSql.Parameters
            .Clear()
            .AddWithValue("@idPerum", GroupBoxPreview.Text)
            .AddWithValue("@idcalonpembeli", MainForm.CurrentUserId)
        End With

        ' COUNT(*) returns a number whose text is compared with "0", so any count of one or more
        ' means a rating exists.
        Dim result = MySqlHelper.ComSql.ExecuteScalar.ToString()

        If result = "0" Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function NextSpkCode() As String
        Return AppHelper.GetAutoCode("spk", "idspk", "SP-", "D3")
    End Function

    Private Sub SaveSpk()

        'SAVE KRITERIA YANG DI INPUT BUYER
        For Each ctrl As CtrlKriteria In FlowKriteria.Controls
            ' Each criterion control saves its own selection for the current user and the
            ' previewed house, before the rating is written and the confirmation shown.
            ctrl.SaveCurrentSpk(MainForm.CurrentUserId, GroupBoxPreview.Text)
        Next

        'SAVE RATING YANG DIINPUT BUYER
        SaveRating()

        'SHOW INFORMASI
        MessageBox.Show("Data berhasil di simpan !", "Infomasi", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
End Namespace
