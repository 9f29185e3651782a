''' <summary>
''' Runs the plug-in's palette command as the host would and checks, through the form and its tab
''' control, that one shared palette set is shown and resized by its tabs.
''' </summary>
Public Class PaletteCommandsTest

    ''' <summary>The command `test`, run again, also from a second drawing's instance, shows one set whose tabs set its width.</summary>
    <Fact>
    Public Sub TestCommandShowsOnePaletteSetWhoseTabsSetItsWidth()
        Dim commands As New ClassLibrary2.PaletteCommands
        commands.main()
        Dim paletteSet = Application.OpenForms.OfType(Of PaletteSet)().Single()
        ' Hiding the set first proves that running the command again shows it.
        paletteSet.Visible = False
        commands.main()
        ' A fresh instance stands for a second drawing's command object, yet must reach the same
        ' set.
        Call New ClassLibrary2.PaletteCommands().main()

        Assert.Same(paletteSet, Application.OpenForms.OfType(Of PaletteSet)().Single())
        Assert.True(paletteSet.Visible)
        Assert.Equal("PaletteSet", paletteSet.Name)
        Dim tabs = paletteSet.Controls.OfType(Of TabControl)().Single()
        Assert.Equal({"Reiter 1", "Reiter 2"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(page) page.Text))
        Assert.IsType(Of ClassLibrary2.UserControl1)(tabs.TabPages(0).Controls.Cast(Of Control)().Single())
        Assert.IsType(Of ClassLibrary2.UserControl2)(tabs.TabPages(1).Controls.Cast(Of Control)().Single())

        Dim height = paletteSet.Height
        ' Selecting a tab raises PaletteActivated through the Selected event; only the width may
        ' change.
        tabs.SelectedIndex = 1
        Assert.Equal(New Drawing.Size(220, height), paletteSet.Size)
        tabs.SelectedIndex = 0
        Assert.Equal(New Drawing.Size(320, height), paletteSet.Size)
    End Sub

End Class
