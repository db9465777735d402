''' <summary>
''' Declares a form class that adds no code of its own.
''' </summary>
Public Class OutputTextHelpForm

End Class
