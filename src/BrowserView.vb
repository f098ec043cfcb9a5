''' <summary>
''' Defines an empty class body that adds no members or event handlers.
''' </summary>
Public Class BrowserView

End Class
