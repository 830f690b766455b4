' Helpers for forms built on DotNetBar controls: recoloring the borders of labels and group panels
' through a whole control tree, selecting a text box's contents on the first mouse-up, and
' blocking keys other than digits.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Public Module moddesign
    Dim FocusState As Boolean

    Public Sub TxtBorderColor(ByVal MyCtrl As Control, ByVal BorderColor As Color)
        Dim BL As LabelX
        Dim GP As GroupPanel

        ' Recurses into every child that has children of its own, so labels and panels nested at
        ' any depth are recolored.
        For Each Ctrl As Object In MyCtrl.Controls
            If TypeOf Ctrl Is LabelX Then
                BL = Ctrl
                BL.BackgroundStyle.BorderColor = BorderColor
                BL.BackgroundStyle.BorderWidth = 1
            End If
            If TypeOf Ctrl Is GroupPanel Then
                GP = Ctrl
                ' Group panels take Design.LineColor.SelectedColor rather than the BorderColor
                ' argument.
                GP.Style.BorderColor = Design.LineColor.SelectedColor
            End If

            If Ctrl.Haschildren Then TxtBorderColor(Ctrl, BorderColor)
        Next
    End Sub

    ''' <summary>
    ''' Calling with no sender clears FocusState. A later call with a sender selects all only if
    ''' nothing is selected, returns True once, then returns False until the next reset.
    ''' </summary>
    Public Function SelectAll_click(Optional ByVal MouseUP_Sender As Object = Nothing) As Boolean
        If MouseUP_Sender Is Nothing Then
            FocusState = False
            Return FocusState
        End If
        If Not FocusState And MouseUP_Sender.SelectionLength = 0 Then
            MouseUP_Sender.SelectAll()
            FocusState = True
            Return FocusState
        Else
            Return False
        End If
    End Function

    Public Sub CheckNum(ByRef e As KeyPressEventArgs)
        ' Backspace is allowed so digits can still be deleted; setting Handled drops every other
        ' key.
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = Convert.ToChar(Keys.Back)) Then
            e.Handled = True
        End If
    End Sub

End Module
