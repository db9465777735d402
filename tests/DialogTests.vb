Imports System.IO
Imports Instruct

Public Class DialogTests

    ''' <summary>File > New > Dialog41 kind (1 concrete, 2 steel) > Dialog30 or Dialog3 type > Dialog16 name.</summary>
    Private Shared Function NewModel(main As Struct, kind As Integer, name As String, chooseType As Action(Of Form)) As Form
        ' Each lambda answers one modal dialog, given in the order File > New shows them, so the
        ' kind, type and name choices reach the first, second and third window in turn.
        Using New ModalAnswers(Sub(d)
                                   ' Both radio buttons are set from kind, so kind 1 checks only
                                   ' RadioButton1 and kind 2 only RadioButton2; any other kind
                                   ' leaves both unchecked.
                                   DirectCast(d, Dialog41).RadioButton1.Checked = (kind = 1)
                                   DirectCast(d, Dialog41).RadioButton2.Checked = (kind = 2)
                                   ' Setting DialogResult closes the modal dialog with OK, so File
                                   ' > New goes on to the next dialog.
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   ' The caller's lambda casts the window to the type dialog it
                                   ' expects (Dialog30 for concrete, Dialog3 for steel) and picks
                                   ' its options before OK is set here.
                                   chooseType(d)
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   DirectCast(d, Dialog16).TextBox1.Text = name
                                   d.DialogResult = DialogResult.OK
                               End Sub)
            ' The click runs the whole File > New sequence before it returns, so the answers must
            ' stay in place until then, which the Using block ensures.
            main.NewToolStripMenuItem.PerformClick()
        End Using
        ' The model form that File > New opened is the main window's active MDI child; this is
        ' Nothing if no child was opened.
        Return main.ActiveMdiChild
    End Function

    ''' <summary>
    ''' Reads a field of column 1's Inelastic row straight from the database, so the assertions
    ''' check what was saved rather than what the form shows.
    ''' </summary>
    Private Shared Function Column(project As String, name As String) As String
        Dim data As New AccessDatabase1DataSet
        Call New AccessDatabase1DataSetTableAdapters.InelasticTableAdapter().FillByColNum(data.Inelastic, project, "1")
        ' Rows(0) throws if the project has no column-1 row; the value comes back as text, so a
        ' number is compared as its string form.
        Return data.Inelastic.Rows(0)(name).ToString()
    End Function

    Private Shared Function Coefficients(form As Form) As String()
        ' Controls.Find with True also searches nested containers; (0) takes the first match and
        ' throws if a box is missing. The result is ordered A0, A1, A2, A3.
        Return {"TextBox50", "TextBox51", "TextBox66", "TextBox67"}.Select(Function(n) form.Controls.Find(n, True)(0).Text).ToArray()
    End Function

    <Fact>
    Public Sub ColumnOptionDialogsLandTheirValuesInTheModel()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim concrete = NewModel(main, 1, "C1", Sub(d)
                                                                 Dim c = DirectCast(d, Dialog30)
                                                                 c.RadioButton1.Checked = True
                                                                 c.RadioButton7.Checked = True
                                                                 c.RadioButton10.Checked = True
                                                             End Sub)
                       ' The concrete kind with RadioButton1, RadioButton7 and RadioButton10 on
                       ' Dialog30 must open a SELLEZOFix1CBForm.
                       Assert.IsType(Of SELLEZOFix1CBForm)(concrete)

                       ' Dialog32: seven points on M = 100 + 2P - 0.01P^2 + 0.0001P^3 give back A0-A3.
                       Using New ModalAnswers(Sub(d)
                                                  ' A cubic has four coefficients, so seven exact
                                                  ' points more than fix it, and a cubic fit through
                                                  ' them must return 100, 2, -0.01 and 0.0001. For i =
                                                  ' 1, P = 100 and M = 100 + 200 - 100 + 100 = 300.
                                                  For i = 1 To 7
                                                      Dim p As Double = 100 * i
                                                      ' TextBox1 to TextBox7 take P, and TextBox8 to
                                                      ' TextBox14 take the M of the same point (i + 7).
                                                      d.Controls.Find("TextBox" & i, True)(0).Text = p.ToString()
                                                      d.Controls.Find("TextBox" & (i + 7), True)(0).Text = (100 + 2 * p - 0.01 * p ^ 2 + 0.0001 * p ^ 3).ToString()
                                                  Next
                                                  DirectCast(d, Dialog32).OK_Button.PerformClick()
                                              End Sub)
                           Handler(concrete, "Button7_Click")
                       End Using
                       ' The form shows nonzero coefficients in scientific notation with six
                       ' decimals, so 2 becomes 2.000000E+00.
                       Assert.Equal({"1.000000E+02", "2.000000E+00", "-1.000000E-02", "1.000000E-04"}, Coefficients(concrete))
                       ' The fit also reaches the database: once the dialog's OK has run, column
                       ' 1's Inelastic row holds 300 in PA3.
                       Assert.Equal("300", Column("C1", "PA3"))

                       ' Dialog40 saves both ends of the column and shows them again next time
                       ' (the same default instance: each showing gets its own answers).
                       Dim shown As String() = Nothing
                       Using New ModalAnswers(Sub(d)
                                                  Dim c = DirectCast(d, Dialog40)
                                                  ' Index 0 reads back as Yes and index 1 as No, as
                                                  ' the second showing below records.
                                                  c.ComboBox1.SelectedIndex = 0
                                                  c.PTIITextBox.Text = "0.2"
                                                  c.ComboBox2.SelectedIndex = 1
                                                  c.OK_Button.PerformClick()
                                              End Sub)
                           ' The first showing sets and confirms the values; the second only reads
                           ' and cancels, so whatever it shows must have come from the save.
                           Handler(concrete, "Button18_Click")
                       End Using
                       Using New ModalAnswers(Sub(d)
                                                  Dim c = DirectCast(d, Dialog40)
                                                  ' Each GroupBox's enabled state follows its combo:
                                                  ' Yes leaves GroupBox1 enabled, and No disables
                                                  ' GroupBox2.
                                                  shown = {c.ComboBox1.Text, c.PTIITextBox.Text, c.GroupBox1.Enabled.ToString(), c.ComboBox2.Text, c.GroupBox2.Enabled.ToString()}
                                                  c.Cancel_Button.PerformClick()
                                              End Sub)
                           Handler(concrete, "Button18_Click")
                       End Using
                       Assert.Equal({"Yes", "0.2", "True", "No", "False"}, shown)
                       ' Yes is stored as 1 and No as 0 in ENDI and ENDJ, while PTII keeps the
                       ' typed 0.2.
                       Assert.Equal({"1", "0.2", "0"}, {Column("C1", "ENDI"), Column("C1", "PTII"), Column("C1", "ENDJ")})

                       ' Dialog42: A0-A3 entered there land in the model form.
                       Dim steel = NewModel(main, 2, "S1", Sub(d)
                                                               Dim s = DirectCast(d, Dialog3)
                                                               s.RadioButton1.Checked = True
                                                               s.RadioButton7.Checked = True
                                                               s.RadioButton9.Checked = True
                                                           End Sub)
                       ' The steel kind with Dialog3's RadioButton1, 7 and 9 opens a BCFix4PForm;
                       ' the cast throws otherwise.
                       Dim pile = DirectCast(steel, BCFix4PForm)
                       ' These values are typed on the model form before the dialog opens, so the
                       ' test can check that the dialog shows them.
                       pile.TextBox46.Text = "1000"
                       pile.TextBox48.Text = "500"
                       Using New ModalAnswers(Sub(d)
                                                  Dim c = DirectCast(d, Dialog42)
                                                  shown = {c.TextBox46.Text, c.TextBox48.Text}
                                                  c.TextBox50.Text = "1190"
                                                  c.TextBox51.Text = "0"
                                                  c.TextBox66.Text = "-0.00476"
                                                  c.TextBox67.Text = "0"
                                                  c.OK_Button.PerformClick()
                                              End Sub)
                           Handler(pile, "Button7_Click")
                       End Using
                       ' Dialog42 showed the form's TextBox46 and TextBox48 values, captured
                       ' before the test's edits.
                       Assert.Equal({"1000", "500"}, shown)
                       ' Zero coefficients come back as a plain 0, while nonzero ones take the
                       ' six-decimal scientific form, so 1190 becomes 1.190000E+03.
                       Assert.Equal({"1.190000E+03", "0", "-4.760000E-03", "0"}, Coefficients(pile))
                       main.Dispose()
                   End Sub)
    End Sub

    <Fact>
    Public Sub HelpButtonOpensItsHelpFormOnAShippedPage()
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim steel = NewModel(main, 2, "S1", Sub(d)
                                                               Dim s = DirectCast(d, Dialog3)
                                                               s.RadioButton1.Checked = True
                                                               s.RadioButton7.Checked = True
                                                               s.RadioButton9.Checked = True
                                                           End Sub)
                       ' On a steel bent's form, Button14 must show the LoadHelpForm default
                       ' instance.
                       Handler(steel, "Button14_Click")
                       Assert.True(Global.Instruct.My.MyProject.Forms.LoadHelpForm.Visible)
                       ' Load.htm must exist in a Help1 folder next to the assembly that defines
                       ' Struct, so the help form has a real page to show.
                       Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(GetType(Struct).Assembly.Location), "Help1", "Load.htm")))
                       main.Dispose()
                   End Sub)
    End Sub

End Class
