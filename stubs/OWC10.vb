' Stand-in (shell): the Office Web Components chart, to be filled by the section-analysis work.
Namespace AxOWC10
    Public Class AxChartSpace
        Inherits System.Windows.Forms.Control
    End Class
End Namespace
