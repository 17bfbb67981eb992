''' <summary>
''' Declares the class with no fields, methods or handlers of its own.
''' </summary>
Public Class QuickHelp

End Class
