' Collects a sub-criterion id, name and weight from the controls in GroupBox1 and writes them to
' the ListSub list on KriteriaForm, overwriting the row whose first column equals the id or
' appending a new row.
Namespace AppForms
Public Class SubKriteriaForm
    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub

    Private Sub CmdAdd_Click(sender As Object, e As EventArgs) Handles CmdAdd.Click
        Call AddSubKriteria()
    End Sub
    Public Sub Kosong()
        Call AppModule.AppHelper.ResetControl(Me.GroupBox1)
    End Sub
    Private Sub AddSubKriteria()
        ' When the helper's check on GroupBox1 fails, nothing is written and the form stays open
        ' after the warning.
        If AppModule.AppHelper.CheckTextInput(Me.GroupBox1) Then
            Dim isFound As Boolean
            For Each itm As ListViewItem In KriteriaForm.ListSub.Items
                If itm.Text = Me.txtidsubkriteria.Text Then
                    itm.SubItems(1).Text = Me.txtsubkriteria.Text
                    itm.SubItems(2).Text = Me.TxtBobot.Text
                    isFound = True
                    Exit For
                Else
                    isFound = False
                End If
            Next
            ' isFound starts False, so an empty list or no match adds a new row.
            If Not isFound Then
                Dim newItem As ListViewItem
                newItem = KriteriaForm.ListSub.Items.Add(Me.txtidsubkriteria.Text)
                newItem.SubItems.Add(Me.txtsubkriteria.Text)
                newItem.SubItems.Add(Me.TxtBobot.Text)
                newItem = Nothing
            End If
            ' The counter rises on both update and add, so it counts saves rather than distinct
            ' rows.
            KriteriaForm.TempSubCount += 1
            Me.Close()
        Else
            Call AppModule.AppHelper.InCompleteWarning()
        End If
    End Sub
End Class
End Namespace
