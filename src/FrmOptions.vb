''' <summary>
''' Declares the options form class, which holds no code of its own.
''' </summary>
Public Class FrmOptions

End Class
