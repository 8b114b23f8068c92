' User control that binds one criterion, named by the NamaKriteria label, and the sub-criterion
' chosen in CmbSub to rows of the spk table for a buyer and a house. SetCurretSpk reads the stored
' choice back into the combo box, and SaveCurrentSpk writes it with an INSERT or UPDATE. Every
' helper here reuses the single MySqlHelper.ComSql command, clearing its parameters and replacing
' its text, so the lookups must finish before a caller sets up its own statement. Ids are found by
' matching display text, so labels and combo entries must equal the stored names.
Imports PeltaNor.AppModule

Namespace AppControls
Public Class CtrlKriteria

    Public KriteriaId As String
    Public SelectedSubId As String

    Public Sub SetCurretSpk(ByVal perumId As String)
        ' The criterion id is resolved before the query below is set up, because this lookup
        ' overwrites ComSql's text and parameters; the buyer comes from MainForm.CurrentUserId
        ' rather than from a parameter.
        Dim kriteriaid As String = GetCurrentKriteriaId()
        Dim query As XElement = <sql>
                                  SELECT sub_kriteria.subkriteria FROM spk 
                                  INNER JOIN sub_kriteria ON spk.idsubkriteria = sub_kriteria.idsubkriteria 
                                  WHERE spk.idperum = @idperum AND spk.idkriteria = @idkriteria 
                                  AND idcalonpembeli = @idcalonpembeli
                                 </sql>
        With MySqlHelper.ComSql
            .CommandText = query.Value
            MySqlHelper.ComSql.Parameters.Clear()
            MySqlHelper.ComSql.Parameters.AddWithValue("@idperum", perumId)
            MySqlHelper.ComSql.Parameters.AddWithValue("@idkriteria", kriteriaid)
            MySqlHelper.ComSql.Parameters.AddWithValue("@idcalonpembeli", MainForm.CurrentUserId)
            MySqlHelper.MyReader = MySqlHelper.ComSql.ExecuteReader(CommandBehavior.SingleRow)
            ' The reader is opened with SingleRow and read once; when nothing matches, the text
            ' and selection are cleared so the previous house's choice is not left on screen.
            MySqlHelper.MyReader.Read()
            If MySqlHelper.MyReader.HasRows Then
                Me.CmbSub.Text = MySqlHelper.MyReader.GetString("subkriteria")
            Else
                Me.CmbSub.Text = ""
                Me.CmbSub.SelectedIndex = -1
            End If
            MySqlHelper.MyReader.Close()
        End With
    End Sub

    Public Sub SaveCurrentSpk(ByVal idCalonPembeli As String, ByVal perumId As String)
        ' All three lookups run first, since each one rewrites ComSql. A new id is drawn even for
        ' an update; the UPDATE text just ignores @idspk.
        Dim nextId As String = GetNextSpkCode()
        Dim subId As String = GetCurrentSubId()
        Dim kriteriaId As String = GetCurrentKriteriaId()
        Dim commandSql As String
        If IsUpdate(idCalonPembeli, perumId, kriteriaId) Then
            commandSql = "UPDATE spk SET idsubkriteria = @idsubkriteria WHERE idcalonpembeli = @idcalonpembeli AND idperum = @idperum AND idkriteria = @idkriteria"
        Else
            ' The values are positional, so their order must match the column order of the spk
            ' table.
            commandSql = "INSERT INTO spk VALUES (@idspk, @idperum, @idkriteria, @idsubkriteria, @idcalonpembeli)"
        End If
        With MySqlHelper.ComSql
            .CommandText = commandSql
            .Parameters.Clear()
            .Parameters.AddWithValue("@idspk", nextId)
            .Parameters.AddWithValue("@idperum", perumId)
            .Parameters.AddWithValue("@idkriteria", kriteriaId)
            .Parameters.AddWithValue("@idcalonpembeli", idCalonPembeli)
            .Parameters.AddWithValue("@idsubkriteria", subId)
            .ExecuteNonQuery()

        End With

    End Sub

    Public Function IsUpdate(ByVal idCalonPembeli As String, ByVal perumId As String, ByVal idKriteria As String) As Boolean
        MySqlHelper.ComSql.CommandText = "SELECT COUNT(*) AS Jml FROM spk WHERE idcalonpembeli = @idcalonpembeli AND idperum = @idperum AND idKriteria = @idKriteria"
        MySqlHelper.ComSql.Parameters.Clear()
        MySqlHelper.ComSql.Parameters.AddWithValue("@idperum", perumId)
        MySqlHelper.ComSql.Parameters.AddWithValue("@idcalonpembeli", idCalonPembeli)
        MySqlHelper.ComSql.Parameters.AddWithValue("@idKriteria", idKriteria)
        ' Any nonzero count, including one from duplicate rows, yields True.
        Dim sCount As String = MySqlHelper.ComSql.ExecuteScalar().ToString()
        If sCount = "0" Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function GetCurrentSubId() As String
        MySqlHelper.ComSql.CommandText = "SELECT idsubkriteria FROM sub_kriteria WHERE subkriteria = @subkriteria"
        MySqlHelper.ComSql.Parameters.Clear()
        MySqlHelper.ComSql.Parameters.AddWithValue("@subkriteria", Me.CmbSub.Text)
        ' ExecuteScalar returns the first column of the first row, so CmbSub.Text must match a
        ' stored subkriteria exactly; when two rows share a name, the first id returned wins.
        Return MySqlHelper.ComSql.ExecuteScalar().ToString()
    End Function

    Public Function GetCurrentKriteriaId() As String
        MySqlHelper.ComSql.CommandText = "SELECT idkriteria FROM kriteria WHERE namakriteria = @namakriteria"
        MySqlHelper.ComSql.Parameters.Clear()
        MySqlHelper.ComSql.Parameters.AddWithValue("@namakriteria", Me.NamaKriteria.Text)
        Return MySqlHelper.ComSql.ExecuteScalar().ToString()
    End Function

    Public Function GetNextSpkCode() As String
        Return AppHelper.GetAutoCode("spk", "idspk", "SP-", "D3")
    End Function

End Class
End Namespace
