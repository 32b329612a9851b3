''' <summary>
''' Empty options form class; its body declares no members or handlers.
''' </summary>
Public Class Frm_Options

End Class
