' Stand-in for the control arrays of the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6),
' which is not to be had here. Only what the program calls: construction, and the default indexer
' that looks a control up by its index.

Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class CheckBoxArray
        Inherits Collection(Of CheckBox)
    End Class

    Public Class GroupBoxArray
        Inherits Collection(Of GroupBox)
    End Class

    Public Class LabelArray
        Inherits Collection(Of Label)
    End Class

    Public Class RadioButtonArray
        Inherits Collection(Of RadioButton)
    End Class

    Public Class TextBoxArray
        Inherits Collection(Of TextBox)
    End Class
End Namespace
