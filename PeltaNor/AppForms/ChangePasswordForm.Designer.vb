Namespace AppForms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePasswordForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangePasswordForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtOldPass = New System.Windows.Forms.TextBox()
        Me.TxtNewPass = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtConfirmPass = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.CrudImage = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.PicUser = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.PicUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Old Password"
        '
        'TxtOldPass
        '
        Me.TxtOldPass.Location = New System.Drawing.Point(9, 36)
        Me.TxtOldPass.Name = "TxtOldPass"
        Me.TxtOldPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.TxtOldPass.Size = New System.Drawing.Size(153, 20)
        Me.TxtOldPass.TabIndex = 2
        '
        'TxtNewPass
        '
        Me.TxtNewPass.Location = New System.Drawing.Point(9, 75)
        Me.TxtNewPass.Name = "TxtNewPass"
        Me.TxtNewPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.TxtNewPass.Size = New System.Drawing.Size(153, 20)
        Me.TxtNewPass.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "New Password"
        '
        'TxtConfirmPass
        '
        Me.TxtConfirmPass.Location = New System.Drawing.Point(9, 113)
        Me.TxtConfirmPass.Name = "TxtConfirmPass"
        Me.TxtConfirmPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(35)
        Me.TxtConfirmPass.Size = New System.Drawing.Size(153, 20)
        Me.TxtConfirmPass.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Confirm Password"
        '
        'CmdSave
        '
        Me.CmdSave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CmdSave.ImageKey = "Save.png"
        Me.CmdSave.ImageList = Me.CrudImage
        Me.CmdSave.Location = New System.Drawing.Point(73, 157)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(66, 23)
        Me.CmdSave.TabIndex = 7
        Me.CmdSave.Text = "Save"
        Me.CmdSave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSave.UseVisualStyleBackColor = True
        '
        'CrudImage
        '
        Me.CrudImage.ImageStream = CType(resources.GetObject("CrudImage.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CrudImage.TransparentColor = System.Drawing.Color.Transparent
        Me.CrudImage.Images.SetKeyName(0, "Add.png")
        Me.CrudImage.Images.SetKeyName(1, "Delete.png")
        Me.CrudImage.Images.SetKeyName(2, "Remove.png")
        Me.CrudImage.Images.SetKeyName(3, "Save.png")
        '
        'CmdCancel
        '
        Me.CmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CmdCancel.ImageIndex = 1
        Me.CmdCancel.ImageList = Me.CrudImage
        Me.CmdCancel.Location = New System.Drawing.Point(8, 157)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(63, 23)
        Me.CmdCancel.TabIndex = 8
        Me.CmdCancel.Text = "Cancel"
        Me.CmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'PicUser
        '
        Me.PicUser.BackColor = System.Drawing.Color.White
        Me.PicUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicUser.Location = New System.Drawing.Point(8, 12)
        Me.PicUser.Name = "PicUser"
        Me.PicUser.Size = New System.Drawing.Size(131, 138)
        Me.PicUser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicUser.TabIndex = 0
        Me.PicUser.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtOldPass)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtConfirmPass)
        Me.GroupBox1.Controls.Add(Me.TxtNewPass)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(145, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(195, 142)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'ChangePasswordForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(348, 190)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdSave)
        Me.Controls.Add(Me.PicUser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangePasswordForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Password"
        CType(Me.PicUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PicUser As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtOldPass As System.Windows.Forms.TextBox
    Friend WithEvents TxtNewPass As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtConfirmPass As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents CmdCancel As System.Windows.Forms.Button
    Friend WithEvents CrudImage As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
End Namespace
