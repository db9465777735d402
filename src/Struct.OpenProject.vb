' Lets the user reopen a saved project. The Open menu handler closes every open child window,
' shows the start screen, fills a picker dialog with project names read from the Inelastic table
' through the shared myConn connection, and waits for a choice. Once a name is chosen it is stored
' in projectName and findType sets f. showModelForm then matches f against a fixed set of form
' names and opens that model form as a child of this window, captioned with the project name. The
' order matters: projectName and f must both be set before showModelForm runs, and the start
' screen stays open until a matching model form replaces it.
Imports AxOWC11
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class Struct
    Inherits System.Windows.Forms.Form

    Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles OpenToolStripMenuItem.Click

        'to ensure that only one form can be opened at a time
        For Each Form In Me.MdiChildren
            Form.Close()
            ' The toolbar and these three menu items are disabled inside the loop, so they change
            ' only when at least one child window was open; with none open they keep whatever
            ' state they had.
            ToolStrip.Enabled = False
            ViewGeneratedDataFileToolStripMenuItem.Enabled = False
            PrintToolStripMenuItem.Enabled = False
            FundationSpringsToolStripMenuItem.Enabled = False
        Next


        ' The start screen is made a child of this window before Show so it opens inside it; it
        ' stays up while the picker is shown and remains the only child if the user cancels.
        StartScreen.MdiParent = Me
        StartScreen.Text = "Start"
        StartScreen.Show()

        ' Clearing both the text and the items first keeps names from an earlier Open from piling
        ' up in the picker on each call.
        Dialog15.ComboBox1.Text = Nothing
        Dialog15.ComboBox1.Items.Clear()
        ' Only rows whose Col_Num holds the text '1' are read, and each such row adds one name, so
        ' two qualifying rows with the same name would list it twice; sorting by Project_Name
        ' makes the picker list alphabetical.
        Dim selectQuery = "Select * from Inelastic Where Col_Num = '1' Order by Project_Name"
        Dim cmdS As New OleDbCommand(selectQuery, myConn)
        Dim drs As OleDbDataReader
        Dim project As String

        ' The connection is opened before the Try and closed again in the Finally, so myConn is
        ' left closed for other code once reading is done.
        myConn.Open()
        Try
            ' Errors from running the query or reading rows land in the empty Catch, so the picker
            ' still opens with whatever names were added before the failure, possibly none.
            drs = cmdS.ExecuteReader()
            While drs.Read
                ' Item returns an Object that is converted to String here; a row with no
                ' Project_Name is skipped. Any other row whose Project_Name cannot be converted
                ' throws, the Catch ends the loop, and the list keeps only the names added before
                ' that row.
                If IsDBNull(drs.Item("Project_Name")) Then Continue While
                project = drs.Item("Project_Name")
                Dialog15.ComboBox1.Items.Add(project)
            End While
        Catch ex As Exception
        Finally
            ' drs is still Nothing when ExecuteReader throws, hence the check; the reader is
            ' closed before its connection.
            If drs IsNot Nothing Then drs.Close()
            myConn.Close()
        End Try

        ' ShowDialog is modal, so the steps below run only after the user has closed the picker.
        Dialog15.ShowDialog()


        If Dialog15.DialogResult = Windows.Forms.DialogResult.OK Then

            ' Pressing OK without choosing a name gives one notice and one more showing of the
            ' picker.
            If Dialog15.ComboBox1.SelectedItem Is Nothing Then
                MsgBox("                    Please Select a Project Name.                    ", MsgBoxStyle.Information)
                ' Only this one retry is offered, and the result of this second showing is not
                ' tested: whichever button closes it, the project opens below if an item is now
                ' selected, and nothing more happens if none is.
                Dialog15.ShowDialog()
            End If

            If Dialog15.ComboBox1.SelectedItem IsNot Nothing Then
                ' projectName is kept in a field rather than a local because showModelForm reads
                ' it as the caption of the form it opens.
                projectName = Dialog15.ComboBox1.SelectedItem.ToString

                ' findType is called only after a project name has been chosen; showModelForm
                ' reads f right after it returns.
                findType()

                showModelForm()

                ' With a model form open the toolbar is turned back on, except
                ' ToolStripDropDownButton6, which stays off; the three menu items disabled in the
                ' close loop are not re-enabled here.
                ToolStrip.Enabled = True
                ToolStripDropDownButton6.Enabled = False
            End If
        End If


        If Dialog15.DialogResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else

        End If

    End Sub

    ''' <summary>
    ''' Opens the model form that f names, captioned with projectName, as a child of this window.
    ''' </summary>
    Private Sub showModelForm()
        ' f must hold one exact form name from the cases below, since Select Case compares whole
        ' strings; a new model form needs its own case here as well as a value that findType can
        ' set.
        Select Case f
            ' The first two cases put focus on TextBox1; every later case uses ModelRichTextBox
            ' instead, so any form added further down must have a control by that name.
            Case "CirMCForm"
                ' In each case the start screen is closed first, so it goes away only when f names
                ' a known form.
                StartScreen.Close()
                CirMCForm.Text = projectName
                ' MdiParent is set before Show so the form opens inside this window rather than as
                ' a separate top-level window.
                CirMCForm.MdiParent = Me
                CirMCForm.TextBox1.Select()
                CirMCForm.Show()
            Case "RectMCForm"
                StartScreen.Close()
                RectMCForm.Text = projectName
                RectMCForm.MdiParent = Me
                RectMCForm.TextBox1.Select()
                RectMCForm.Show()

            ' The 5P and 4P forms come in threes per stem, with case strings ending in PDHForm,
            ' PHForm and PForm; each ending needs its own case because matching is on the whole
            ' string.
            Case "SELLEZOFlex5PDHForm"
                StartScreen.Close()
                SELLEZOFlex5PDHForm.Text = projectName
                SELLEZOFlex5PDHForm.MdiParent = Me
                SELLEZOFlex5PDHForm.ModelRichTextBox.Select()
                SELLEZOFlex5PDHForm.Show()
            Case "SELLEZOFlex5PHForm"
                StartScreen.Close()
                SELLEZOFlex5PHForm.Text = projectName
                SELLEZOFlex5PHForm.MdiParent = Me
                SELLEZOFlex5PHForm.ModelRichTextBox.Select()
                SELLEZOFlex5PHForm.Show()
            Case "SELLEZOFlex5PForm"
                StartScreen.Close()
                SELLEZOFlex5PForm.Text = projectName
                SELLEZOFlex5PForm.MdiParent = Me
                SELLEZOFlex5PForm.ModelRichTextBox.Select()
                SELLEZOFlex5PForm.Show()


            Case "BCFlex5PDHForm"
                StartScreen.Close()
                BCFlex5PDHForm.Text = projectName
                BCFlex5PDHForm.MdiParent = Me
                BCFlex5PDHForm.ModelRichTextBox.Select()
                BCFlex5PDHForm.Show()
            Case "BCFlex5PHForm"
                StartScreen.Close()
                BCFlex5PHForm.Text = projectName
                BCFlex5PHForm.MdiParent = Me
                BCFlex5PHForm.ModelRichTextBox.Select()
                BCFlex5PHForm.Show()
            Case "BCFlex5PForm"
                StartScreen.Close()
                BCFlex5PForm.Text = projectName
                BCFlex5PForm.MdiParent = Me
                BCFlex5PForm.ModelRichTextBox.Select()
                BCFlex5PForm.Show()


            Case "SELLEZOFix5PDHForm"
                StartScreen.Close()
                SELLEZOFix5PDHForm.Text = projectName
                SELLEZOFix5PDHForm.MdiParent = Me
                SELLEZOFix5PDHForm.ModelRichTextBox.Select()
                SELLEZOFix5PDHForm.Show()
            Case "SELLEZOFix5PHForm"
                StartScreen.Close()
                SELLEZOFix5PHForm.Text = projectName
                SELLEZOFix5PHForm.MdiParent = Me
                SELLEZOFix5PHForm.ModelRichTextBox.Select()
                SELLEZOFix5PHForm.Show()
            Case "SELLEZOFix5PForm"
                StartScreen.Close()
                SELLEZOFix5PForm.Text = projectName
                SELLEZOFix5PForm.MdiParent = Me
                SELLEZOFix5PForm.ModelRichTextBox.Select()
                SELLEZOFix5PForm.Show()


            Case "BCFix5PDHForm"
                StartScreen.Close()
                BCFix5PDHForm.Text = projectName
                BCFix5PDHForm.MdiParent = Me
                BCFix5PDHForm.ModelRichTextBox.Select()
                BCFix5PDHForm.Show()
            Case "BCFix5PHForm"
                StartScreen.Close()
                BCFix5PHForm.Text = projectName
                BCFix5PHForm.MdiParent = Me
                BCFix5PHForm.ModelRichTextBox.Select()
                BCFix5PHForm.Show()
            Case "BCFix5PForm"
                StartScreen.Close()
                BCFix5PForm.Text = projectName
                BCFix5PForm.MdiParent = Me
                BCFix5PForm.ModelRichTextBox.Select()
                BCFix5PForm.Show()


            ' The 4P cases repeat the 5P pattern for the same SELLEZOFlex, SELLEZOFix, BCFix and
            ' BCFlex stems, listed in a different order; the order has no effect because at most
            ' one case can match.
            Case "SELLEZOFlex4PDHForm"
                StartScreen.Close()
                SELLEZOFlex4PDHForm.Text = projectName
                SELLEZOFlex4PDHForm.MdiParent = Me
                SELLEZOFlex4PDHForm.ModelRichTextBox.Select()
                SELLEZOFlex4PDHForm.Show()
            Case "SELLEZOFlex4PHForm"
                StartScreen.Close()
                SELLEZOFlex4PHForm.Text = projectName
                SELLEZOFlex4PHForm.MdiParent = Me
                SELLEZOFlex4PHForm.ModelRichTextBox.Select()
                SELLEZOFlex4PHForm.Show()
            Case "SELLEZOFlex4PForm"
                StartScreen.Close()
                SELLEZOFlex4PForm.Text = projectName
                SELLEZOFlex4PForm.MdiParent = Me
                SELLEZOFlex4PForm.ModelRichTextBox.Select()
                SELLEZOFlex4PForm.Show()


            Case "SELLEZOFix4PDHForm"
                StartScreen.Close()
                SELLEZOFix4PDHForm.Text = projectName
                SELLEZOFix4PDHForm.MdiParent = Me
                SELLEZOFix4PDHForm.ModelRichTextBox.Select()
                SELLEZOFix4PDHForm.Show()
            Case "SELLEZOFix4PHForm"
                StartScreen.Close()
                SELLEZOFix4PHForm.Text = projectName
                SELLEZOFix4PHForm.MdiParent = Me
                SELLEZOFix4PHForm.ModelRichTextBox.Select()
                SELLEZOFix4PHForm.Show()
            Case "SELLEZOFix4PForm"
                StartScreen.Close()
                SELLEZOFix4PForm.Text = projectName
                SELLEZOFix4PForm.MdiParent = Me
                SELLEZOFix4PForm.ModelRichTextBox.Select()
                SELLEZOFix4PForm.Show()


            Case "BCFix4PDHForm"
                StartScreen.Close()
                BCFix4PDHForm.Text = projectName
                BCFix4PDHForm.MdiParent = Me
                BCFix4PDHForm.ModelRichTextBox.Select()
                BCFix4PDHForm.Show()
            Case "BCFix4PHForm"
                StartScreen.Close()
                BCFix4PHForm.Text = projectName
                BCFix4PHForm.MdiParent = Me
                BCFix4PHForm.ModelRichTextBox.Select()
                BCFix4PHForm.Show()
            Case "BCFix4PForm"
                StartScreen.Close()
                BCFix4PForm.Text = projectName
                BCFix4PForm.MdiParent = Me
                BCFix4PForm.ModelRichTextBox.Select()
                BCFix4PForm.Show()


            Case "BCFlex4PDHForm"
                StartScreen.Close()
                BCFlex4PDHForm.Text = projectName
                BCFlex4PDHForm.MdiParent = Me
                BCFlex4PDHForm.ModelRichTextBox.Select()
                BCFlex4PDHForm.Show()
            Case "BCFlex4PHForm"
                StartScreen.Close()
                BCFlex4PHForm.Text = projectName
                BCFlex4PHForm.MdiParent = Me
                BCFlex4PHForm.ModelRichTextBox.Select()
                BCFlex4PHForm.Show()
            Case "BCFlex4PForm"
                StartScreen.Close()
                BCFlex4PForm.Text = projectName
                BCFlex4PForm.MdiParent = Me
                BCFlex4PForm.ModelRichTextBox.Select()
                BCFlex4PForm.Show()

            ' The CB forms come in fours per number (SELLEZOFix, SELLEZOFlex, BCFix and BCFlex),
            ' with the number running from 6 down to 1.
            Case "SELLEZOFix6CBForm"
                StartScreen.Close()
                SELLEZOFix6CBForm.Text = projectName
                SELLEZOFix6CBForm.MdiParent = Me
                SELLEZOFix6CBForm.ModelRichTextBox.Select()
                SELLEZOFix6CBForm.Show()
            Case "SELLEZOFlex6CBForm"
                StartScreen.Close()
                SELLEZOFlex6CBForm.Text = projectName
                SELLEZOFlex6CBForm.MdiParent = Me
                SELLEZOFlex6CBForm.ModelRichTextBox.Select()
                SELLEZOFlex6CBForm.Show()
            Case "BCFix6CBForm"
                StartScreen.Close()
                BCFix6CBForm.Text = projectName
                BCFix6CBForm.MdiParent = Me
                BCFix6CBForm.ModelRichTextBox.Select()
                BCFix6CBForm.Show()
            Case "BCFlex6CBForm"
                StartScreen.Close()
                BCFlex6CBForm.Text = projectName
                BCFlex6CBForm.MdiParent = Me
                BCFlex6CBForm.ModelRichTextBox.Select()
                BCFlex6CBForm.Show()

            Case "SELLEZOFix5CBForm"
                StartScreen.Close()
                SELLEZOFix5CBForm.Text = projectName
                SELLEZOFix5CBForm.MdiParent = Me
                SELLEZOFix5CBForm.ModelRichTextBox.Select()
                SELLEZOFix5CBForm.Show()
            Case "SELLEZOFlex5CBForm"
                StartScreen.Close()
                SELLEZOFlex5CBForm.Text = projectName
                SELLEZOFlex5CBForm.MdiParent = Me
                SELLEZOFlex5CBForm.ModelRichTextBox.Select()
                SELLEZOFlex5CBForm.Show()
            Case "BCFix5CBForm"
                StartScreen.Close()
                BCFix5CBForm.Text = projectName
                BCFix5CBForm.MdiParent = Me
                BCFix5CBForm.ModelRichTextBox.Select()
                BCFix5CBForm.Show()
            Case "BCFlex5CBForm"
                StartScreen.Close()
                BCFlex5CBForm.Text = projectName
                BCFlex5CBForm.MdiParent = Me
                BCFlex5CBForm.ModelRichTextBox.Select()
                BCFlex5CBForm.Show()

            Case "SELLEZOFix4CBForm"
                StartScreen.Close()
                SELLEZOFix4CBForm.Text = projectName
                SELLEZOFix4CBForm.MdiParent = Me
                SELLEZOFix4CBForm.ModelRichTextBox.Select()
                SELLEZOFix4CBForm.Show()
            Case "SELLEZOFlex4CBForm"
                StartScreen.Close()
                SELLEZOFlex4CBForm.Text = projectName
                SELLEZOFlex4CBForm.MdiParent = Me
                SELLEZOFlex4CBForm.ModelRichTextBox.Select()
                SELLEZOFlex4CBForm.Show()
            Case "BCFix4CBForm"
                StartScreen.Close()
                BCFix4CBForm.Text = projectName
                BCFix4CBForm.MdiParent = Me
                BCFix4CBForm.ModelRichTextBox.Select()
                BCFix4CBForm.Show()
            Case "BCFlex4CBForm"
                StartScreen.Close()
                BCFlex4CBForm.Text = projectName
                BCFlex4CBForm.MdiParent = Me
                BCFlex4CBForm.ModelRichTextBox.Select()
                BCFlex4CBForm.Show()


            Case "SELLEZOFix3CBForm"
                StartScreen.Close()
                SELLEZOFix3CBForm.Text = projectName
                SELLEZOFix3CBForm.MdiParent = Me
                SELLEZOFix3CBForm.ModelRichTextBox.Select()
                SELLEZOFix3CBForm.Show()
            Case "SELLEZOFlex3CBForm"
                StartScreen.Close()
                SELLEZOFlex3CBForm.Text = projectName
                SELLEZOFlex3CBForm.MdiParent = Me
                SELLEZOFlex3CBForm.ModelRichTextBox.Select()
                SELLEZOFlex3CBForm.Show()
            Case "BCFix3CBForm"
                StartScreen.Close()
                BCFix3CBForm.Text = projectName
                BCFix3CBForm.MdiParent = Me
                BCFix3CBForm.ModelRichTextBox.Select()
                BCFix3CBForm.Show()
            Case "BCFlex3CBForm"
                StartScreen.Close()
                BCFlex3CBForm.Text = projectName
                BCFlex3CBForm.MdiParent = Me
                BCFlex3CBForm.ModelRichTextBox.Select()
                BCFlex3CBForm.Show()


            Case "SELLEZOFix2CBForm"
                StartScreen.Close()
                SELLEZOFix2CBForm.Text = projectName
                SELLEZOFix2CBForm.MdiParent = Me
                SELLEZOFix2CBForm.ModelRichTextBox.Select()
                SELLEZOFix2CBForm.Show()
            Case "SELLEZOFlex2CBForm"
                StartScreen.Close()
                SELLEZOFlex2CBForm.Text = projectName
                SELLEZOFlex2CBForm.MdiParent = Me
                SELLEZOFlex2CBForm.ModelRichTextBox.Select()
                SELLEZOFlex2CBForm.Show()
            Case "BCFix2CBForm"
                StartScreen.Close()
                BCFix2CBForm.Text = projectName
                BCFix2CBForm.MdiParent = Me
                BCFix2CBForm.ModelRichTextBox.Select()
                BCFix2CBForm.Show()
            Case "BCFlex2CBForm"
                StartScreen.Close()
                BCFlex2CBForm.Text = projectName
                BCFlex2CBForm.MdiParent = Me
                BCFlex2CBForm.ModelRichTextBox.Select()
                BCFlex2CBForm.Show()


            Case "SELLEZOFix1CBForm"
                StartScreen.Close()
                SELLEZOFix1CBForm.Text = projectName
                SELLEZOFix1CBForm.MdiParent = Me
                SELLEZOFix1CBForm.ModelRichTextBox.Select()
                SELLEZOFix1CBForm.Show()
            Case "SELLEZOFlex1CBForm"
                StartScreen.Close()
                SELLEZOFlex1CBForm.Text = projectName
                SELLEZOFlex1CBForm.MdiParent = Me
                SELLEZOFlex1CBForm.ModelRichTextBox.Select()
                SELLEZOFlex1CBForm.Show()
            Case "BCFix1CBForm"
                StartScreen.Close()
                BCFix1CBForm.Text = projectName
                BCFix1CBForm.MdiParent = Me
                BCFix1CBForm.ModelRichTextBox.Select()
                BCFix1CBForm.Show()
            ' If f matches none of the cases, the Select ends with no model form shown and the
            ' start screen still open, while OpenFile goes on to turn the toolbar back on
            ' regardless.
            Case "BCFlex1CBForm"
                StartScreen.Close()
                BCFlex1CBForm.Text = projectName
                BCFlex1CBForm.MdiParent = Me
                BCFlex1CBForm.ModelRichTextBox.Select()
                BCFlex1CBForm.Show()
        End Select
    End Sub

End Class
