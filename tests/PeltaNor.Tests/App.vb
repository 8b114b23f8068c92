Imports PeltaNor.AppModule

''' <summary>
''' Drives the program as a user does: its default instances, its login, and its own connection for
''' setting up and reading back the database.
''' </summary>
Friend Module App
    Public Const AdminPassword As String = "admin"

    Public ReadOnly Property Forms As Global.PeltaNor.My.MyProject.MyForms
        Get
            Return Global.PeltaNor.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Starts the main window anew, with an empty database but for the administrator, and logs in.</summary>
    Public Sub StartAs(username As String, password As String, Optional resetData As Boolean = True)
        Start(Sub(f) Login(f, username, password), resetData)
    End Sub

    ''' <summary>Starts the main window anew, answering its login with the given handler.</summary>
    Public Sub Start(login As Action(Of LoginForm), Optional resetData As Boolean = True)
        If Forms.MainForm.Visible Then Forms.MainForm.Close()
        If resetData Then Reset()
        Ui.OnDialog(login)
        Forms.MainForm.Show()
    End Sub

    ''' <summary>Empties every table but for the administrator, whose password is set back.</summary>
    Public Sub Reset()
        MySqlHelper.OpenConnection()
        For Each table In {"calon_pembeli", "perumahan", "foto_rumah", "kriteria", "sub_kriteria", "spk", "rating", "hasil"}
            Sql("DELETE FROM " & table)
        Next
        Sql("DELETE FROM user WHERE iduser <> 'ADM-001'")
        Sql("UPDATE user SET password = @p0 WHERE iduser = 'ADM-001'", AES_Encrypt(AdminPassword))
    End Sub

    Public Sub Login(form As LoginForm, username As String, password As String)
        form.TxtUsername.Text = username
        form.TxtPassword.Text = password
        form.CmdLogin.PerformClick()
    End Sub

    ''' <summary>Fills the buyer's fields in CustomerForm, the gender picked from its list; the age follows the birth date.</summary>
    Public Sub FillCustomer(form As CustomerForm, name As String, birthDate As Date)
        form.txtnama.Text = name
        form.cbojekel.SelectedIndex = 0
        form.txttempatlahir.Text = "Medan"
        form.tanggal.Value = birthDate
        form.txtalamat.Text = "Jl. Merdeka 1"
        form.txttelp.Text = "0812"
        form.txtpekerjaan.Text = "Guru"
    End Sub

    Public Function Child(Of T As Form)() As T
        Return Forms.MainForm.MdiChildren.OfType(Of T)().Single()
    End Function

    Public Sub Sql(query As String, ParamArray values() As Object)
        Scalar(query, values)
    End Sub

    Public Function Scalar(query As String, ParamArray values() As Object) As Object
        Using cmd As New MySqlCommand(query, MySqlHelper.Conn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Function Count(query As String, ParamArray values() As Object) As Integer
        Return CInt(Scalar("SELECT COUNT(*) FROM " & query, values))
    End Function
End Module
