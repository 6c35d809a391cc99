' Opens a form over a state file of its own, as the program opens it, and works its controls by name.
Module FormDriver

    Function OpenForm(Of T As {Form, New})(ByVal stateVariable As String, ByVal state As String) As T
        Dim path As String = IO.Path.GetTempFileName()
        File.WriteAllText(path, state)
        Environment.SetEnvironmentVariable(stateVariable, path)
        Dim form As New T
        form.Show()
        Return form
    End Function

    Sub Click(ByVal form As Form, ByVal button As String)
        CType(form.Controls(button), Button).PerformClick()
    End Sub

    Function Texts(ByVal form As Form, ByVal ParamArray boxes() As String) As String()
        Return boxes.Select(Function(name) form.Controls(name).Text).ToArray()
    End Function

End Module
