''' <summary>
''' Empty class; PaletteCommands adds an instance as tab "Reiter 2", narrowing the palette set to
''' 220.
''' </summary>
Public Class UserControl2

End Class
