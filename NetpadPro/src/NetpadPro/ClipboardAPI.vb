' Declares Win32 clipboard and metafile functions for direct calls. OpenClipboard must succeed
' before the empty, set or get calls, and CloseClipboard must follow so other windows can use the
' clipboard.
Imports System
Imports System.Windows
Imports System.Runtime.InteropServices
Namespace NetpadPro
Public Class ClipboardAPI
    ' Declare the API routines to use for clipboard access

    Declare Function OpenClipboard Lib "user32.dll" _
        (ByVal hWnd As IntPtr) As Boolean
    Declare Function EmptyClipboard Lib "user32.dll" () As Boolean
    Declare Function SetClipboardData Lib "user32.dll" _
        (ByVal uFormat As Int32, ByVal hMem As IntPtr) As IntPtr
    Declare Function CloseClipboard Lib "user32.dll" () As Boolean
    Declare Function GetClipboardData Lib "user32.dll" _
        (ByVal uFormat As Integer) As IntPtr
    Declare Function IsClipboardFormatAvailable Lib "user32.dll" _
        (ByVal uFormat As Integer) As Int16

    ''' <summary>
    ''' When called with a zero buffer size and no buffer, it returns the number of bytes needed.
    ''' </summary>
    Declare Function GetEnhMetaFileBits Lib "gdi32.dll" _
        (ByVal hemf As Int32, ByVal cbBuffer As Int32, _
        ByVal lpbBuffer() As Byte) As Int32
End Class
End Namespace
