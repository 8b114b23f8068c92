' Keeps one shared MySQL connection (Conn) and one shared command (ComSql) for the whole
' application, and supplies helpers that fill WinForms controls, save, delete and run statements,
' and store or load images. OpenConnection must run before the other routines, because none of
' them open Conn themselves. Table and column names are put into the SQL text by String.Format,
' while user values are bound as parameters. Only one data reader can be open on Conn at a time,
' so each reading routine closes its reader before returning. Connection and transaction failures
' are shown in message boxes rather than rethrown, so callers carry on.
Imports MySql.Data.MySqlClient
Namespace AppModule
Module MySqlHelper


    ''' <summary>
    ''' Shared by FillListView and the image routines, so its Parameters collection persists between
    ''' calls unless a routine clears or removes entries.
    ''' </summary>
    Public ComSql As MySqlCommand = New MySqlCommand
    Public Conn As MySqlConnection = New MySqlConnection
    ''' <summary>
    ''' Holds the reader last opened by FillListView or the image routines, and is closed again
    ''' inside each of them.
    ''' </summary>
    Public MyReader As MySqlDataReader
    Public DbRead As MySqlDataReader
    Public ErrProvider As New ErrorProvider
    ''' <summary>
    ''' Read once from application settings when the module is first used.
    ''' </summary>
    Public ConString As String = My.Settings.perumahanConnectionString


    Public Sub OpenConnection()

        ' Only a Closed connection is opened, so calling this while Conn is already open does
        ' nothing.
        If Conn.State = ConnectionState.Closed Then
            Conn.ConnectionString = ConString
            Try
                Conn.Open()
                ComSql.Connection = Conn
            Catch ex As Exception
                ' The error is only displayed, so Conn stays closed and later calls on it will
                ' fail.
                MessageBox.Show(ex.Message, "Connection Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    Public Sub CloseConnection()

        If Conn.State = ConnectionState.Open Then
            Try
                Conn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Connection Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    Public Sub FillComboBox(ByVal comboBox As ComboBox, ByVal tableName As String, ByVal columnName As String)

        ' Runs on the shared Conn, which must already be open.
        Using cmd As New MySqlCommand(String.Format("SELECT {0} FROM {1}", columnName, tableName), Conn)

            Using reader As MySqlDataReader = cmd.ExecuteReader(CommandBehavior.SingleResult)
                ' Cleared before reading so that repeated calls replace the list rather than
                ' append to it.
                comboBox.Items.Clear()

                While reader.Read
                    ' The value is read by column name, so columnName must match the name the
                    ' SELECT returns.
                    comboBox.Items.Add(reader.GetString(columnName))
                End While
                reader.Close()
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' The first name in daftarField becomes the item text and the remaining names become subitems,
    ''' in list order; searchField is indexed in parallel with the items of searchComboBox.
    ''' </summary>
    Public Sub FillListView(ByVal listViewName As ListView, ByVal querySql As String, ByVal daftarField As List(Of String), ByVal isSearch As Boolean, ByVal searchField As List(Of String), ByVal searchComboBox As ComboBox, ByVal searchTextBox As String)

        If isSearch = True Then
            ' With nothing selected, the first search field is used.
            If searchComboBox.SelectedIndex = -1 Then
                searchComboBox.SelectedIndex = 0
            End If

            ' InStr is case-sensitive and returns 0 when the text is absent, so only an uppercase
            ' WHERE anywhere in the query makes the condition be joined with AND.
            Dim pos As Integer = InStr(querySql, "WHERE")
            If pos = 0 Then
                querySql += " WHERE "
            Else
                querySql += " AND "
            End If
            ' For example, with searchField {"nama","alamat"}, index 1 and query "SELECT * FROM
            ' t", this gives "SELECT * FROM t WHERE alamat like @search".
            querySql = String.Format("{0}{1} like @search", querySql, searchField(searchComboBox.SelectedIndex))
            ' ComSql is shared, so a @search left by an earlier search is removed before it is
            ' added again.
            If ComSql.Parameters.Contains("@search") Then ComSql.Parameters.RemoveAt("@search")
            ' The text is wrapped in % so it matches anywhere in the field: "ab" becomes "%ab%".
            ComSql.Parameters.AddWithValue("@search", String.Format("%{0}%", searchTextBox))
        End If

        ComSql.CommandText = querySql
        ComSql.Connection = Conn
        MyReader = ComSql.ExecuteReader(CommandBehavior.SingleResult)
        listViewName.Items.Clear()

        ' The reader is closed even when a field fails to load, so the shared connection stays usable.
        Try
            While MyReader.Read() = True
                Dim ListViewList = listViewName.Items.Add(MyReader(daftarField.Item(0)))

                For index = 1 To daftarField.Count - 1
                    ListViewList.subitems.Add(MyReader(daftarField.Item(index)))
                Next
            End While
        Finally
            MyReader.Close()
        End Try
    End Sub

    Public Sub SaveToDatabase(ByVal tableName As String, ByVal fieldKey As String, ByVal currentId As String, ByVal fieldList As List(Of String), ByVal valueList As List(Of String), Optional ByVal showMessage As Boolean = True)

        ' The number of rows with this key decides between UPDATE and INSERT.
        Dim query As String = String.Format("SELECT COUNT({0}) AS jml FROM {1} WHERE {0} = @id", fieldKey, tableName)
        Dim jml As String
        Using cmd As New MySqlCommand(query, Conn)
            cmd.Parameters.AddWithValue("@id", currentId)
            jml = cmd.ExecuteScalar.ToString
        End Using

        Dim sqlCommand As String
        Dim successMsg As String

        ' Any count other than "0" means the key already exists.
        If jml <> "0" Then
            ' For example, fieldList {"nama","alamat"} and key "id" give "UPDATE t SET nama = @p0,
            ' alamat = @p1 WHERE id = @id".
            sqlCommand = String.Format("UPDATE {0} SET {1} = @p0", tableName, fieldList(0))
            For i As Integer = 1 To fieldList.Count - 1
                sqlCommand = String.Format("{0}, {1} = @p{2}", sqlCommand, fieldList(i), i)
            Next
            sqlCommand += String.Format(" WHERE {0} = @id", fieldKey)
            successMsg = "Data berhasil di Update !"
        Else
            ' Columns come from fieldList but placeholders come from valueList, so both lists must
            ' have the same length and order, for example "INSERT INTO t ( nama, alamat ) VALUES
            ' (@p0, @p1 );".
            sqlCommand = String.Format("INSERT INTO {0} ( {1}", tableName, fieldList(0))
            For i As Integer = 1 To fieldList.Count - 1
                sqlCommand = String.Format("{0}, {1}", sqlCommand, fieldList(i))
            Next
            sqlCommand = String.Format("{0} ) VALUES (@p0", sqlCommand)
            For i As Integer = 1 To valueList.Count - 1
                sqlCommand = String.Format("{0}, @p{1}", sqlCommand, i)
            Next
            sqlCommand += " );"
            successMsg = "Data berhasil disimpan !"
        End If


        Using myTrans = Conn.BeginTransaction
            Using cmd = New MySqlCommand(sqlCommand, Conn, myTrans)
                For i As Integer = 0 To valueList.Count - 1
                    cmd.Parameters.AddWithValue(String.Format("@p{0}", i), valueList(i))
                Next
                ' The INSERT text has no @id, so on insert the key is written only if fieldKey is
                ' one of the names in fieldList.
                cmd.Parameters.AddWithValue("@id", currentId)
                Try
                    cmd.ExecuteNonQuery()
                    myTrans.Commit()
                    If showMessage Then MessageBox.Show(successMsg, "Informasi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Catch ex As MySqlException
                    myTrans.Rollback()
                    If showMessage Then MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' With showWarning set, nothing is deleted unless the user answers Yes.
    ''' </summary>
    Public Sub DeleteFromDatabase(ByVal tableName As String, ByVal fieldKey As String, ByVal currentId As String, Optional ByVal showMessage As Boolean = False, Optional ByVal showWarning As Boolean = True)

        Dim queryDelete As String = String.Format("DELETE FROM {0} WHERE {1} = @id", tableName, fieldKey)
        Dim cmdDelete As New MySqlCommand(queryDelete, Conn)
        cmdDelete.Parameters.AddWithValue("@id", currentId)

        If showWarning = True Then
            If MessageBox.Show("Delete selected data ?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                DbTransaction(cmdDelete, showMessage, "Proses Succesfull !")
            End If
        Else
            DbTransaction(cmdDelete, showMessage, "Proses Succesfull !")
        End If

    End Sub

    ''' <summary>
    ''' Runs one non-query statement in its own transaction on Conn and reports failures with the
    ''' server error number.
    ''' </summary>
    Public Sub DbTransaction(ByVal query As String, Optional ByVal showMessage As Boolean = False, Optional ByVal succesMessage As String = "Proses Succesfull !")
        Using sqlTransaction = Conn.BeginTransaction
            Using sqlCmd As New MySqlCommand(query, Conn, sqlTransaction)
                sqlCmd.CommandText = query
                Try
                    sqlCmd.ExecuteNonQuery()
                    sqlTransaction.Commit()
                    If showMessage = True Then
                        MessageBox.Show(succesMessage, "Information !", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Catch ex As MySqlException
                    sqlTransaction.Rollback()
                    MessageBox.Show(String.Format("Error Code : {0} {1}", ex.Number, ex.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Using
        End Using

    End Sub

    Public Sub DbTransaction(ByVal cmd As MySqlCommand, Optional ByVal showMessage As Boolean = False, Optional ByVal succesMessage As String = "Proses Succesfull !")
        Using sqlTransaction = Conn.BeginTransaction
            ' The command is enlisted in the new transaction before it executes on Conn.
            cmd.Transaction = sqlTransaction
            Try
                cmd.ExecuteNonQuery()
                sqlTransaction.Commit()
                If showMessage = True Then
                    MessageBox.Show(succesMessage, "Information !", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As MySqlException
                sqlTransaction.Rollback()
                MessageBox.Show(String.Format("Error Code : {0} {1}", ex.Number, ex.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Uses the shared ComSql outside any transaction; if no row has the key, nothing changes and
    ''' no message is shown.
    ''' </summary>
    Public Sub SaveImageToDatabase(ByVal pictureBox As PictureBox, ByVal tableName As String, ByVal fieldName As String, ByVal tablekey As String, ByVal currentKey As String)
        Dim query As String = String.Format("UPDATE {0} SET {1} = @image WHERE {2} = @key", tableName, fieldName, tablekey)

        Dim image As Byte() = AppHelper.ImageToByte(pictureBox)
        Try
            With ComSql
                .CommandText = query
                ' Clearing the parameters drops any left by earlier calls, such as @search, before
                ' the two new ones are bound.
                .Parameters.Clear()
                .Parameters.AddWithValue("@image", image)
                .Parameters.AddWithValue("@key", currentKey)
                .ExecuteNonQuery()
            End With
        Catch ex As MySqlException
            MessageBox.Show(String.Format("Error Code : {0} {1}", ex.Number, ex.Message), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub SetImageFromDatabase(ByVal pictureBox As PictureBox, ByVal tableName As String, ByVal fieldName As String, ByVal tableKey As String, ByVal currentKey As String)
        With ComSql
            ' Only the first returned row is used.
            .CommandText = String.Format("SELECT {0} FROM {1} WHERE {2} = @key", fieldName, tableName, tableKey)
            .Parameters.Clear()
            .Parameters.AddWithValue("@key", currentKey)
            MyReader = ComSql.ExecuteReader
            MyReader.Read()
            ' A NULL column clears the picture instead of decoding it.
            If IsDBNull(MyReader(fieldName)) = False Then
                Dim img() As Byte = MyReader(fieldName)
                ' The stream stays open: an Image made by FromStream needs it while it is in use.
                pictureBox.Image = Image.FromStream(New IO.MemoryStream(img))
            Else
                pictureBox.Image = Nothing
            End If
            MyReader.Close()
        End With
    End Sub

    ''' <summary>
    ''' Runs the caller's full query on ComSql without clearing its Parameters, so any placeholders
    ''' in the query must already be bound there.
    ''' </summary>
    Public Sub SetImageFromDatabase(ByVal pictureBox As PictureBox, ByVal query As String, ByVal imageField As String)
        ComSql.CommandText = query
        MyReader = ComSql.ExecuteReader

        MyReader.Read()
        If IsDBNull(MyReader(imageField)) = False Then
            Dim img() As Byte = MyReader(imageField)
            pictureBox.Image = Image.FromStream(New IO.MemoryStream(img))
        Else
            pictureBox.Image = Nothing
        End If
        MyReader.Close()
    End Sub

    ''' <summary>
    ''' The default field name means the query is expected to alias its image column as "result".
    ''' No row or a NULL image gives Nothing.
    ''' </summary>
    Public Function GetImageFromDatabase(ByVal query As String, Optional ByVal fieldName As String = "result") As Image
        ' Uses its own command, but the reader is still stored in the shared MyReader.
        Using cmd As New MySqlCommand(query, Conn)
            MyReader = cmd.ExecuteReader
            Dim img() As Byte = Nothing
            ' AndAlso stops at a failed Read, so a query with no rows never indexes the reader.
            If MyReader.Read() AndAlso Not IsDBNull(MyReader(fieldName)) Then img = MyReader(fieldName)
            MyReader.Close()
            ' Returning early avoids calling FromStream when there are no bytes.
            If img Is Nothing Then Return Nothing
            Return Image.FromStream(New IO.MemoryStream(img))
        End Using
    End Function
End Module
End Namespace
