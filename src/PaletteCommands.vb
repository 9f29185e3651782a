Imports Autodesk.AutoCAD.Runtime
Imports Autodesk.AutoCAD.ApplicationServices
Imports Autodesk.AutoCAD.DatabaseServices
Imports Autodesk.AutoCAD.EditorInput
Imports Autodesk.AutoCAD.Windows
Imports Autodesk.AutoCAD.Geometry
Imports System.Drawing
Imports System.Windows.Forms

Public Class PaletteCommands
    Shared myPaletteSet As PaletteSet = Nothing
    Dim myUserControl1 As UserControl1
    Dim myUserControl2 As UserControl2

    <CommandMethod("test")> _
Public Sub main()

        Try


            ' Built only on the first run in any drawing (the field is shared by every drawing's
            ' instance); later runs just show the existing palette set, so tabs and the handler
            ' are never added twice.
            If myPaletteSet Is Nothing Then

                myUserControl1 = New UserControl1
                myUserControl2 = New UserControl2
                myPaletteSet = New PaletteSet("", New Guid("{D61D0875-A507-4b73-8B5F-9266BEACD596}"))

                myPaletteSet.Add("Reiter 1", myUserControl1)
                myPaletteSet.Add("Reiter 2", myUserControl2)
                AddHandler myPaletteSet.PaletteActivated, AddressOf EventHandlerPaletteActivated

            End If
            myPaletteSet.Visible = True
            myPaletteSet.Name = "PaletteSet"
        Catch ex As Autodesk.AutoCAD.Runtime.Exception
            ' Other exception types are not caught here.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub EventHandlerPaletteActivated(ByVal sender As Object, ByVal e As Autodesk.AutoCAD.Windows.PaletteActivatedEventArgs)
        ' These names must match the tab titles passed to Add; only the width changes, and the
        ' height is kept.
        If e.Activated.Name = "Reiter 1" Then
            myPaletteSet.Size = New Drawing.Size(320, myPaletteSet.Size.Height)
        ElseIf e.Activated.Name = "Reiter 2" Then
            myPaletteSet.Size = New Drawing.Size(220, myPaletteSet.Size.Height)
        End If

    End Sub
End Class
