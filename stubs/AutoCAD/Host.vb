' Stand-in for the CAD program itself: loads the plug-in named on its command line and, in a
' small command line window, runs the method marked with the typed CommandMethod name.
Module Host

    Private ReadOnly Commands As New Dictionary(Of String, MethodInfo)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Instances As New Dictionary(Of Type, Object)

    Sub Main(args As String())
        For Each type In Assembly.LoadFrom(args(0)).GetTypes()
            For Each method In type.GetMethods()
                Dim command = method.GetCustomAttribute(Of Autodesk.AutoCAD.Runtime.CommandMethodAttribute)()
                If command IsNot Nothing Then Commands(command.GlobalName) = method
            Next
        Next
        Dim window As New Form With {.Text = "Command line", .ClientSize = New Size(400, 50)}
        Dim line As New TextBox With {.Dock = DockStyle.Top}
        Dim status As New Label With {.Dock = DockStyle.Fill, .Text = "Command:"}
        AddHandler line.KeyDown, Sub(sender, e)
                                     If e.KeyCode = Keys.Enter Then
                                         status.Text = Run(line.Text.Trim())
                                         line.Clear()
                                     End If
                                 End Sub
        window.Controls.Add(status)
        window.Controls.Add(line)
        Application.Run(window)
    End Sub

    ''' <summary>Runs the command on its class's one kept instance and says what was done.</summary>
    Private Function Run(name As String) As String
        Dim method As MethodInfo = Nothing
        If Not Commands.TryGetValue(name, method) Then Return "Unknown command """ & name & """."
        If Not Instances.ContainsKey(method.DeclaringType) Then Instances(method.DeclaringType) = Activator.CreateInstance(method.DeclaringType)
        method.Invoke(Instances(method.DeclaringType), Nothing)
        Return "Command: " & name
    End Function

End Module
