''' <summary>
''' Answers the message boxes and modal dialogs that a job opens while a test runs, from a timer
''' that ticks inside their modal loops: each message box takes the next answer (OK when none is
''' left) and its text is kept in Messages; a modal form of a type given to OnForm is handed to
''' that action once. Dispose stops it.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly _answers As Queue(Of DialogResult)
    Private ReadOnly _handlers As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly _seen As New HashSet(Of Form)
    Private WithEvents _timer As New Timer With {.Interval = 100}

    Public Sub New(ParamArray answers As DialogResult())
        _answers = New Queue(Of DialogResult)(answers)
        _timer.Start()
    End Sub

    Public Function OnForm(Of T As Form)(ByVal action As Action(Of T)) As Dialogs
        _handlers(GetType(T)) = Sub(f) action(CType(f, T))
        Return Me
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal OrElse _seen.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                _seen.Add(f)
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = If(_answers.Count > 0, _answers.Dequeue(), DialogResult.OK)
            ElseIf _handlers.ContainsKey(f.GetType()) Then
                _seen.Add(f)
                _handlers(f.GetType())(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
    End Sub
End Class
