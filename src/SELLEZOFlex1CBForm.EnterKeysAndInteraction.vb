Option Strict Off
Option Explicit On
Imports CDO
Imports DBI
Imports ADODB
Imports DAO
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb


Partial Public Class SELLEZOFlex1CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox10 is declared WithEvents so that the Handles clause on TextBox10_KeyDown can bind to
    ''' it. If another TextBox is assigned to this field, that handler moves with the field to the
    ''' new control.
    ''' </summary>
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox52 to TextBox55 make up the B set. Every branch of ComboBox4_SelectionChangeCommitted
    ''' that empties the B set empties all four together, so a partly cleared set never comes from
    ''' that method.
    ''' </summary>
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBox50, TextBox51, TextBox66 and TextBox67 make up the A set. Like the B set, they are
    ''' emptied only as a group of four.
    ''' </summary>
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox

#Region "COMBOBOX AND TEXTBOX CONTROL"

    ''' <summary>
    ''' Handles SelectionChangeCommitted rather than SelectedIndexChanged, so this runs only when
    ''' the user commits a choice. Setting SelectedIndex in code neither prompts nor clears
    ''' anything. Index 0 disables both coefficient groups, 1 enables only the A group (GroupBox2),
    ''' 2 only the B group (GroupBox4), and 3 both. TextBox68_TextChanged repeats the same mapping,
    ''' so the two must be changed together.
    ''' </summary>
    Private Sub ComboBox4_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectionChangeCommitted

        ' Holds the reply of the most recent MsgBox. Each check reads it right after its own
        ' prompt, so an older reply never decides a later step.
        Dim answer As MsgBoxResult
        ' Only TextBox50 and TextBox52 are tested as the sign that a set holds values. Text in the
        ' other three fields of a set causes no prompt on its own. In that case the groups are
        ' disabled here with their text left in place.
        If Me.ComboBox4.SelectedIndex = 0 Then
            ' Example: TextBox50 holds "2" and TextBox52 is empty. The prompt still appears, and
            ' OK empties all eight fields of both sets, including the four B fields that were
            ' already blank.
            If Me.TextBox50.Text <> "" Or Me.TextBox52.Text <> "" Then
                ' vbOK and vbYes are MsgBoxResult constants. The comparisons below are therefore
                ' direct enum checks, even with Option Strict Off.
                answer = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 will be removed !                               ", _
                 MsgBoxStyle.OkCancel)
                ' On Cancel nothing is cleared and neither group is disabled. Both groups keep
                ' their previous enabled state while the combo box already shows index 0.
                If answer = vbOK Then
                    Me.TextBox52.Text = ""
                    Me.TextBox53.Text = ""
                    Me.TextBox54.Text = ""
                    Me.TextBox55.Text = ""
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                    ' The groups are disabled only after their fields are emptied. At index 0 a
                    ' group is never left enabled when the user has agreed to remove its values.
                    GroupBox2.Enabled = False
                    GroupBox4.Enabled = False
                End If
            Else
                ' Neither tested field has text, so no prompt is needed and both groups are
                ' disabled at once.
                GroupBox2.Enabled = False
                GroupBox4.Enabled = False
            End If
        End If

        ' The B set is emptied only after OK, but GroupBox4 is disabled whichever button is
        ' pressed. Declined B values therefore stay in a disabled group.
        If Me.ComboBox4.SelectedIndex = 1 Then
            ' Only TextBox52 is tested for the B set. For example, if TextBox52 is blank but
            ' TextBox53 holds "0.4", no prompt appears and the 0.4 stays.
            If Me.TextBox52.Text <> "" Then
                answer = MsgBox("                            Click 'OK' the values of B0, B1, B2, B3 will be removed !                               ", _
                 MsgBoxStyle.OkCancel)
                If answer = vbOK Then
                    Me.TextBox52.Text = ""
                    Me.TextBox53.Text = ""
                    Me.TextBox54.Text = ""
                    Me.TextBox55.Text = ""
                End If
            End If
            ' GroupBox2 is enabled before the A prompt, so the A fields are editable whichever
            ' answer is given to that prompt.
            GroupBox4.Enabled = False
            GroupBox2.Enabled = True
            ' The A set is kept by default here and is emptied only on Yes.
            If Me.TextBox50.Text <> "" Then
                ' A YesNo box has no Cancel button, so this step always ends with one of two
                ' outcomes: all four A fields kept, or all four emptied.
                answer = MsgBox("                            Would you like to reset the values of A0, A1, A2 and A3 ?                               ", _
                MsgBoxStyle.YesNo)
                If answer = vbYes Then
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                End If
            End If
        End If

        ' Mirror of index 1, with the roles of the A set (TextBox50, 51, 66, 67) and the B set
        ' (TextBox52 to 55) swapped.
        If Me.ComboBox4.SelectedIndex = 2 Then

            ' For index 2, the A set is the one to be removed, and only TextBox50 is tested as its
            ' sign of values.
            If Me.TextBox50.Text <> "" Then
                answer = MsgBox("                            Click 'OK' the values of A0, A1, A2, A3 will be removed !                               ", _
                 MsgBoxStyle.OkCancel)
                If answer = vbOK Then
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                End If
            End If
            ' These two lines run whatever the A prompt returned, so index 2 always ends with only
            ' GroupBox4 enabled.
            GroupBox2.Enabled = False
            GroupBox4.Enabled = True
            ' Here the B set is the one being kept. It is emptied only on Yes, so No leaves all
            ' four B fields as they were.
            If Me.TextBox52.Text <> "" Then
                answer = MsgBox("                            Would you like to reset the values of B0, B1, B2 and B3 ?                               ", _
                MsgBoxStyle.YesNo)
                If answer = vbYes Then
                    Me.TextBox52.Text = ""
                    Me.TextBox53.Text = ""
                    Me.TextBox54.Text = ""
                    Me.TextBox55.Text = ""
                End If
            End If
        End If
        ' Both groups are enabled before the prompt, so they stay editable whichever answer is
        ' given.
        If Me.ComboBox4.SelectedIndex = 3 Then
            GroupBox2.Enabled = True
            GroupBox4.Enabled = True

            ' A single prompt covers both sets. Yes empties both the A set and the B set even if
            ' only one of them held text, for example TextBox52 = "1" with TextBox50 blank.
            If Me.TextBox50.Text <> "" Or Me.TextBox52.Text <> "" Then
                answer = MsgBox("                            Would you like to reset the values of A0, A1, A2, A3  and/or  B0, B1, B2, B3 ?                               ", _
                MsgBoxStyle.YesNo)
                If answer = vbYes Then
                    Me.TextBox50.Text = ""
                    Me.TextBox51.Text = ""
                    Me.TextBox66.Text = ""
                    Me.TextBox67.Text = ""
                    ' Dialog32 and Dialog34 fields 1 to 14 are emptied only in this branch,
                    ' together with both sets; the other indices leave them as they are. Referring
                    ' to them goes through their default form instances, which creates an instance
                    ' if none exists yet.
                    Dialog32.TextBox1.Text = ""
                    ' Button7_Click fills only TextBox15 and TextBox16 of Dialog32 before showing
                    ' it. A form shown with ShowDialog is hidden, not disposed, when closed, so
                    ' these fourteen fields would otherwise keep their earlier entries into the
                    ' next opening.
                    Dialog32.TextBox2.Text = ""
                    Dialog32.TextBox3.Text = ""
                    Dialog32.TextBox4.Text = ""
                    Dialog32.TextBox5.Text = ""
                    Dialog32.TextBox6.Text = ""
                    Dialog32.TextBox7.Text = ""
                    Dialog32.TextBox8.Text = ""
                    Dialog32.TextBox9.Text = ""
                    Dialog32.TextBox10.Text = ""
                    Dialog32.TextBox11.Text = ""
                    Dialog32.TextBox12.Text = ""
                    Dialog32.TextBox13.Text = ""
                    Dialog32.TextBox14.Text = ""
                    ' The B set is emptied between the two dialog blocks. The order of these
                    ' assignments does not matter for the result, because none of them reads
                    ' another field.
                    Me.TextBox52.Text = ""
                    Me.TextBox53.Text = ""
                    Me.TextBox54.Text = ""
                    Me.TextBox55.Text = ""

                    ' Button13_Click fills only TextBox15, TextBox16 and TextBox31 of Dialog34.
                    ' Emptying fields 1 to 14 here is the only step in this file that resets that
                    ' dialog's own entries.
                    Dialog34.TextBox1.Text = ""
                    Dialog34.TextBox2.Text = ""
                    Dialog34.TextBox3.Text = ""
                    Dialog34.TextBox4.Text = ""
                    Dialog34.TextBox5.Text = ""
                    Dialog34.TextBox6.Text = ""
                    Dialog34.TextBox7.Text = ""
                    Dialog34.TextBox8.Text = ""
                    Dialog34.TextBox9.Text = ""
                    Dialog34.TextBox10.Text = ""
                    Dialog34.TextBox11.Text = ""
                    Dialog34.TextBox12.Text = ""
                    Dialog34.TextBox13.Text = ""
                    Dialog34.TextBox14.Text = ""
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the groups' enabled state from the current ComboBox4 selection, with no prompt and
    ''' without clearing any value. Empty combo box text disables both groups. This runs on every
    ''' text change of TextBox68, so it must not clear fields.
    ''' </summary>
    Private Sub TextBox68_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox68.TextChanged

        ' With nothing selected, SelectedIndex is -1 and none of the checks below would match.
        ' Without this branch both groups would keep whatever state they had before.
        If ComboBox4.Text = "" Then
            GroupBox2.Enabled = False
            GroupBox4.Enabled = False
        Else

            ' These are separate Ifs rather than ElseIf. At most one can match, because
            ' SelectedIndex holds a single value. If the combo box has text but SelectedIndex is
            ' -1, no check matches and the groups are left unchanged.
            If Me.ComboBox4.SelectedIndex = 0 Then
                GroupBox2.Enabled = False
                GroupBox4.Enabled = False
            End If
            ' Index 1 enables the A group alone, matching the state that
            ' ComboBox4_SelectionChangeCommitted leaves after its prompts.
            If Me.ComboBox4.SelectedIndex = 1 Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = False
            End If
            If Me.ComboBox4.SelectedIndex = 2 Then
                GroupBox2.Enabled = False
                GroupBox4.Enabled = True
            End If
            ' Index 3 enables both groups, the same state that the commit handler sets before its
            ' reset prompt.
            If Me.ComboBox4.SelectedIndex = 3 Then
                GroupBox2.Enabled = True
                GroupBox4.Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Enter is turned into a Tab keystroke so focus moves to the next control in tab order. The
    ''' field sequence therefore follows the TabIndex values, not the order of these handlers. The
    ''' same body is repeated for each field below.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        ' The empty Catch throws away any exception from SendKeys.Send. If the keystroke cannot be
        ' sent, focus stays where it is and the user sees no error.
        Try

            ' e.SuppressKeyPress and e.Handled are never set, so the Enter key is still processed
            ' by the TextBox after the Tab is queued.
            If e.KeyCode = Keys.Enter Then
                ' SendKeys.Send queues the Tab to the active window. The focus change happens
                ' after this handler returns, not during it.
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This method has no Handles clause, so it responds to keys only when it is attached with
    ''' AddHandler. The Handles list decides which control a handler serves; the method name does
    ''' not.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Like TextBox2_KeyDown, this has no Handles clause and runs only if attached with AddHandler.
    ''' </summary>
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox5 is one of the count fields. showDialog31 and showDialog36 multiply it by TextBox73,
    ''' and Enter here moves on to the next field in tab order.
    ''' </summary>
    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox6 pairs with TextBox74 in the load sum. For example, "4" here and "0.5" there add 2
    ''' to the total.
    ''' </summary>
    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' XsTextBox is bound through its Handles clause, unlike several numbered handlers in this
    ''' region that have none.
    ''' </summary>
    Private Sub XsTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles XsTextBox.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox37_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox38_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox39_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox40_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Button13_Click copies TextBox42's text into Dialog34.TextBox31, so whatever is typed here is
    ''' carried into that dialog as plain text.
    ''' </summary>
    Private Sub TextBox42_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox42.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox43_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox43.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox44_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox44.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox45_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox45.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox46_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox46.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox47_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox47.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox48_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox48.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox50 is the field the commit handler checks to decide whether the A set holds values.
    ''' </summary>
    Private Sub TextBox50_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox50.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox51_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox51.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox52 is the field the commit handler checks to decide whether the B set holds values.
    ''' </summary>
    Private Sub TextBox52_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox52.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox53_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox53.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox54_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox54.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox55_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox55.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox66_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox66.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox78 is added by Val in the load sum. Blank or non-numeric text adds 0 instead of
    ''' raising an error.
    ''' </summary>
    Private Sub TextBox78_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox78.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox69 is the first of the three plain terms in sum1. For example, 10, 2.5 and a blank
    ''' give sum1 = 12.5.
    ''' </summary>
    Private Sub TextBox69_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox69.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' No Handles clause, so Enter in TextBox70 is handled here only if this method is attached
    ''' with AddHandler.
    ''' </summary>
    Private Sub TextBox70_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox71_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox72_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox73 is the unit value multiplied by TextBox5's count. A blank in either field makes
    ''' that product 0.
    ''' </summary>
    Private Sub TextBox73_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox73.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox74 is the unit value multiplied by TextBox6's count in sum2.
    ''' </summary>
    Private Sub TextBox74_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox74.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox75_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBox76_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TextBox79 is the third plain term of sum1, alongside TextBox69 and TextBox78.
    ''' </summary>
    Private Sub TextBox79_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox79.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception

        End Try

    End Sub


#End Region

#Region "Help Form"
    ''' <summary>
    ''' When ShowInTaskbar is True, the existing instance is closed first. A form shown with Show is
    ''' disposed on Close, and a disposed default instance is replaced by a new one on the next
    ''' reference, so Show then opens a fresh window.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click


        ' Reading ShowInTaskbar goes through the default instance, which is created here if none
        ' exists yet. The test itself therefore never fails for lack of a form.
        If StructuralDimensionsForm.ShowInTaskbar = True Then

            StructuralDimensionsForm.Close()
        End If


        ' After the Close above, this reference gets a new default instance, so the help window
        ' opens with no earlier navigation state.
        StructuralDimensionsForm.Show()
        ' The page path is built from the executable's folder, so Help1\StructuralDimensions.htm
        ' must sit beside the program. A missing file shows the browser's error page rather than
        ' raising here.
        StructuralDimensionsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\StructuralDimensions.htm")
        ' Navigate returns before the page has loaded; the browser fills in the page later while
        ' this handler finishes. Show makes the browser control visible in case it was hidden.
        StructuralDimensionsForm.WebBrowser1.Show()


    End Sub

    ''' <summary>
    ''' Same close-then-show pattern as Button4_Click, for LoadHelpForm and Help1\Load.htm.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click


        ' LoadHelpForm is checked and closed through its default instance in the same way as
        ' StructuralDimensionsForm.
        If LoadHelpForm.ShowInTaskbar = True Then

            LoadHelpForm.Close()
        End If

        LoadHelpForm.Show()
        ' Like the other help pages, this path is built from the executable's folder with a
        ' backslash, so it matches the Help1 layout beside the program.
        LoadHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\Load.htm")
        LoadHelpForm.WebBrowser1.Show()

    End Sub

    ''' <summary>
    ''' Same close-then-show pattern as Button4_Click, for CapBeamPropertiesForm and
    ''' Help1\Capbeam.htm.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click


        ' The close-then-show step keeps a single open CapBeamPropertiesForm instead of stacking
        ' several windows.
        If CapBeamPropertiesForm.ShowInTaskbar = True Then

            CapBeamPropertiesForm.Close()
        End If

        CapBeamPropertiesForm.Show()
        CapBeamPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\Capbeam.htm")
        CapBeamPropertiesForm.WebBrowser1.Show()


    End Sub

    ''' <summary>
    ''' Same close-then-show pattern as Button4_Click, for ColumnPropertiesForm and
    ''' Help1\ColumnProperties.htm.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click


        ' Closing first means a second click replaces the open ColumnPropertiesForm window rather
        ' than just bringing it to the front.
        If ColumnPropertiesForm.ShowInTaskbar = True Then

            ColumnPropertiesForm.Close()
        End If

        ColumnPropertiesForm.Show()
        ColumnPropertiesForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\ColumnProperties.htm")
        ColumnPropertiesForm.WebBrowser1.Show()


    End Sub

    ''' <summary>
    ''' Same close-then-show pattern as Button4_Click, for FoundationSpringsForm and
    ''' Help1\FoundationSprings.htm.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click


        ' FoundationSpringsForm follows the same sequence: close if flagged, show, navigate, then
        ' make the browser visible.
        If FoundationSpringsForm.ShowInTaskbar = True Then

            FoundationSpringsForm.Close()
        End If

        FoundationSpringsForm.Show()
        ' The page named here must exist under Help1 beside the executable. A missing file shows
        ' the browser's error page, not an exception.
        FoundationSpringsForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath + "\Help1\FoundationSprings.htm")
        FoundationSpringsForm.WebBrowser1.Show()


    End Sub

#End Region

End Class
