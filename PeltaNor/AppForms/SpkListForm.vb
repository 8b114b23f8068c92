' Lists each distinct pairing of housing project and prospective buyer found in the spk table,
' showing both names and ids. Typing in TxtKunci refills the list as a search. Selecting a row
' loads the buyer's photo and a house photo. Deleting removes every spk row for the selected pair
' and then resets the view. Double-clicking a row or pressing Button1 stores the buyer id on
' MainForm, then opens CalculationForm or SpkForm depending on IsCalculation.
Imports PeltaNor.AppModule

Namespace AppForms
Public Class SpkListForm
    ''' <summary>
    ''' When True, OpenDetil opens CalculationForm; otherwise it opens SpkForm.
    ''' </summary>
    Public IsCalculation As Boolean

    Public Sub FillSpk(Optional isSearch As Boolean = False)
        ' DISTINCT collapses several spk rows for the same housing and buyer into a single list
        ' entry.
        Dim sql = <sql>
							SELECT DISTINCT
								spk.idperum,
								spk.idcalonpembeli,
								perumahan.namaperum,
								calon_pembeli.namapembeli
							FROM
								spk
							INNER JOIN perumahan ON spk.idperum = perumahan.idperum
							INNER JOIN calon_pembeli ON spk.idcalonpembeli = calon_pembeli.idcalonpembeli
						</sql>
        Dim query = sql.Value
        ' The order here fixes the subitem indexes the other methods read: 0 is idperum, 1 is
        ' namaperum, 2 is idcalonpembeli and 3 is namapembeli.
        Dim listField As New List(Of String)
        listField.Add("idperum")
        listField.Add("namaperum")
        listField.Add("idcalonpembeli")
        listField.Add("namapembeli")
        ' The name columns are passed as the searchable fields, together with CmbCari and the
        ' keyword.
        Dim arrWhere As New List(Of String)
        arrWhere.Add("namaperum")
        arrWhere.Add("namapembeli")
        MySqlHelper.FillListView(ListViewSPK, query, listField, isSearch, arrWhere, CmbCari, TxtKunci.Text)
    End Sub

    Private Sub SpkListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FillSpk()
    End Sub

    Private Sub TxtKunci_TextChanged(sender As Object, e As EventArgs) Handles TxtKunci.TextChanged
        ' The list is queried again on every keystroke.
        FillSpk(isSearch:=True)
    End Sub

    Private Sub cmdhapus_Click(sender As Object, e As EventArgs) Handles cmdhapus.Click
        DeleteSpk()
    End Sub

    Private Sub DeleteSpk()
        If ListViewSPK.SelectedItems.Count > 0 Then
            If MessageBox.Show(String.Format("Hapus data SPK Perumahan {0} oleh {1} ?",
                                             ListViewSPK.SelectedItems(0).SubItems(1).Text,
                                             ListViewSPK.SelectedItems(0).SubItems(3).Text), "Confirmation !",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Both ids are matched, so every spk row behind the selected entry is deleted, not
                ' just one of them.
                Dim nQuery = <sql>
							DELETE FROM spk WHERE idcalonpembeli = @idcalonpembeli 
							AND idperum = @idperum
						</sql>
                Dim query = nQuery.Value
                Using perintah As New MySql.Data.MySqlClient.MySqlCommand(query, MySqlHelper.Conn)
                    perintah.Parameters.AddWithValue("@idcalonpembeli", ListViewSPK.SelectedItems(0).SubItems(2).Text)
                    perintah.Parameters.AddWithValue("@idperum", ListViewSPK.SelectedItems(0).SubItems(0).Text)
                    perintah.ExecuteNonQuery()
                End Using
                ' The deleted pair leaves the list, so the reload and the cleared pictures keep
                ' the view in step.
                ResetView()
            End If
        Else
            MessageBox.Show("Pilih SPK terlebih dahulu !", "Peringatan !", MessageBoxButtons.OK,
                            MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub ResetView()
        FillSpk()
        PicCustomer.Image = Nothing
        PicHause.Image = Nothing
    End Sub

    Private Sub ListViewSPK_DoubleClick(sender As Object, e As EventArgs) Handles ListViewSPK.DoubleClick
        OpenDetil()
    End Sub

    Private Sub ListViewSPK_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles ListViewSPK.SelectedIndexChanged
        SetImage()
    End Sub

    Private Sub SetImage()
        If ListViewSPK.SelectedItems.Count > 0 Then
            ' The id is escaped because it is placed inside quotes in the SQL text.
            Dim sqlCustomer = String.Format("SELECT foto FROM calon_pembeli WHERE idcalonpembeli = '{0}'",
                                            MySql.Data.MySqlClient.MySqlHelper.EscapeString(ListViewSPK.SelectedItems(0).SubItems(2).Text))
            MySqlHelper.SetImageFromDatabase(PicCustomer, sqlCustomer, "foto")
            ' MAX picks a single photo when a housing project has several.
            Dim sqlFoto As String = String.Format("SELECT MAX(foto_perum) AS foto FROM foto_rumah WHERE idperum = '{0}'",
                                                   MySql.Data.MySqlClient.MySqlHelper.EscapeString(ListViewSPK.SelectedItems(0).SubItems(0).Text))
            MySqlHelper.SetImageFromDatabase(PicHause, sqlFoto, "foto")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenDetil()
    End Sub

    Private Sub OpenDetil()
        If ListViewSPK.SelectedItems.Count > 0 Then
            ' The buyer id from subitem 2 is stored before the child form opens; nothing happens
            ' when no row is selected.
            MainForm.CurrentUserId = ListViewSPK.SelectedItems(0).SubItems(2).Text
            If IsCalculation Then
                AppHelper.OpenChildForm(MainForm, CalculationForm)
            Else
                AppHelper.OpenChildForm(MainForm, SpkForm)
            End If
        End If
    End Sub
End Class
End Namespace
