' Event handlers for this form's help and shear buttons. Buttons 14–16 each open a help form and
' point its embedded browser at a page under the Help1 folder in the application directory. Button
' 17 totals load values from text boxes and the dead load grid, picks a span length and shows
' Dialog39 modally. Button 18 passes the same span index and V1 value to Dialog40.
Partial Public Class SELLEZOFix6CBForm
    Inherits System.Windows.Forms.Form

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        'Help Button to do with the loads
        If LoadHelpForm.ShowInTaskbar = True Then LoadHelpForm.Close()
        LoadHelpForm.Show()
        ' The path is the executable's directory joined with a relative path, so the page loads
        ' only if Help1 sits beside the executable.
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If CapBeamPropertiesForm.ShowInTaskbar = True Then CapBeamPropertiesForm.Close()
        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ColumnPropertiesForm.ShowInTaskbar = True Then ColumnPropertiesForm.Close()
        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\ColumnProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()

    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        ' Val returns 0 for blank or non-numeric text, so empty boxes add nothing to M1.
        Dim M1 As Double = (Val(TextBox69.Text) + Val(TextBox70.Text) + Val(TextBox71.Text) + Val(TextBox72.Text) + Val(C5TextBox.Text) + Val(C6TextBox.Text) + Val(TextBox78.Text) + Val(TextBox79.Text))
        ' Each pair is multiplied before summing; for example 2 and 3 add 6 to M2.
        Dim M2 As Double = Val(TextBox5.Text) * Val(TextBox73.Text) + Val(TextBox6.Text) * Val(TextBox74.Text) + Val(TextBox7.Text) * Val(TextBox75.Text) + Val(TextBox8.Text) * Val(TextBox76.Text) + Val(TextBox9.Text) * Val(TextBox77.Text) + Val(S6TextBox.Text) * Val(W6TextBox.Text) + Val(S7TextBox.Text) * Val(W7TextBox.Text)
        Dim i As Integer
        Dim Y38 As Double
        ' Adds the third-column value of every dead load row.
        For i = 0 To DeadLoadDataGridView.RowCount - 1
            Y38 += DeadLoadDataGridView.Rows(i).Cells(2).Value
        Next
        ' For example, M1 = 10, M2 = 20 and Y38 = 30 show 10.
        Dialog39.TextBox1.Text = (M1 + M2 + Y38) / 6
        ' Values of TextBox68 other than "1" to "6" leave LTextBox unchanged.
        If TextBox68.Text = "1" Then Dialog39.LTextBox.Text = TextBox1.Text
        If TextBox68.Text = "2" Then Dialog39.LTextBox.Text = TextBox2.Text
        If TextBox68.Text = "3" Then Dialog39.LTextBox.Text = TextBox3.Text
        If TextBox68.Text = "4" Then Dialog39.LTextBox.Text = TextBox4.Text
        If TextBox68.Text = "5" Then Dialog39.LTextBox.Text = L5TextBox.Text
        If TextBox68.Text = "6" Then Dialog39.LTextBox.Text = L6TextBox.Text
        Dialog39.TextBox15.Text = TextBox68.Text
        Dialog39.TextBox16.Text = V1TextBox.Text
        Dialog39.Text = Text
        ' Blocks until the dialog closes.
        Dialog39.ShowDialog()
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Unlike Button17, no total is computed here.
        Dialog40.TextBox15.Text = TextBox68.Text
        Dialog40.TextBox16.Text = V1TextBox.Text
        Dialog40.Text = Text
        Dialog40.ShowDialog()
    End Sub

End Class
