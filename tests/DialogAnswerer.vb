''' <summary>
''' Answers dialogs while a test waits in their modal loops, as a user would. A message box gets the
''' button named by the next answer (OK when none is left); a file dialog gets the next answer typed
''' as its file name and its Open or Save button pressed (Cancel when none is left). A form of the
''' program's own is handed to the action registered for its type. Each dialog is reported to log.
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable

    Private ReadOnly answers As Queue(Of String)
    Private ReadOnly log As Action(Of String)
    Private ReadOnly actions As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly answered As New HashSet(Of Form)
    Private ReadOnly timer As New Timer With {.Interval = 50}
    Public ReadOnly Messages As New List(Of String)

    Public Sub New(ByVal answers As IEnumerable(Of String), Optional ByVal log As Action(Of String) = Nothing)
        Me.answers = New Queue(Of String)(answers)
        Me.log = If(log, Sub(line) Messages.Add(line))
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
    End Sub

    Public Sub [When](Of T As Form)(ByVal action As Action(Of T))
        actions(GetType(T)) = Sub(form) action(DirectCast(form, T))
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        ' Closed dialogs are let go, so that none is left to be finalized while the program ends.
        answered.IntersectWith(Application.OpenForms.OfType(Of Form)())
        For Each dialog In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Visible AndAlso Not answered.Contains(f)).ToArray()
            Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim buttons = dialog.Controls.OfType(Of Button)().Where(Function(b) b.Visible).ToArray()
            If actions.ContainsKey(dialog.GetType()) Then
                answered.Add(dialog)
                ' Run from the message queue, so that this timer answers the dialogs the action opens.
                dialog.BeginInvoke(actions(dialog.GetType()), dialog)
            ElseIf message IsNot Nothing Then
                answered.Add(dialog)
                log("MESSAGE " & dialog.Text & ": " & CStr(message.GetValue(dialog)))
                Dim choice = If(answers.Count > 0, answers.Dequeue(), "OK")
                buttons.First(Function(b) b.Text = choice).PerformClick()
            ElseIf dialog.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm" Then
                answered.Add(dialog)
                log("FILE DIALOG " & dialog.Text)
                If answers.Count = 0 Then
                    buttons.First(Function(b) b.Text = "Cancel").PerformClick()
                Else
                    dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answers.Dequeue()
                    buttons.First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
