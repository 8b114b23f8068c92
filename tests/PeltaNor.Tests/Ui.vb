Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one UI thread, as the program runs (its default instances belong to a thread), and
''' answers the modal boxes that the code opens: each message box is closed with Answer and its text kept
''' in Messages; a form awaited with OnDialog gets its handler; a file dialog is cancelled.
''' </summary>
Public Module Ui
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Private ReadOnly Handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private _pump As Control

    Public Sub Run(action As Action)
        If _pump Is Nothing Then StartThread()
        Dim failure As Exception = Nothing
        _pump.Invoke(Sub()
                         Try
                             Messages.Clear()
                             Handlers.Clear()
                             Answer = DialogResult.Yes
                             action()
                         Catch ex As Exception
                             failure = ex
                         End Try
                     End Sub)
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Sub OnDialog(Of T As Form)(handler As Action(Of T))
        Handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) handler(CType(f, T))))
    End Sub

    ''' <summary>Raises a control's Click as a mouse click would, for controls that have no PerformClick.</summary>
    Public Sub Click(ctrl As Control, Optional eventName As String = "OnClick")
        Dim args As EventArgs = If(eventName = "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0), EventArgs.Empty)
        GetType(Control).GetMethod(eventName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctrl, {args})
    End Sub

    Private Sub StartThread()
        Dim ready As New ManualResetEvent(False)
        Dim thread As New Thread(Sub()
                                     _pump = New Control()
                                     _pump.CreateControl()
                                     Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                     AddHandler timer.Tick, AddressOf AnswerDialogs
                                     timer.Start()
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not form.Visible OrElse Handled.Contains(form) Then Continue For
            Dim name As String = form.GetType().Name
            If name = "MessageBoxForm" Then
                Handled.Add(form)
                Messages.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
                form.DialogResult = Answer
            ElseIf name = "DialogForm" Then
                Handled.Add(form)
                form.DialogResult = DialogResult.Cancel
            Else
                Dim handler = Handlers.FirstOrDefault(Function(h) h.Key Is form.GetType())
                If handler.Key IsNot Nothing Then
                    Handlers.Remove(handler)
                    ' Posted, so that this tick ends and the timer goes on answering the boxes the handler opens.
                    _pump.BeginInvoke(Sub() handler.Value.Invoke(form))
                End If
            End If
        Next
    End Sub
End Module
