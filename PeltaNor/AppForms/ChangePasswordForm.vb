' Lets the current user change their password. Saving checks that the inputs in GroupBox1 are
' filled, that the encrypted old password equals the stored value, and that the new password and
' its confirmation match, then stores the encrypted new password inside a transaction. Both
' queries run on the connection held by AppModule.MySqlHelper and select the row by
' MainForm.CurrentUserId.
Imports MySql.Data.MySqlClient
Imports PeltaNor.AppModule
Namespace AppForms
Public Class ChangePasswordForm
    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub

    Private Sub CmdSave_Click(sender As Object, e As EventArgs) Handles CmdSave.Click
        If CheckTextInput(GroupBox1) Then
            If IsOldPassword() Then
                ' Checked after the old password, so a wrong old password is reported before any
                ' mismatch.
                If Me.TxtNewPass.Text = Me.TxtConfirmPass.Text Then
                    UpdatePassword()
                Else
                    MessageBox.Show("New password mismach !", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("Old password incorrect !", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            InCompleteWarning()
        End If
    End Sub

    Private Sub UpdatePassword()
        Dim trans As MySqlTransaction = AppModule.MySqlHelper.Conn.BeginTransaction
        Using cmd As New MySqlCommand("UPDATE user SET password = @password WHERE iduser = @iduser", AppModule.MySqlHelper.Conn, trans)
            cmd.Parameters.AddWithValue("@password", AES_Encrypt(TxtNewPass.Text))
            cmd.Parameters.AddWithValue("@iduser", MainForm.CurrentUserId)
            Try
                cmd.ExecuteNonQuery()
                trans.Commit()
                MessageBox.Show("Password Changed !", "Succes", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Catch ex As Exception
                ' Rolling back leaves the stored password unchanged and keeps the form open so the
                ' user can try again.
                trans.Rollback()
                MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub

    Private Function IsOldPassword() As Boolean
        Using cmd As New MySqlCommand("SELECT password FROM user WHERE iduser = @iduser", AppModule.MySqlHelper.Conn)
            cmd.Parameters.AddWithValue("@iduser", MainForm.CurrentUserId)
            Dim pass As String = cmd.ExecuteScalar.ToString
            ' The check compares ciphertexts, so it only succeeds when AES_Encrypt returns the
            ' same output for the same input.
            Return (AES_Encrypt(Me.TxtOldPass.Text) = pass)
        End Using
    End Function

    Private Sub ChangePasswordForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ResetControl(GroupBox1)
    End Sub
End Class
End Namespace
