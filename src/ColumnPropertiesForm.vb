''' <summary>
''' A help window: its caller navigates WebBrowser1, which fills the form, to a page in Help1.
''' </summary>
Public Class ColumnPropertiesForm

End Class
