' Maintains criteria records, each with a weight and a Benefit or Cost type, together with their
' sub-criteria, through two list views backed by MySqlHelper. Picking a row in ListKriteria copies
' its values into the edit controls and then loads that criterion's sub-criteria into ListSub, so
' TxtId decides which child rows are shown and saved. SubKriteriaForm is opened as a modal dialog
' to enter or edit a sub-criterion, and its id for a new entry comes from TempSubCount. Saving
' writes the criterion first, then every ListSub row under the same TxtId.
Imports PeltaNor.AppModule


Namespace AppForms
Public Class KriteriaForm
    ''' <summary>
    ''' Counter handed to AppHelper.GetTempCode for new sub-criterion ids; Button5 lowers it by one
    ''' when it removes a row that has no stored match.
    ''' </summary>
    Public TempSubCount As Integer = 0

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' A criterion must be selected so the dialog receives a parent id and name; without a
        ' selection only a warning is shown.
        If ListKriteria.SelectedItems.Count > 0 Then
            SubKriteriaForm.Kosong()
            SetTempCodeSubKriteria()
            With SubKriteriaForm
                .txtidkriteria.Text = TxtId.Text
                .txtkriteria.Text = TxtKriteria.Text
                .ShowDialog()
            End With
        Else
            MessageBox.Show("Pilih Kriteria terlebih dahulu !", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        
    End Sub

    Public Sub SetTempCodeSubKriteria()
        ' The id is built from TempSubCount and the sub_kriteria.idsubkriteria column with the SK-
        ' prefix, and written straight into the dialog's id box.
        SubKriteriaForm.txtidsubkriteria.Text = AppHelper.GetTempCode(TempSubCount, "sub_kriteria", "idsubkriteria", "SK-", 3)
    End Sub


    Private Sub KriteriaForm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The fresh id is generated before the list is filled, so the form opens ready for a new
        ' criterion.
        AutoCodeKiteria()
        FillKriteria()
    End Sub

    Private Sub AutoCodeKiteria()
        AppHelper.AutoCode(TxtId, "kriteria", "idkriteria", "K-", "D3")
    End Sub

    ''' <summary>
    ''' Field order matches the columns read elsewhere: ListKriteria_SelectedIndexChanged takes the
    ''' type from sub item 3, the fourth entry, jenis. Only idkriteria and namakriteria are offered
    ''' for searching, with the field from CmbSrcKriteria and the key from txtkunci.
    ''' </summary>
    Public Sub FillKriteria(Optional isSearch As Boolean = False)
        Dim fieldName As New List(Of String)
        fieldName.Add("idkriteria")
        fieldName.Add("namakriteria")
        fieldName.Add("w")
        fieldName.Add("jenis")

        Dim searchFieldName As New List(Of String)
        searchFieldName.Add("idkriteria")
        searchFieldName.Add("namakriteria")

        Call MySqlHelper.FillListView(ListKriteria, "SELECT * FROM kriteria", fieldName, isSearch, searchFieldName, CmbSrcKriteria, txtkunci.Text)

    End Sub


    Private Sub txtkunci_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtkunci.TextChanged
        ' Each keystroke re-queries with search enabled.
        FillKriteria(True)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        SaveKriteria()
        FillKriteria()
    End Sub

    ''' <summary>
    ''' Every row is written with the criterion id currently in TxtId, so TxtId must still hold the
    ''' parent when this runs. Sub item 0 is the key, 1 the name and 2 the bobot value.
    ''' </summary>
    Private Sub SaveSubKriteria()
        Dim fieldNames As List(Of String)
        Dim fieldValues As List(Of String)

        For Each item As ListViewItem In ListSub.Items
            fieldNames = New List(Of String)
            fieldNames.Add("idsubkriteria")
            fieldNames.Add("idkriteria")
            fieldNames.Add("subkriteria")
            fieldNames.Add("bobot")

            fieldValues = New List(Of String)
            fieldValues.Add(item.SubItems(0).Text)
            fieldValues.Add(TxtId.Text)
            fieldValues.Add(item.SubItems(1).Text)
            fieldValues.Add(item.SubItems(2).Text)

            Call MySqlHelper.SaveToDatabase("sub_kriteria", "idsubkriteria", item.SubItems(0).Text, fieldNames, fieldValues, False)
        Next
    End Sub

    Private Sub SaveKriteria()
        If AppHelper.CheckTextInput(GroupBox2) Then
            Dim fieldNames As List(Of String)
            Dim fieldValues As List(Of String)
            Dim jenis As String

            fieldNames = New List(Of String)
            fieldNames.Add("idkriteria")
            fieldNames.Add("namakriteria")
            fieldNames.Add("w")
            fieldNames.Add("jenis")

            fieldValues = New List(Of String)
            fieldValues.Add(TxtId.Text)
            fieldValues.Add(TxtKriteria.Text)
            fieldValues.Add(TxtW.Text)
            ' Any state other than OptBenefit checked, including neither option checked, is stored
            ' as Cost.
            If OptBenefit.Checked Then
                jenis = "Benefit"
            Else
                jenis = "Cost"
            End If

            fieldValues.Add(jenis)

            ' The parent row is saved before its sub-criteria.
            Call MySqlHelper.SaveToDatabase("kriteria", "idkriteria", TxtId.Text, fieldNames, fieldValues, True)
            SaveSubKriteria()
            ' Only a saved list is cleared; a refused save keeps the rows not yet stored.
            ListSub.Items.Clear()
        Else
            AppHelper.InCompleteWarning()
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Clears the inputs and the sub list, then generates the next id for a new entry.
        Kosong()
        AutoCodeKiteria()
    End Sub

    Private Sub Kosong()
        AppHelper.ResetControl(Groupbox2)
        ListSub.Items.Clear()
    End Sub

    Private Sub ListKriteria_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListKriteria.SelectedIndexChanged
        Dim boundControl As New List(Of Control)
        boundControl.Add(TxtId)
        boundControl.Add(TxtKriteria)
        boundControl.Add(TxtW)

        ' Values must be forwarded before FillSubKriteria runs, because that query reads the
        ' parent id from TxtId.
        Call AppHelper.FowardListViewValue(ListKriteria, boundControl)

        If ListKriteria.SelectedItems.Count > 0 Then
            ' Anything other than the exact text Benefit selects Cost.
            If ListKriteria.SelectedItems(0).SubItems(3).Text = "Benefit" Then
                OptBenefit.Checked = True
            Else
                OptCost.Checked = True
            End If
        End If

        FillSubKriteria()

    End Sub

    Public Sub FillSubKriteria()
        Dim fieldName As New List(Of String)
        fieldName.Add("idsubkriteria")
        fieldName.Add("subkriteria")
        fieldName.Add("bobot")

        ' Backslashes and single quotes in the id are doubled before it is placed between quotes
        ' in the query.
        Dim strSql As String = String.Format("SELECT idsubkriteria, subkriteria, bobot FROM sub_kriteria WHERE idkriteria = '{0}'", TxtId.Text.Replace("\", "\\").Replace("'", "''"))

        ' Search is off, so an empty search list, a new ComboBox and an empty key only fill the
        ' parameters.
        MySqlHelper.FillListView(ListSub, strSql, fieldName, False, New List(Of String), New ComboBox, "")
    End Sub

    Private Sub ListSub_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ListSub.MouseDoubleClick
        If ListSub.SelectedItems.Count > 0 Then
            With ListSub.SelectedItems(0)
                SubKriteriaForm.txtidkriteria.Text = TxtId.Text
                SubKriteriaForm.txtkriteria.Text = TxtKriteria.Text
                SubKriteriaForm.txtidsubkriteria.Text = .SubItems(0).Text
                SubKriteriaForm.txtsubkriteria.Text = .SubItems(1).Text
                SubKriteriaForm.TxtBobot.Value = .SubItems(2).Text
            End With

            SubKriteriaForm.ShowDialog()
        End If
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If ListSub.SelectedItems.Count > 0 Then
            Dim item As ListViewItem = ListSub.SelectedItems(0)

            ' A count of zero means the row exists only in the list and was never saved, so the
            ' counter is stepped back instead of deleting. The scalar is compared as text, so it
            ' must read exactly 0.
            MySqlHelper.ComSql.CommandText = String.Format("SELECT COUNT(idsubkriteria) AS jml FROM sub_kriteria WHERE idsubkriteria = '{0}'", item.Text.Replace("\", "\\").Replace("'", "''"))
            Dim jml As Object = MySqlHelper.ComSql.ExecuteScalar

            If jml.ToString = "0" Then
                TempSubCount -= 1
            Else
                Call MySqlHelper.DeleteFromDatabase("sub_kriteria", "idsubkriteria", item.Text, False, True)
            End If

            ' The row leaves the list in both cases.
            ListSub.Items.Remove(item)
        Else
            MessageBox.Show("Pilih sub kriteria terlebih dulu !", "Peringatan !", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Deletes the criterion shown in TxtId, then clears the inputs and reloads the list so the
        ' removed row disappears.
        MySqlHelper.DeleteFromDatabase("kriteria", "idkriteria", TxtId.Text, True, True)
        Kosong()
        FillKriteria()
    End Sub

End Class
End Namespace
