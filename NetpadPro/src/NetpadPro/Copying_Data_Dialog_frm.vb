' Dialog form class whose Load handler is empty, so loading it runs no setup of its own.
Namespace NetpadPro
Public Class Copying_Data_Dialog_frm
    Private Sub Copying_Data_Dialog_frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
End Namespace
