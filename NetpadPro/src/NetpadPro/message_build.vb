Namespace NetpadPro
''' <summary>
''' The control that Canvas holds in its message_build fields; nothing calls a member of it yet.
''' </summary>
Public Class message_build
    Inherits System.Windows.Forms.Control
End Class
End Namespace
