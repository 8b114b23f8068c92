' Windows form that keeps customer rows in the calon_pembeli table and, when asked, a matching row
' in the user table under the same id. On load or cmdtambah, AutoCode puts an id in txtidcalpem
' and the list is filled. Selecting a list row copies its values, photo and user-row status back
' into the GroupBox2 controls. Saving writes the customer and photo, then adds or removes the user
' row according to ChkRegister, while deleting removes the user row before the customer. Typing in
' txtkunci reloads the list, and TxtUsia follows the tanggal picker.
Imports System.Windows.Forms
Imports PeltaNor.AppModule

Namespace AppForms
Public Class CustomerForm
    Sub PicCustomer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PicCustomer.Click
        AppModule.AppHelper.OpenImage(Me.PicCustomer)
    End Sub

    Sub CustomerForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call AutoCodeCustomer()
    End Sub

    ''' <summary>
    ''' Calls AutoCode with the "CL-" prefix and "D3" format for txtidcalpem, then reloads the list
    ''' with isSearch False.
    ''' </summary>
    Sub AutoCodeCustomer()
        AutoCode(Me.txtidcalpem, "calon_pembeli", "idcalonpembeli", "CL-", "D3")
        Call FillCostumer(False)
    End Sub

    ''' <summary>
    ''' isSearch, the searchBy columns, ComboBox1 and txtkunci.Text all go to FillListView. Only the
    ''' txtkunci handler passes True.
    ''' </summary>
    Sub FillCostumer(ByVal isSearch As Boolean)
        Dim columnlist As New List(Of String)
        columnlist.Add("idcalonpembeli")
        columnlist.Add("namapembeli")
        columnlist.Add("jekel")
        columnlist.Add("tempatlahir")
        columnlist.Add("tgllahir")
        columnlist.Add("alamat")
        columnlist.Add("usia")
        columnlist.Add("notelp")
        columnlist.Add("pekerjaan")

        Dim searchBy As New List(Of String)
        searchBy.Add("idcalonpembeli")
        searchBy.Add("namapembeli")

        FillListView(ListViewCustomer, "SELECT * FROM calon_pembeli", columnlist, isSearch, searchBy, ComboBox1, txtkunci.Text)
    End Sub

    ''' <summary>
    ''' Each value in insertData sits at the same position as its column in columnData, so a new
    ''' field must be added to both lists at the same index. The birth date is written as yyyy-MM-dd
    ''' text, and the age as the string form of TxtUsia.Value.
    ''' </summary>
    Sub SaveCustomer()
        Dim columnData As New List(Of String)
        columnData.Add("idcalonpembeli")
        columnData.Add("namapembeli")
        columnData.Add("jekel")
        columnData.Add("tempatlahir")
        columnData.Add("tgllahir")
        columnData.Add("alamat")
        columnData.Add("usia")
        columnData.Add("notelp")
        columnData.Add("pekerjaan")

        Dim insertData As New List(Of String)
        insertData.Add(txtidcalpem.Text)
        insertData.Add(txtnama.Text)
        insertData.Add(cbojekel.Text)
        insertData.Add(txttempatlahir.Text)
        insertData.Add(tanggal.Value.ToString("yyyy-MM-dd"))
        insertData.Add(txtalamat.Text)
        insertData.Add(CStr(TxtUsia.Value))
        insertData.Add(txttelp.Text)
        insertData.Add(txtpekerjaan.Text)

        SaveToDatabase("calon_pembeli", "idcalonpembeli", txtidcalpem.Text, columnData, insertData, True)

        ' The photo is saved after the customer row, into the foto column of the row with this id.
        SaveImageToDatabase(PicCustomer, "calon_pembeli", "foto", "idcalonpembeli", txtidcalpem.Text)
    End Sub

    ''' <summary>
    ''' Clears the input group, then gets a fresh id and reloads the list.
    ''' </summary>
    Sub cmdtambah_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdtambah.Click
        ResetControl(GroupBox2)
        AutoCodeCustomer()
    End Sub

    Sub FowardCustomerData()
        Dim ctrlList As New List(Of Control)
        ' The controls are listed in the same order as the columns FillCostumer shows in the list
        ' view.
        ctrlList.Add(txtidcalpem)
        ctrlList.Add(txtnama)
        ctrlList.Add(cbojekel)
        ctrlList.Add(txttempatlahir)
        ctrlList.Add(tanggal)
        ctrlList.Add(txtalamat)
        ctrlList.Add(TxtUsia)
        ctrlList.Add(txttelp)
        ctrlList.Add(txtpekerjaan)

        FowardListViewValue(ListViewCustomer, ctrlList)

        ' Runs after the values are forwarded, so it and SetRegisterStatus use the id now in
        ' txtidcalpem.
        SetImageFromDatabase(PicCustomer, "calon_pembeli", "foto", "idcalonpembeli", txtidcalpem.Text)

        SetRegisterStatus()
    End Sub

    Private Sub SetRegisterStatus()
        ' Counts user rows whose iduser equals the customer id. A text result of "0" unchecks
        ' ChkRegister, and any other count checks it.
        Dim sqlCheck As New MySql.Data.MySqlClient.MySqlCommand("SELECT COUNT(iduser) AS jml FROM user WHERE iduser = @iduser", MySqlHelper.Conn)
        sqlCheck.Parameters.AddWithValue("@iduser", txtidcalpem.Text)
        Dim iexist As String = sqlCheck.ExecuteScalar.ToString
        If iexist = "0" Then
            ChkRegister.Checked = False
        Else
            ChkRegister.Checked = True
        End If
    End Sub

    Sub cmdsimpan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdsimpan.Click

        ' The test is strictly greater than 16, so an age of 16 is refused and 17 is the first age
        ' accepted.
        If TxtUsia.Value > 16 Then
            If CheckTextInput(GroupBox2) Then
                SaveCustomer()
                FillCostumer(False)
                ' Registration follows the customer save. With ChkRegister cleared, any user row
                ' with this id is deleted.
                If ChkRegister.Checked Then
                    RegisterAsUser()
                Else
                    UnRegisterUser()
                End If
                ErrProvider.Clear()
            Else
                InCompleteWarning()
            End If
        Else
            tanggal.Focus()
            ErrProvider.SetError(tanggal, "Age in valid")
            Const message As String = "Usia belum mecukupi silahkan periksa kembali !"
            MessageBox.Show(message, "Peringatan", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub UnRegisterUser()
        DeleteFromDatabase("user", "iduser", txtidcalpem.Text, False, False)
    End Sub

    Private Sub RegisterAsUser()
        Dim columnList As New List(Of String)
        ' The user row reuses the customer id as both iduser and username.
        columnList.Add("iduser")
        columnList.Add("username")
        columnList.Add("password")
        columnList.Add("hak_akses")

        Dim dataList As New List(Of String)
        ' The password is the birth date as six digits: day, month and two-digit year. It goes
        ' through AES_Encrypt before it is stored.
        Dim password As String = tanggal.Value.ToString("ddMMyy")
        dataList.Add(txtidcalpem.Text)
        dataList.Add(txtidcalpem.Text)
        dataList.Add(AES_Encrypt(password))
        dataList.Add("User Only")

        ' The last argument is False here, while SaveCustomer passes True. The photo is then
        ' copied into the image column of the user row.
        SaveToDatabase("user", "iduser", txtidcalpem.Text, columnList, dataList, False)
        SaveImageToDatabase(PicCustomer, "user", "image", "iduser", txtidcalpem.Text)
    End Sub

    Sub txtkunci_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtkunci.TextChanged
        ' Runs on every text change, so each keystroke reloads the list in search mode.
        FillCostumer(True)
    End Sub

    Private Sub ListViewCustomer_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewCustomer.SelectedIndexChanged
        FowardCustomerData()
    End Sub

    Private Sub tanggal_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tanggal.ValueChanged
        ' Each birth-date change recomputes TxtUsia, which the save check then reads.
        SetUmur()
    End Sub

    Private Sub SetUmur()
        If Not String.IsNullOrEmpty(tanggal.Text) Then
            ' Counts whole years, so someone born December 2000 is 16 in 2017 until their birthday.
            Dim age As Integer = Now.Year - tanggal.Value.Year
            ' Subtracting age years from today gives the latest birth date that has reached that
            ' age. A later birth date means this year's birthday is still ahead.
            If tanggal.Value.Date > Now.Date.AddYears(-age) Then age -= 1
            ' TxtUsia keeps the default NumericUpDown range of 0 to 100, so a birth date in the
            ' future or more than 100 years back is held to that range.
            TxtUsia.Value = Math.Max(TxtUsia.Minimum, Math.Min(TxtUsia.Maximum, age))
        End If
    End Sub

    Private Sub cmdhapus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdhapus.Click
        ' The user row with the same id is removed before the customer row. The list is then
        ' reloaded and the inputs cleared.
        UnRegisterUser()
        DeleteFromDatabase("calon_pembeli", "idcalonpembeli", txtidcalpem.Text, True, True)

        FillCostumer(False)
        ResetControl(GroupBox2)
    End Sub
End Class
End Namespace
