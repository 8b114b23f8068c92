Imports MySql.Data.MySqlClient
Imports PeltaNor.AppModule
Namespace AppForms
Public Class LoginForm
    ''' <summary>
    ''' Sets MainForm.CurrentUserId and closes with OK only when the username and password match a user
    ''' row; otherwise the form stays open for another try. Cancel closes it with Cancel.
    ''' </summary>
    Private Sub CmdLogin_Click(sender As Object, e As EventArgs) Handles CmdLogin.Click
        If CheckTextInput(GroupBox1) Then
            Dim userId As String = FindUser()
            If userId Is Nothing Then
                MessageBox.Show("Username or password incorrect !", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                MainForm.CurrentUserId = userId
                Me.DialogResult = DialogResult.OK
            End If
        Else
            InCompleteWarning()
        End If
    End Sub

    ''' <summary>
    ''' The typed password is encrypted and compared with the stored one, as ChangePasswordForm checks
    ''' the old password.
    ''' </summary>
    Private Function FindUser() As String
        Using cmd As New MySqlCommand("SELECT iduser, password FROM user WHERE username = @username", AppModule.MySqlHelper.Conn)
            cmd.Parameters.AddWithValue("@username", TxtUsername.Text)
            Using reader As MySqlDataReader = cmd.ExecuteReader()
                While reader.Read()
                    If AES_Encrypt(TxtPassword.Text) = reader.GetString("password") Then Return reader.GetString("iduser")
                End While
            End Using
        End Using
        Return Nothing
    End Function

    Private Sub LoginForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ResetControl(GroupBox1)
    End Sub
End Class
End Namespace
