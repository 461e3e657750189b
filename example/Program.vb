''' <summary>
''' Builds a form with a text box nested inside a panel, then prints the name and tag of each
''' control that clsListOfTaggedControls lists for it.
''' </summary>
Module Program
    Sub Main()
        Dim form As New Form, panel As New Panel With {.Name = "panel1"}
        panel.Controls.AddRange({New TextBox With {.Name = "altitude", .Tag = "ALT"}, New Label With {.Name = "caption"}})
        form.Controls.AddRange({panel, New Button With {.Name = "send", .Tag = "SEND"}, New Label With {.Name = "status", .Tag = ""}})

        For Each c As Control In New ProSimUtils.clsListOfTaggedControls(form).getList()
            Console.WriteLine(c.Name & " " & c.Tag)
        Next
    End Sub
End Module
