''' <summary>
''' The MDI child Struct shows, titled "Start", while no project window is open.
''' </summary>
Public Class StartScreen

End Class
