Imports OWC11

Partial Public Class BCFix4PForm
  Inherits System.Windows.Forms.Form

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"

  ''' <summary>
  ''' Built once at construction from DBLocation; assigning DBLocation afterwards leaves this string
  ''' unchanged.
  ''' </summary>
  Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"

  Private saveNewFail As Integer = 0
  Private saveOldFail As Integer = 0

  Public Sub New()
    InitializeComponent()
    ' Under Mono a form placed in an MDI parent takes the parent's BindingContext, and its
    ' bound fields then never show their rows; a context of its own keeps them bound.
    Me.BindingContext = New BindingContext()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Skipped when called from the finalizer or when the designer created no components.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

End Class        ' BCFix4P class
