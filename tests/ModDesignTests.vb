Imports Xunit

Public Class ModDesignTests
    <Fact>
    Sub TxtBorderColorReachesNestedLabels()
        ' The test expects the label nested inside the group to get the passed color and width 1,
        ' while the group's own border takes the picker's color.
        Dim form As New Form, group As New GroupPanel, label As New LabelX
        group.Controls.Add(label)
        form.Controls.Add(group)
        Design.LineColor.SelectedColor = Color.Blue
        TxtBorderColor(form, Color.Red)
        Assert.Equal({Color.Red, 1, Color.Blue}, {label.BackgroundStyle.BorderColor, label.BackgroundStyle.BorderWidth, group.Style.BorderColor})
    End Sub

    <Fact>
    Sub SelectAllOnFirstMouseUpOnly()
        Dim box As New TextBox With {.Text = "12"}
        Assert.True(SelectAll_click(box))
        Assert.Equal("12", box.SelectedText)
        ' After the selection is cleared, the test expects calls to return False until a
        ' parameterless call re-arms the box.
        box.SelectionLength = 0
        Assert.False(SelectAll_click(box))
        SelectAll_click()
        Assert.True(SelectAll_click(box))
        SelectAll_click()
        Assert.False(SelectAll_click(box))
    End Sub

    <Fact>
    Sub CheckNumPassesDigitsAndBackspace()
        For Each key In "a5" & vbBack
            Dim e As New KeyPressEventArgs(key)
            CheckNum(e)
            ' Only 'a' should be marked handled; the digit and the backspace pass through.
            Assert.Equal(key = "a"c, e.Handled)
        Next
    End Sub
End Class
