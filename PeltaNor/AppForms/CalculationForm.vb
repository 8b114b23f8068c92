' Ranks the current buyer's candidate housing estates by a weighted sum of normalized criterion
' scores, and stores that ranking. On load, the criteria are read into a list that fixes the
' column order of both list views. One row per estate is then added to each view in the same
' order, and each cell is filled with the estate's sub-criterion text or its integer weight. The
' calculate button normalizes each criterion column, builds a V for each row, stores it in the
' row's Tag and in a final Hasil column, and then sorts by that column. Saving and the chart both
' read the V from each row's Tag, so both need a calculation first.
Imports PeltaNor.AppModule
Imports PeltaNor.AppClass
Imports PeltaNor.AppModule.MySqlHelper
Imports MySql.Data.MySqlClient

Namespace AppForms
Public Class CalculationForm

  ''' <summary>
  ''' Filled by GetAllKriteria; its order sets the order of the criterion columns in both views.
  ''' </summary>
  Private ReadOnly _listKriteria As New List(Of Kriteria)
  ''' <summary>
  ''' Holds one V per row from the last calculation; ShowChart uses its count to tell whether a
  ''' calculation has run.
  ''' </summary>
  Private ReadOnly _listV As New List(Of V)

  ''' <summary>
  ''' Looks up the criterion's jenis by name and returns True only when it equals Benefit; any other
  ''' value is treated as a cost criterion. The name is expected to exist in kriteria.
  ''' </summary>
  Public Function IsBenefit(kriteriaName As String) As Boolean
    Using _
      ComIsBf =
        New MySqlCommand(
          "SELECT jenis FROM kriteria WHERE namakriteria = @namakriteria",
          Conn)
      ComIsBf.Parameters.AddWithValue("@namakriteria", kriteriaName)
      If ComIsBf.ExecuteScalar().ToString() = "Benefit" Then
        Return True
      End If
      Return False
    End Using
  End Function

  ''' <summary>
  ''' The order matters: the criterion columns must exist before the rows are filled, and
  ''' FillSubKriteria reads the column headers and the rows added by the two calls before it.
  ''' </summary>
  Private Sub CalculationForm_Load(sender As Object, e As EventArgs) Handles Me.Load
    SetColumnKriteria()
    FillUserHause()
    FillSubKriteria()
  End Sub

  ''' <summary>
  ''' Adds one column per criterion to both views after the id and name columns, so criterion k sits
  ''' at index k + 2. Hasil is added only to the weight view, which makes it that view's last
  ''' column.
  ''' </summary>
  Public Sub SetColumnKriteria()
    GetAllKriteria()
    For Each aKriteria In _listKriteria
      ListViewPerumahan.Columns.Add(aKriteria.NamaKriteria).Width = 120
      ListViewBobot.Columns.Add(aKriteria.NamaKriteria).Width = 120
    Next

    ListViewBobot.Columns.Add("Hasil").Width = 120
  End Sub

  Private Sub CalculateResult()
    ' Each run starts a new list, and each row keeps its own V in its Tag, because SortResult moves rows.
    _listV.Clear()
    Dim indexV = 0 'Loop melalui V di ListV (ada 4 V)
    For iteration As Integer = 0 To ListViewBobot.Items.Count - 1 'Loop melalui elemen2 pada listviewbobot (ada 6 Perumahan)
      Dim columnValues As List(Of Integer) = New List(Of Integer) 'Untuk menyimpan hasil pengurutan titem
      Dim createV As V = New V
      Dim indexRi = 0
      Dim rStr As String = String.Empty

      ' Columns 2 to Count - 2 are the criteria, because Hasil is the last column. Min and max are
      ' taken over this column across all estates, so each estate is normalized against the
      ' others.
      For i = 2 To ListViewBobot.Columns.Count - 2
        columnValues.Clear()
        ' Every cell in the column must parse as an integer.
        columnValues.AddRange(From item As ListViewItem In ListViewBobot.Items
                              Select Integer.Parse(item.SubItems(i).Text))
        columnValues.Sort()


        indexRi += 1
        Dim createR As R = New R
        Dim benefitCost As String
        createR.IndextName = "R" & indexRi
        createR.IsBenefit = IsBenefit(ListViewBobot.Columns(i).Text)
        createR.MinValue = columnValues(0)
        createR.MaxValue = columnValues(columnValues.Count - 1)

        ' For a benefit criterion R = value / max; for a cost criterion R = min / value, so the
        ' best estate gets 1 either way. Example: with column values 3, 4 and 5 and this row at 4,
        ' the result is 4 / 5 = 0.8 as benefit, or 3 / 4 = 0.75 as cost.
        If createR.IsBenefit Then
          benefitCost = "Benefit"
          createR.Formula = String.Format("{0} = {1} / {2}",
                                          createR.IndextName, ListViewBobot.Items(iteration).SubItems(i).Text,
                                          createR.MaxValue)
          createR.Result = Integer.Parse(ListViewBobot.Items(iteration).SubItems(i).Text) / createR.MaxValue
        Else
          benefitCost = "Cost"
          createR.Formula = String.Format("{0} = {1} / {2}", createR.IndextName, createR.MinValue,
                                          ListViewBobot.Items(iteration).SubItems(i).Text)
          createR.Result = createR.MinValue / CDbl(ListViewBobot.Items(iteration).SubItems(i).Text)
        End If
        ' The weight is found in the criterion list by the column header.
        createR.WValue = GetWByName(ListViewBobot.Columns(i).Text)
        createV.ListR.Add(createR)
        rStr &= createR.Formula & " ( " & ListViewBobot.Columns(i).Text & " : " & benefitCost & " ) = " & createR.Result & vbNewLine
      Next
      indexV += 1
      ' The V's name carries every R line above its own label, so the formula text shown in the
      ' chart and saved to hasil includes the R working.
      createV.IndextName = rStr & vbNewLine & ("V" & indexV)
      createV.Formula = createV.IndextName & " : "

      ' V is the sum of W * R. With weights 3 and 2 and R values 0.8 and 0.75, V = 2.4 + 1.5 =
      ' 3.9.
      For j = 0 To createV.ListR.Count - 1
        createV.Formula &= String.Format("{0} * {1}", createV.ListR(j).WValue, createV.ListR(j).Result)
        If j <> createV.ListR.Count - 1 Then
          createV.Formula &= " + "
        End If
        createV.Result += (createV.ListR(j).WValue * createV.ListR(j).Result)
      Next

      createV.Formula &= (" = " & CStr(createV.Result))
      _listV.Add(createV)
      ListViewBobot.Items(iteration).Tag = createV
      ' Before its first calculation a row holds id, name and N criteria, which is N + 2 subitems.
      ' The first run appends Hasil at index N + 2, and later runs overwrite it.
      If ListViewBobot.Items(iteration).SubItems.Count < _listKriteria.Count + 3 Then
        ListViewBobot.Items(iteration).SubItems.Add(CStr(createV.Result))
      Else
        ListViewBobot.Items(iteration).SubItems(_listKriteria.Count + 2).Text = CStr(createV.Result)
      End If
    Next
  End Sub

  ''' <summary>
  ''' Replaces the buyer's saved results: all of their hasil rows are deleted, then one row per
  ''' estate is inserted with the V formula and score taken from the row's Tag.
  ''' </summary>
  Public Sub SaveResult()
    Using comDelete As New MySqlCommand("DELETE FROM hasil WHERE idcalonpembeli = @idcalonpembeli", Conn)
      comDelete.Parameters.AddWithValue("@idcalonpembeli", MainForm.CurrentUserId)
      comDelete.ExecuteNonQuery()
    End Using
    ' The parameters are created once, and only their values change for each row.
    Using comInsert As New MySqlCommand("INSERT INTO hasil VALUES (@idhasil, @idperum, @idrating, @idcalonpembeli, @rumus, @hasil)", Conn)
      comInsert.Parameters.Add(New MySqlParameter("@idhasil", MySqlDbType.String))
      comInsert.Parameters.Add(New MySqlParameter("@idperum", MySqlDbType.String))
      comInsert.Parameters.Add(New MySqlParameter("@idrating", MySqlDbType.String))
      comInsert.Parameters.Add(New MySqlParameter("@idcalonpembeli", MySqlDbType.String))
      comInsert.Parameters.Add(New MySqlParameter("@rumus", MySqlDbType.String))
      comInsert.Parameters.Add(New MySqlParameter("@hasil", MySqlDbType.Float))

      For Each item As ListViewItem In ListViewBobot.Items
        comInsert.Parameters("@idhasil").Value = GetNextResultCode()
        comInsert.Parameters("@idperum").Value = item.SubItems(0).Text
        comInsert.Parameters("@idrating").Value = GetRatingById(item.SubItems(0).Text)
        comInsert.Parameters("@idcalonpembeli").Value = MainForm.CurrentUserId
        comInsert.Parameters("@rumus").Value = CType(item.Tag, V).Formula
        comInsert.Parameters("@hasil").Value = CType(item.Tag, V).Result
        comInsert.ExecuteNonQuery()
      Next
    End Using
  End Sub

  Public Function GetNextResultCode() As String
    Return AppHelper.GetAutoCode("hasil", "idhasil", "HS-", "D3")
  End Function

  ''' <summary>
  ''' Returns the first idrating for the estate as text; the estate is expected to have a rating
  ''' row.
  ''' </summary>
  Public Function GetRatingById(idPerum As String) As String
    Using comGetId As New MySqlCommand("SELECT idrating FROM rating WHERE idperum = @idperum", Conn)
      comGetId.Parameters.AddWithValue("@idperum", idPerum)
      Return comGetId.ExecuteScalar.ToString
    End Using
  End Function

  ''' <summary>
  ''' The column headers come from this same list, so a match is expected. W is the criterion's
  ''' integer weight.
  ''' </summary>
  Private Function GetWByName(kriteriaName As String) As Integer
    Dim selKriteria As Kriteria = _listKriteria.FirstOrDefault(Function(k As Kriteria) k.NamaKriteria = kriteriaName)
    Return selKriteria.W
  End Function

  ''' <summary>
  ''' Uses the shared command and reader. The reader is closed at the end so the connection can run
  ''' the next command, because a MySQL connection allows only one open reader at a time.
  ''' </summary>
  Public Sub GetAllKriteria()
    _listKriteria.Clear()
    ComSql.CommandText = "SELECT * FROM kriteria"
    MyReader = ComSql.ExecuteReader(CommandBehavior.SequentialAccess)
    While MyReader.Read
      Dim tmp As New Kriteria
      tmp.IdKriteria = MyReader.GetString("idkriteria")
      tmp.NamaKriteria = MyReader.GetString("namakriteria")
      tmp.W = MyReader.GetInt32("w")
      _listKriteria.Add(tmp)
    End While

    MyReader.Close()
  End Sub

  Public Sub FillUserHause()
    ' DISTINCT gives one row per estate, since spk can hold several rows for the same estate and
    ' buyer.
    Dim queryXml As XElement = <sql>
						SELECT DISTINCT
							spk.idperum,
							spk.idcalonpembeli,
							perumahan.namaperum
						FROM
							spk
						INNER JOIN perumahan ON spk.idperum = perumahan.idperum
						WHERE
							spk.idcalonpembeli = @idcalonpembeli;
					  </sql>
    Dim query = queryXml.Value

    Dim sqlCommand As New MySqlCommand(query, Conn)
    sqlCommand.Parameters.AddWithValue("@idcalonpembeli", MainForm.CurrentUserId)
    MyReader = sqlCommand.ExecuteReader(CommandBehavior.SingleResult)
    While MyReader.Read
      ' The same estate is added to both views in the same order, so row i refers to one estate in
      ' each; FillSubKriteria and CalculateResult rely on this.
      ListViewPerumahan.Items.Add(MyReader.GetString("idperum")).SubItems.Add(MyReader.GetString("namaperum"))
      ListViewBobot.Items.Add(MyReader.GetString("idperum")).SubItems.Add(MyReader.GetString("namaperum"))
    End While
    MyReader.Close()
  End Sub

  ''' <summary>
  ''' Setting ListViewItemSorter makes the view sort at once, here by the last column (Hasil) in
  ''' descending order.
  ''' </summary>
  Public Sub SortResult()
    ListViewBobot.Sorting = SortOrder.Descending
    ListViewBobot.ListViewItemSorter = New ListViewItemComparer(ListViewBobot.Columns.Count - 1, ListViewBobot.Sorting)
  End Sub

  Public Sub FillSubKriteria()
    Dim queryXml As XElement = <sql>
						  SELECT 
							sub_kriteria.subkriteria,
							sub_kriteria.bobot,
							spk.idspk, 
							kriteria.namakriteria 
						 FROM spk
							INNER JOIN sub_kriteria ON sub_kriteria.idsubkriteria = spk.idsubkriteria
							INNER JOIN kriteria ON sub_kriteria.idkriteria = kriteria.idkriteria
						 WHERE kriteria.namakriteria = @namakriteria 
							AND spk.idperum = @idperum 
							AND spk.idcalonpembeli = @idcalonpembeli
					  </sql>
    Dim query = queryXml.Value
    For i = 0 To ListViewPerumahan.Items.Count - 1
      ' j runs over the criterion columns 2 to N + 1, and the header text names the criterion to
      ' query.
      For j = 2 To _listKriteria.Count + 1
        ComSql.CommandText = query
        ComSql.Parameters.Clear()
        ComSql.Parameters.AddWithValue("@namakriteria", ListViewPerumahan.Columns(j).Text)
        ComSql.Parameters.AddWithValue("@idperum", ListViewPerumahan.Items(i).SubItems(0).Text)
        ComSql.Parameters.AddWithValue("@idcalonpembeli", MainForm.CurrentUserId)
        MyReader = ComSql.ExecuteReader()
        ' Only the first matching row is used. When none matches, an empty cell keeps the later
        ' criteria under their own columns.
        MyReader.Read()
        If MyReader.HasRows Then
          ' On a repeated fill the cell already exists and is overwritten. Otherwise cells are
          ' appended in order, so the new one lands at index j.
          If ListViewPerumahan.Items(i).SubItems.Count > j Then
            ListViewPerumahan.Items(i).SubItems(j).Text = MyReader.GetString("subkriteria")
            ListViewBobot.Items(i).SubItems(j).Text = MyReader.GetInt32("bobot")
          Else
            ListViewPerumahan.Items(i).SubItems.Add(MyReader.GetString("subkriteria"))
            ListViewBobot.Items(i).SubItems.Add(MyReader.GetInt32("bobot"))
          End If
        ElseIf ListViewPerumahan.Items(i).SubItems.Count <= j Then
          ListViewPerumahan.Items(i).SubItems.Add("")
          ListViewBobot.Items(i).SubItems.Add("")
        End If
        MyReader.Close()
      Next
    Next
  End Sub

  Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
    CalculateResult()
    SortResult()
    ' After sorting, the first row is highlighted as the top-ranked estate.
    If ListViewBobot.Items.Count > 0 Then ListViewBobot.Items.Item(0).BackColor = Color.LightGreen
  End Sub

  Private Sub ListViewBobot_DoubleClick(sender As Object, e As EventArgs) Handles ListViewBobot.DoubleClick
    ShowChart()
  End Sub

  ''' <summary>
  ''' _listV only has entries after a calculation, so a count above the selected index means the
  ''' row's Tag holds a V. The chart plots one point per criterion, R1 to Rn, at its R value.
  ''' </summary>
  Private Sub ShowChart()
    If ListViewBobot.SelectedItems.Count > 0 Then
      If _listV.Count > ListViewBobot.SelectedItems.Item(0).Index Then
        ChartForm.ChartR.Series.Item(0).Points.Clear()
        For Each item In CType(ListViewBobot.SelectedItems.Item(0).Tag, V).ListR
          ChartForm.ChartR.Series.Item(0).Points.AddXY(item.IndextName, item.Result)
        Next
        ChartForm.TxtFormula.Text = CType(ListViewBobot.SelectedItems.Item(0).Tag, V).Formula
        ChartForm.ShowDialog()
      Else
        MessageBox.Show("Please execute calculation proses first !", "Warning", MessageBoxButtons.OK,
                        MessageBoxIcon.Warning)
      End If
    End If
  End Sub

  Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSave.Click
    ' Only a row that has been calculated has the Hasil subitem, giving N + 3 subitems. With no
    ' estates there is nothing to save.
    If ListViewBobot.Items.Count = 0 OrElse ListViewBobot.Items(0).SubItems.Count <> _listKriteria.Count + 3 Then
      MessageBox.Show("Please execute calculation proses first !", "Warning !", MessageBoxButtons.OK,
                      MessageBoxIcon.Information)
      Return
    End If
    SaveResult()
    MessageBox.Show("Data saved sucessfully !", "Information", MessageBoxButtons.OK,
                    MessageBoxIcon.Information)
  End Sub

  Private Sub GroupBox3_Enter(sender As Object, e As EventArgs) Handles GroupBox3.Enter

  End Sub
End Class
End Namespace
