' User control for one house in the list: clicking its picture or id label makes it the house
' shown in SpkForm and reloads the buyer's saved sub-criteria and rating for it. SetSpkSub and
' SetRating read the house id back from GroupBoxPreview.Text, so SetCode must set that caption
' first.
Imports PeltaNor.AppModule

Namespace AppControls
Public Class CtrlRumah

    Private Sub PicRumah_Click(sender As System.Object, e As System.EventArgs) Handles PicRumah.Click
        Call SetCode()
    End Sub

    Private Sub IdPerumahan_Click(sender As System.Object, e As System.EventArgs) _
        Handles IdPerumahan.Click
        Call SetCode()
    End Sub

    Private Sub SetCode()
        SpkForm.GroupBoxPreview.Text = Me.IdPerumahan.Text
        SpkForm.ShowPreview(Me.IdPerumahan.Text)
        Call SetSpkSub()
        Call SetRating()
    End Sub

    Private Sub SetRating()
        MySqlHelper.ComSql.CommandText = "SELECT nilai_rating FROM rating WHERE idperum = @idperum AND idcalonpembeli = @idcalonpembeli"
        MySqlHelper.ComSql.Parameters.Clear()
        MySqlHelper.ComSql.Parameters.AddWithValue("@idperum", SpkForm.GroupBoxPreview.Text)
        MySqlHelper.ComSql.Parameters.AddWithValue("@idcalonpembeli", MainForm.CurrentUserId)

        MySqlHelper.MyReader = MySqlHelper.ComSql.ExecuteReader(CommandBehavior.SingleRow)
        MySqlHelper.MyReader.Read()
        ' When no rating is stored for this house and user, 0 is shown; a stored value must parse
        ' as an integer.
        If MySqlHelper.MyReader.HasRows Then
            Dim rating As Integer = Integer.Parse(MySqlHelper.MyReader("nilai_rating").ToString())
            SpkForm.SetRating(rating)
            MySqlHelper.MyReader.Close()
        Else
            SpkForm.SetRating(0)
            MySqlHelper.MyReader.Close()
        End If
    End Sub

    Public Sub SetSpkSub()
        ' The typed loop variable casts every child, so FlowKriteria must hold only CtrlKriteria
        ' controls.
        For Each ctrl As CtrlKriteria In SpkForm.FlowKriteria.Controls
            ctrl.SetCurretSpk(SpkForm.GroupBoxPreview.Text)
        Next
    End Sub
End Class
End Namespace
