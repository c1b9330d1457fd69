' Debug window with a list that a button empties, and that closes when Escape is typed.
Namespace NetpadPro
''' <summary>
''' KeyPress sees typed characters, not key codes.
''' </summary>
Public Class DebugForm
    Private Sub clear_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clear_btn.Click
        list.Items.Clear()
    End Sub

    Private Sub DebugForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Keys.Escape is 27, the same as the Escape character code, so ChrW turns it into the
        ' typed character to compare against.
        If e.KeyChar = ChrW(Keys.Escape) Then
            'esc pressed
            Me.Close()
        End If
    End Sub

    Private Sub DebugForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
