''' <summary>
''' Shares one color picker, whose SelectedColor is set before TxtBorderColor runs.
''' </summary>
Public Module Design
    Public LineColor As New ColorPickerButton
End Module
