' Stand-in for the third-party automatic updater control (wyDay.Controls.AutomaticUpdater), which no
' registry here serves. The program only declares a field of it and calls none of its members.
Namespace wyDay.Controls
    Public Class AutomaticUpdater
        Inherits System.Windows.Forms.Control
    End Class
End Namespace
