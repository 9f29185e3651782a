' Stand-in for the CAD program's Autodesk.AutoCAD.Runtime types that the plug-in uses.
Namespace Autodesk.AutoCAD.Runtime

    ''' <summary>Marks a method as a command; the host runs it when its user types GlobalName.</summary>
    <AttributeUsage(AttributeTargets.Method)>
    Public Class CommandMethodAttribute
        Inherits Attribute

        Public ReadOnly Property GlobalName As String

        Public Sub New(globalName As String)
            Me.GlobalName = globalName
        End Sub
    End Class

    ''' <summary>An error raised by the CAD program.</summary>
    Public Class Exception
        Inherits System.Exception
    End Class

End Namespace
