''' <summary>
''' Declares the fclsToolTip class; its body adds no members or handlers.
''' </summary>
Public Class fclsToolTip

End Class
