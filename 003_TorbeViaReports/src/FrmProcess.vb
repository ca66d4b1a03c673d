''' <summary>
''' The window is built entirely in the designer file.
''' </summary>
Public Class FrmProcess

End Class
