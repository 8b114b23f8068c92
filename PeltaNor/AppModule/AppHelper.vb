Imports System.IO, System.Text, System.Security.Cryptography
Imports MySql.Data.MySqlClient

Namespace AppModule
Module AppHelper
    ''' <summary>
    ''' Hides MainForm's PanelContent and closes the active MDI child only when its Name differs
    ''' from childForm's, so at most one differently named child stays open beside the new one. With
    ''' no MDI children, nothing is closed.
    ''' </summary>
    Public Sub OpenChildForm(ByVal parentForm As Form, ByVal childForm As Form)
        If MainForm.PanelContent.Visible = True Then MainForm.PanelContent.Visible = False
        If parentForm.MdiChildren.Any Then
            If parentForm.ActiveMdiChild.Name <> childForm.Name Then
                parentForm.ActiveMdiChild.Close()
            End If
        End If

        childForm.WindowState = FormWindowState.Maximized
        childForm.MdiParent = parentForm
        childForm.Show()
    End Sub

    Function AES_Encrypt(ByVal input As String) As String
        Dim aes As New RijndaelManaged
        Dim hash As New MD5CryptoServiceProvider
        Dim hashKey As Byte()
        Const key As String = "YOUR_ENCRYPTION_KEY"

        Dim encrypted As String
        ' The key buffer is 32 bytes, so the cipher runs with a 256-bit key. The 16-byte MD5
        ' digest is copied twice: to bytes 0–15, then to bytes 15–30. Byte 15 therefore ends up as
        ' digest byte 0, and byte 31 stays zero.
        hashKey = New Byte(31) {}
        Dim temp As Byte() = hash.ComputeHash(Encoding.ASCII.GetBytes(key))
        Array.Copy(temp, 0, hashKey, 0, 16)
        Array.Copy(temp, 0, hashKey, 15, 16)

        aes.Key = hashKey
        ' ECB with the default PKCS7 padding pads the ciphertext to a multiple of 16 bytes. A
        ' 5-character input gives 16 bytes, which is 24 Base64 characters.
        aes.Mode = CipherMode.ECB

        Dim encryptor As ICryptoTransform = aes.CreateEncryptor
        ' ASCII encoding turns any non-ASCII character into "?" before encryption, so such
        ' characters do not come back from AES_Decrypt.
        Dim Buffer As Byte() = ASCIIEncoding.ASCII.GetBytes(input)
        encrypted = Convert.ToBase64String(encryptor.TransformFinalBlock(Buffer, 0, Buffer.Length))
        Return encrypted
    End Function

    Function AES_Decrypt(ByVal input As String) As String
        Dim aes As New RijndaelManaged
        Dim hash As New MD5CryptoServiceProvider
        Dim hashKey As Byte()
        Const key As String = "YOUR_ENCRYPTION_KEY"

        Dim decrypted As String
        ' The key is built exactly as in AES_Encrypt. The input must be Base64 text produced by
        ' AES_Encrypt; other text makes FromBase64String or TransformFinalBlock throw.
        hashKey = New Byte(31) {}
        Dim temp As Byte() = hash.ComputeHash(Encoding.ASCII.GetBytes(key))
        Array.Copy(temp, 0, hashKey, 0, 16)
        Array.Copy(temp, 0, hashKey, 15, 16)

        aes.Key = hashKey
        aes.Mode = CipherMode.ECB

        Dim decryptor As ICryptoTransform = aes.CreateDecryptor
        Dim Buffer As Byte() = Convert.FromBase64String(input)
        decrypted = ASCIIEncoding.ASCII.GetString(decryptor.TransformFinalBlock(Buffer, 0, Buffer.Length))
        Return decrypted
    End Function

    ''' <summary>
    ''' Fills the box with the next sequential code after the largest stored value of fieldName. The
    ''' stored codes must hold a "-" followed by an integer, or the parse throws. Example: the max
    ''' is "BRG-007" and codeFormat is "BRG-", giving "BRG-008". An empty table gives "BRG-000".
    ''' Table and field names are formatted straight into the SQL, and Conn must already be open.
    ''' </summary>
    Public Sub AutoCode(ByVal controlToFill As TextBox, ByVal tableName As String, ByVal fieldName As String, ByVal codeFormat As String, Optional ByVal decimalFormal As String = "D3")
        Using cmd As New MySqlCommand(String.Format("SELECT MAX({0}) AS lastRecord FROM {1}", fieldName, tableName), Conn)
            Using reader As MySqlDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
                reader.Read()
                If Not IsDBNull(reader("lastRecord")) Then
                    Dim lastRec As String = reader.GetString("lastRecord")
                    Dim nextNumber As Integer = Integer.Parse(lastRec.Split("-")(1)) + 1
                    controlToFill.Text = codeFormat + nextNumber.ToString(decimalFormal)
                Else
                    controlToFill.Text = codeFormat + 0.ToString(decimalFormal)
                End If

                reader.Close()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Works the same way as AutoCode but returns the code instead of writing it to a TextBox.
    ''' </summary>
    Public Function GetAutoCode(ByVal tableName As String, ByVal fieldName As String, ByVal codeFormat As String, Optional ByVal decimalFormal As String = "D3") As String
        Dim codeString As String

        Using cmd As New MySqlCommand(String.Format("SELECT MAX({0}) AS lastRecord FROM {1}", fieldName, tableName), Conn)
            Using reader As MySqlDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
                reader.Read()
                If Not IsDBNull(reader("lastRecord")) Then
                    Dim lastRec As String = reader.GetString("lastRecord")
                    Dim nextNumber As Integer = Integer.Parse(lastRec.Split("-")(1)) + 1
                    codeString = codeFormat + nextNumber.ToString(decimalFormal)
                Else
                    codeString = codeFormat + 0.ToString(decimalFormal)
                End If
                reader.Close()
            End Using
        End Using
        Return codeString
    End Function

    ''' <summary>
    ''' Computes a code that skips past items not yet saved, using the shared ComSql command and
    ''' MyReader reader. Example: the max is "TMP-005" and the count is 2, so 5+2+1 gives "TMP-008".
    ''' With an empty table and a count of 0, the result is "TMP-001", not "TMP-000" as in AutoCode.
    ''' </summary>
    Function GetTempCode(ByVal currentTempItemsCount As Integer, ByVal table As String, ByVal field As String, ByVal codeFomat As String, Optional ByVal codeLength As Integer = 3) As String
        ComSql.CommandText = String.Format("SELECT MAX({0}) AS last FROM {1}", field, table)
        MyReader = ComSql.ExecuteReader(CommandBehavior.SingleRow)
        MyReader.Read()
        ' The fallback is itself split on "-", so codeFomat needs to end in a "-" segment for
        ' arrayCode(1) to exist.
        Dim last As String = codeFomat & 0.ToString("D" & codeLength)
        If Not IsDBNull(MyReader("last")) Then
            last = MyReader("last").ToString
        End If
        ' The reader is closed before returning, because MySQL allows only one open reader per
        ' connection and MyReader is shared.
        MyReader.Close()

        Dim arrayCode As String() = last.Split("-")
        Dim lastUrutan As Integer = Integer.Parse(arrayCode(1)) + currentTempItemsCount + 1
        Return codeFomat & lastUrutan.ToString("D" & codeLength)
    End Function

    ''' <summary>
    ''' Copies the first selected row into the controls by position: control i receives sub-item i.
    ''' The list must be no longer than the row's sub-items. Nothing happens when no row is
    ''' selected.
    ''' </summary>
    Public Sub FowardListViewValue(ByVal listViewName As ListView, ByVal listControl As List(Of Control))
        If listViewName.SelectedItems.Count > 0 Then

            Dim selectedData As ListViewItem = listViewName.SelectedItems.Item(0)
            For i = 0 To listControl.Count - 1
                If listControl(i).GetType Is GetType(NumericUpDown) Then
                    Dim numCtrl As NumericUpDown = listControl(i)
                    ' The sub-item text is converted implicitly to Decimal or Date here. Text that
                    ' cannot be converted throws.
                    numCtrl.Value = selectedData.SubItems.Item(i).Text
                ElseIf listControl(i).GetType Is GetType(DateTimePicker) Then
                    Dim dateCtrl As DateTimePicker = listControl(i)
                    dateCtrl.Value = selectedData.SubItems.Item(i).Text
                Else
                    listControl(i).Text = selectedData.SubItems.Item(i).Text
                End If
            Next
            selectedData = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Re-encodes the picture as JPEG whatever its source format. A missing image or a save failure
    ''' shows the error and returns Nothing. GetBuffer returns the stream's internal array, which
    ''' stays valid after the Using block disposes the stream.
    ''' </summary>
    Public Function ImageToByte(ByVal pictureBox As PictureBox) As Byte()
        Using stream = New MemoryStream()
            Try
                pictureBox.Image.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)
                Return stream.GetBuffer

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Image Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Nothing
            End Try
        End Using
    End Function

    Public Sub OpenImage(ByVal pictureBox As PictureBox)
        Try
            Dim fileOpen As New OpenFileDialog
            fileOpen.Filter = "Image files (*.jpg)|*.jpg|All files (*.*)|*.*"
            ' Cancelling the dialog asks whether to clear the current picture. A file that fails
            ' to load clears the picture and shows the exception message.
            If fileOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
                pictureBox.Image = Image.FromFile(fileOpen.FileName)
            Else
                If MessageBox.Show("Kosongkan gambar ?", "Confimation !", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    pictureBox.Image = Nothing
                End If
            End If
        Catch ex As Exception
            pictureBox.Image = Nothing
            MessageBox.Show("File yang anda pilih tidak sesuai ! Error : " & ex.Message & "", "Peringatan !", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checks only the direct children whose exact type is TextBox or ComboBox, so subclasses and
    ''' nested controls are skipped. Each empty one gets an ErrProvider mark. Marks stay until
    ''' ErrProvider.Clear runs, which ResetControl does.
    ''' </summary>
    Public Function CheckTextInput(ByVal parrentControl As Control) As Boolean
        Dim ErrCount As Integer = 0
        For Each ctrl As Control In parrentControl.Controls.Cast(Of Control)().Where(Function(item) item.GetType Is GetType(TextBox) Or
                                                                                         item.GetType Is GetType(ComboBox)).Where(Function(item) String.IsNullOrEmpty(item.Text))
            ErrCount += 1
            ErrProvider.SetError(ctrl, "Data belum di isi !")
        Next

        If ErrCount > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Sub InCompleteWarning()
        MessageBox.Show("Data incomplete, Please check youre input field !", "Warning !", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Resets only the direct children of the given control, chosen by exact type. A ComboBox loses
    ''' both its text and its selection.
    ''' </summary>
    Public Sub ResetControl(ByVal parrentControl As Control)
        ErrProvider.Clear()
        For Each child As Control In parrentControl.Controls

            If child.GetType Is GetType(TextBox) Or child.GetType Is GetType(ComboBox) Then child.Text = ""
            If child.GetType Is GetType(ComboBox) Then CType(child, ComboBox).SelectedIndex = -1

            If child.GetType Is GetType(DateTimePicker) Then

                Dim dateCtrl As DateTimePicker = child
                dateCtrl.Value = Date.Now

            End If

            If child.GetType Is GetType(NumericUpDown) Then

                Dim numCtrl As NumericUpDown = child
                numCtrl.Value = 0

            End If

            If child.GetType Is GetType(PictureBox) Then

                Dim pictCtrl As PictureBox = child
                pictCtrl.Image = Nothing

            End If

            If child.GetType Is GetType(FlowLayoutPanel) Then
                Dim panel As FlowLayoutPanel = child
                ' Removed controls are disposed, or their window handles stay alive.
                For Each item As Control In panel.Controls.Cast(Of Control)().ToList()
                    item.Dispose()
                Next
                panel.Controls.Clear()
            End If
        Next
    End Sub

    Public Sub RemoveFromParrent(ByVal parrentControl As Control, ByVal removeControl As Control)
        parrentControl.Controls.Remove(removeControl)
    End Sub

    ''' <summary>
    ''' The table name serves as both the DataSet table and the report data source name. It must
    ''' match the dataset name inside the report definition. Clearing DataSources first keeps a
    ''' previous report's data from remaining attached.
    ''' </summary>
    Public Sub OpenReport(ByVal query As String, ByVal path As String, ByVal tableName As String, ByVal rptViewer As Microsoft.Reporting.WinForms.ReportViewer, Optional ByVal isNormalView As Boolean = False)
        With rptViewer.LocalReport
            .ReportPath = path
            .DataSources.Clear()
        End With

        Using reportData As New DataSet
            Using da As New MySqlDataAdapter(query, Conn)
                da.Fill(reportData, tableName)
            End Using

            ' The DataSet is new and filled once, so Tables(0) is the table just loaded under
            ' tableName.
            Dim reportSource As New Microsoft.Reporting.WinForms.ReportDataSource(tableName, reportData.Tables(0))

            If isNormalView = True Then
                rptViewer.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.Normal)
            Else
                rptViewer.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            End If

            With rptViewer
                .LocalReport.DataSources.Add(reportSource)
                .ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.Percent
                .ZoomPercent = 100
                .RefreshReport()
            End With
        End Using
    End Sub
End Module
End Namespace
