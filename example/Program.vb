''' <summary>
''' Runs TxtBorderColor, SelectAll_click and CheckNum on a small form, a text box and two
''' keystrokes, and prints each result to the console.
''' </summary>
Module Program
    Sub Main()
        ' As New applies to each name in the list, so label and inner each get their own LabelX.
        Dim form As New Form, label, inner As New LabelX, group As New GroupPanel
        group.Controls.Add(inner)
        form.Controls.AddRange({label, group})
        Design.LineColor.SelectedColor = Color.Blue
        TxtBorderColor(form, Color.Red)
        Console.WriteLine($"{label.BackgroundStyle.BorderColor} {inner.BackgroundStyle.BorderColor} {group.Style.BorderColor}")
        Dim box As New TextBox With {.Text = "12"}
        SelectAll_click(box)
        Console.WriteLine("selected " & box.SelectedText)
        ' Iterating a string yields its characters, so '4' is checked first and then 'a'.
        For Each key In "4a"
            Dim e As New KeyPressEventArgs(key)
            CheckNum(e)
            If Not e.Handled Then Console.WriteLine("passes " & key)
        Next
    End Sub
End Module
