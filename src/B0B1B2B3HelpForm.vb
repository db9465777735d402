''' <summary>
''' Declares a public class that adds no members or behavior of its own.
''' </summary>
Public Class B0B1B2B3HelpForm

End Class
