' Stand-in for the CAD program's palette set: a plain window whose tabs are the palettes.
Namespace Autodesk.AutoCAD.Windows

    Public Class PaletteSet
        Inherits Form

        Private ReadOnly Tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public Event PaletteActivated As EventHandler(Of PaletteActivatedEventArgs)

        Public Sub New(name As String, toolId As Guid)
            Text = name
            Controls.Add(Tabs)
            AddHandler Tabs.Selected, Sub(sender, e) RaiseEvent PaletteActivated(Me, New PaletteActivatedEventArgs(e.TabPage))
        End Sub

        ''' <summary>Puts the control on a new tab with that title.</summary>
        Public Sub Add(name As String, control As Control)
            Dim page As New Palette(name)
            page.Controls.Add(control)
            Tabs.TabPages.Add(page)
        End Sub

        ''' <summary>Closing by hand only hides the set, so that it can be shown again.</summary>
        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            If e.CloseReason = CloseReason.UserClosing Then
                e.Cancel = True
                Hide()
            End If
            MyBase.OnFormClosing(e)
        End Sub
    End Class

    ''' <summary>One tab of a palette set; its Name is the tab's title.</summary>
    Public Class Palette
        Inherits TabPage

        Public Sub New(title As String)
            MyBase.New(title)
            Name = title
        End Sub
    End Class

    Public Class PaletteActivatedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Activated As Palette

        Public Sub New(activated As TabPage)
            Me.Activated = CType(activated, Palette)
        End Sub
    End Class

End Namespace
