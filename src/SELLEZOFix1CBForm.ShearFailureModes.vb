' Two button handlers copy values from this form into dialogs and show them modally; the first
' also totals several inputs into one load figure.
Option Explicit On

Partial Public Class SELLEZOFix1CBForm

#Region "Code"

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim CFem, CMom, DeadLoad As Double
        ' Val reads blank or non-numeric text as 0, so missing entries add nothing.
        CFem = Val(TextBox69.Text) + Val(TextBox78.Text) + Val(TextBox79.Text)
        CMom = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text)
        ' Adds the third column of every grid row; an empty grid leaves DeadLoad at zero.
        For i = 0 To DeadLoadDataGridView.RowCount - 1
            DeadLoad = DeadLoad + DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next
        Dialog39.TextBox1.Text = CStr(CFem + CMom + DeadLoad)
        Dialog39.LTextBox.Text = TextBox1.Text
        Dialog39.TextBox15.Text = TextBox68.Text
        Dialog39.TextBox16.Text = V1TextBox.Text
        Dialog39.Text = Me.Text
        Dialog39.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the same two fields and caption without computing a total.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dialog40.TextBox15.Text = TextBox68.Text
        Dialog40.TextBox16.Text = V1TextBox.Text
        Dialog40.Text = Me.Text
        Dialog40.ShowDialog()
    End Sub

#End Region

End Class
