''' <summary>
''' Declares an empty public class with no members, state or behavior of its own.
''' </summary>
Public Class GettingStartHelpForm

End Class
