' Stand-in for DevComponents DotNetBar, which no registry serves.
Namespace Global.DevComponents.DotNetBar
    Public Class BoxStyle
        Public BorderColor As Color, BorderWidth As Integer
    End Class

    Public Class LabelX
        Inherits Label
        Public BackgroundStyle As New BoxStyle
    End Class

    ''' <summary>
    ''' A plain object in this stub, whereas DotNetBar's ColorPickerButton is a control.
    ''' </summary>
    Public Class ColorPickerButton
        Public SelectedColor As Color
    End Class
End Namespace

Namespace Global.DevComponents.DotNetBar.Controls
    Public Class GroupPanel
        Inherits Panel
        Public Style As New BoxStyle
    End Class
End Namespace
