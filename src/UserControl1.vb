''' <summary>
''' Empty class; PaletteCommands adds an instance as tab "Reiter 1", widening the palette set to
''' 320.
''' </summary>
Public Class UserControl1

End Class
