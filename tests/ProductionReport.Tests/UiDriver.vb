''' <summary>
''' Answers the program's dialogs the way a user would, while the code under test runs them
''' modally on this thread: a timer looks at the open forms and hands each new one to the answer
''' registered for its type. Message boxes are answered with MessageBoxAnswer (OK unless set); their
''' captions are kept in Seen.
''' </summary>
Public Class UiDriver
    Implements IDisposable

    Private ReadOnly answers As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly handled As New HashSet(Of Form)
    Private WithEvents Timer As New Timer With {.Interval = 150}
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>The button a message box is answered with, unless AnswerMessageBox names its caption.</summary>
    Public MessageBoxAnswer As DialogResult = DialogResult.OK
    Private ReadOnly captionAnswers As New Dictionary(Of String, DialogResult)

    Public Sub AnswerMessageBox(caption As String, result As DialogResult)
        captionAnswers(caption) = result
    End Sub

    Private ReadOnly inputAnswers As New Dictionary(Of String, Queue(Of String))

    ''' <summary>Types the texts, one per InputBox with this title, in turn, and clicks OK.</summary>
    Public Sub AnswerInputBox(title As String, ParamArray texts As String())
        inputAnswers(title) = New Queue(Of String)(texts)
    End Sub

    Public Sub New()
        Timer.Start()
    End Sub

    ''' <summary>What to do when a form of type T opens.</summary>
    Public Sub Answer(Of T As Form)(action As Action(Of T))
        answers(GetType(T).Name) = Sub(f) action(DirectCast(f, T))
    End Sub

    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If handled.Contains(f) OrElse Not f.Visible Then Continue For
            Dim name As String = f.GetType.Name
            If answers.ContainsKey(name) Then
                handled.Add(f)
                Seen.Add(name)
                ' Posted, so that the dialogs the answer opens are answered too: this tick has
                ' returned by the time they run their own message loops.
                Dim answer = answers(name)
                f.BeginInvoke(Sub()
                                  Try
                                      answer(f)
                                  Catch ex As Exception
                                      ' The dialog is closed, so the test fails instead of waiting.
                                      Seen.Add("Failed: " & name & " " & ex.ToString)
                                      f.Close()
                                  End Try
                              End Sub)
            ElseIf name = "Form" AndAlso inputAnswers.ContainsKey(f.Text) AndAlso inputAnswers(f.Text).Count > 0 Then
                ' Mono's InputBox: a plain form with one text box.
                handled.Add(f)
                Seen.Add("InputBox: " & f.Text)
                f.Controls.OfType(Of TextBox).Single.Text = inputAnswers(f.Text).Dequeue
                f.DialogResult = DialogResult.OK
            ElseIf f.Modal AndAlso name <> "MessageBoxForm" Then
                ' A dialog no answer expects is cancelled, so the test fails instead of waiting.
                handled.Add(f)
                Seen.Add("Unexpected: " & name & " " & f.Text)
                f.DialogResult = DialogResult.Cancel
            ElseIf name = "MessageBoxForm" Then
                handled.Add(f)
                Seen.Add("MessageBox: " & f.Text)
                f.DialogResult = If(captionAnswers.ContainsKey(f.Text), captionAnswers(f.Text), MessageBoxAnswer)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clicks a button: its Click handlers run and its DialogResult goes to the form, as for a
    ''' real click (PerformClick skips a button made visible a moment ago).
    ''' </summary>
    Public Shared Sub Click(button As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(button, {EventArgs.Empty})
    End Sub

    ''' <summary>Releases a mouse button over a control, as its MouseUp handlers see it.</summary>
    Public Shared Sub MouseUp(control As Control, Optional buttons As MouseButtons = MouseButtons.Left)
        Raise(control, "OnMouseUp", New MouseEventArgs(buttons, 1, 0, 0, 0))
    End Sub

    ''' <summary>Presses a mouse button over a control, as its MouseDown handlers see it.</summary>
    Public Shared Sub MouseDown(control As Control, Optional buttons As MouseButtons = MouseButtons.Left)
        Raise(control, "OnMouseDown", New MouseEventArgs(buttons, 1, 0, 0, 0))
    End Sub

    ''' <summary>Releases a mouse button over a cell of a grid (row -1: its column header).</summary>
    Public Shared Sub CellMouseUp(grid As DataGridView, column As String, row As Integer, Optional buttons As MouseButtons = MouseButtons.Left)
        Dim args As New DataGridViewCellMouseEventArgs(grid.Columns(column).Index, row, 0, 0, New MouseEventArgs(buttons, 1, 0, 0, 0))
        Raise(grid, If(row < 0, "OnColumnHeaderMouseClick", "OnCellMouseUp"), args)
    End Sub

    ''' <summary>Runs a control's protected On&lt;Event&gt; method, as the control does for a user.</summary>
    Public Shared Sub Raise(control As Control, method As String, args As EventArgs)
        control.GetType.GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {args.GetType}, Nothing).Invoke(control, {args})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Stop()
        Timer.Dispose()
    End Sub
End Class
