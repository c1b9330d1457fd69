' Declares value types nested in the Canvas form: sound values matching the Win32 MessageBox icon
' flags, and small records for a selection, a hideable line segment, a control-and-tab index pair,
' and a brush at a point.
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.compatibility.Vb6
Imports System.Management

Namespace NetpadPro
Partial Public Class Canvas
    Inherits Form

#Region "Imports"
    Enum EnumSounds As Integer
        MB_NOSOUND = -1
        MB_OK = &H0
        MB_ICONHAND = &H10
        MB_ICONQUESTION = &H20
        MB_ICONEXCLAMATION = &H30
        MB_ICONASTERISK = &H40
    End Enum
#End Region


    Structure SelectionInfo
        Dim type As Integer
        Dim ptr As Integer
    End Structure

    Structure vline
        Dim x1 As Integer
        Dim y1 As Integer
        Dim x2 As Integer
        Dim y2 As Integer
        Dim visible As Boolean
    End Structure

    Structure tab_pointer
        Dim ctrl_number As Integer
        Dim tab_number As Integer
    End Structure

    Structure DiagramMark
        ''' <summary>
        ''' Brush is a class, so copies of this structure share one brush object.
        ''' </summary>
        Dim mybrush As Brush
        Dim x As Integer
        Dim y As Integer
    End Structure
End Class

End Namespace
