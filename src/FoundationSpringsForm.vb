''' <summary>
''' Declares an empty public class that adds no fields, methods or event handlers.
''' </summary>
Public Class FoundationSpringsForm

End Class
