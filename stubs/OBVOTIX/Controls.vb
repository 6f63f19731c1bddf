' Stand-ins for the OBVOTIX library's plain controls.
Public Class OBVOTIXGroupBox
    Inherits GroupBox
End Class

Public Class OBVOTIXRadioButton
    Inherits RadioButton

    ''' <summary>The value that this option stands for when it is checked.</summary>
    Public Property ValueWhenTrue As String

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        container.Add(Me)
    End Sub
End Class
