' Deletes a saved project and all its rows from the database after the user picks it and confirms.
' The handler closes every MDI child window and shows the start screen. It then fills Dialog18's
' combo box with project names read from the Inelastic table and shows that dialog modally. On OK
' with a selection and a Yes answer, it runs eighteen parameterized DELETE statements, one per
' table, on the shared connection myConn. That connection is opened and closed separately around
' the list query and around the deletions, so it is closed again before the handler ends.
Imports System.Data.OleDb

Partial Public Class Struct
    Inherits System.Windows.Forms.Form

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click

        Dim frm As Form
        ' Each open MDI child is closed and the toolbar and two menu items are disabled inside the
        ' loop, so when no child window is open those controls keep whatever state they had.
        For Each frm In Me.MdiChildren
            frm.Close()

            ToolStrip.Enabled = False
            ViewGeneratedDataFileToolStripMenuItem.Enabled = False
            FundationSpringsToolStripMenuItem.Enabled = False
        Next

        ' The start screen becomes a child of this form, taking the place of the windows just
        ' closed.
        StartScreen.MdiParent = Me
        StartScreen.Text = "Start"
        StartScreen.Show()

        ' Clearing first keeps names from an earlier run of this handler from being listed twice.
        Dialog18.ComboBox1.Items.Clear()

        Dim selectStr As String
        ' Only rows whose Col_Num holds the text '1' are listed, sorted by name; a project with
        ' several such rows would appear once per row.
        selectStr = "Select * from Inelastic Where Col_Num = '1' Order by Project_Name"

        Dim cmd As OleDbCommand = New OleDbCommand(selectStr, myConn)
        ' Opened here and closed in the Finally block, so the connection is closed again before
        ' the deletions reopen it.
        myConn.Open()
        Dim queryDataReader As OleDb.OleDbDataReader = Nothing

        'Put data into the combo box.
        Try
            queryDataReader = cmd.ExecuteReader()
            While queryDataReader.Read
                ' Rows with a null name are skipped, because CStr would throw on a DBNull value.
                If IsDBNull(queryDataReader("Project_Name")) Then Continue While
                Dim myProject As String = CStr(queryDataReader("Project_Name"))
                Dialog18.ComboBox1.Items.Add(myProject)
            End While
        Catch ex As Exception
            ' A read error keeps the names already added, so the user can still pick from a
            ' partial list.
            MsgBox("                    The project list could not be read completely.                    ", MsgBoxStyle.Exclamation)
        Finally
            If queryDataReader IsNot Nothing Then queryDataReader.Close()
            myConn.Close()

        End Try
        ' Blank text so that no project appears preselected when the dialog opens.
        Dialog18.ComboBox1.Text = ""


        Dialog18.ShowDialog()

        If Dialog18.DialogResult = Windows.Forms.DialogResult.OK Then

            ' When OK is pressed with nothing selected, the dialog is shown once more; the result
            ' of that second showing is not compared with OK, only the selection is tested below.
            If Dialog18.ComboBox1.SelectedItem Is Nothing Then
                MsgBox("                    Please Select a Project Name.                    ", MsgBoxStyle.Information)
                Dialog18.ShowDialog()
            End If

            ' The empty branch means that with still no selection nothing is deleted and control
            ' falls through to the Cancel check.
            If Dialog18.ComboBox1.SelectedItem Is Nothing Then
            Else
                ' projectName is a class-level field, so the chosen name stays set on the form
                ' after this handler returns.
                projectName = Dialog18.ComboBox1.SelectedItem.ToString

                Dim q As MsgBoxResult
                q = (MsgBox("                    Do you really want to delete " + projectName + "?                    ", MsgBoxStyle.YesNo))

                If q = MsgBoxResult.Yes Then

                    Try
                        Dim sqlStmt0 As String
                        Dim sqlStmt1 As String
                        Dim sqlStmt2 As String
                        Dim sqlStmt3 As String
                        Dim sqlStmt4 As String
                        Dim sqlStmt5 As String
                        Dim sqlStmt6 As String
                        Dim sqlStmt7 As String
                        Dim sqlStmt8 As String
                        Dim sqlStmt9 As String
                        Dim sqlStmt10 As String
                        Dim sqlStmt11 As String
                        Dim sqlStmt12 As String
                        Dim sqlStmt13 As String
                        Dim sqlStmt14 As String
                        Dim sqlStmt15 As String
                        Dim sqlStmt16 As String
                        Dim sqlStmt17 As String

                        ' Each statement has one positional placeholder, and OLE DB binds
                        ' parameters by position, so the name passed to AddWithValue below serves
                        ' only as a label.
                        sqlStmt0 = "Delete * from Cosines Where Project_Name = ? "
                        sqlStmt1 = "Delete * from Coordinates Where Project_Name = ? "
                        sqlStmt2 = "Delete * from Restraints Where Project_Name = ? "
                        sqlStmt3 = "Delete * from Condensation Where Project_Name = ? "
                        ' The table name is bracketed so that Constraints is taken as an
                        ' identifier and not as an SQL keyword.
                        sqlStmt4 = "Delete * from [Constraints] Where Project_Name = ? "
                        sqlStmt5 = "Delete * from Material Where Project_Name = ? "
                        sqlStmt6 = "Delete * from Material_IREV Where Project_Name = ? "
                        sqlStmt7 = "Delete * from Element Where Project_Name = ? "
                        sqlStmt8 = "Delete * from SOL01_Joint Where Project_Name = ? "
                        sqlStmt9 = "Delete * from SOL01_Element Where Project_Name = ? "
                        sqlStmt10 = "Delete * from SOL04_OutputOpt Where Project_Name = ? "
                        sqlStmt11 = "Delete * from SOL04_Joint Where Project_Name = ? "
                        sqlStmt12 = "Delete * from SOL04_Element Where Project_Name = ? "
                        sqlStmt13 = "Delete * from SOL04_Factor Where Project_Name = ? "
                        sqlStmt14 = "Delete * from Project_Info Where Project_Name = ? "
                        sqlStmt15 = "Delete * from DeadLoad Where Project_Name = ? "
                        ' The project list is built from Inelastic, so if a failure stops the
                        ' sequence before this statement, the name is still offered the next time
                        ' the handler runs.
                        sqlStmt16 = "Delete * from Inelastic Where Project_Name = ? "
                        sqlStmt17 = "Delete * from Template Where Project_Name = ? "


                        Dim cmdCOS As OleDbCommand = New OleDbCommand(sqlStmt0, myConn)
                        Dim cmdCOO As OleDbCommand = New OleDbCommand(sqlStmt1, myConn)
                        Dim cmdRES As OleDbCommand = New OleDbCommand(sqlStmt2, myConn)
                        Dim cmdCON As OleDbCommand = New OleDbCommand(sqlStmt3, myConn)
                        Dim cmdCNS As OleDbCommand = New OleDbCommand(sqlStmt4, myConn)
                        Dim cmdMAT As OleDbCommand = New OleDbCommand(sqlStmt5, myConn)
                        Dim cmdMatIREV As OleDbCommand = New OleDbCommand(sqlStmt6, myConn)
                        Dim cmdELE As OleDbCommand = New OleDbCommand(sqlStmt7, myConn)
                        Dim cmdSOL01J As OleDbCommand = New OleDbCommand(sqlStmt8, myConn)

                        Dim cmdSOL01E As OleDbCommand = New OleDbCommand(sqlStmt9, myConn)
                        Dim cmdSOL04OOpt As OleDbCommand = New OleDbCommand(sqlStmt10, myConn)
                        Dim cmdSOL04J As OleDbCommand = New OleDbCommand(sqlStmt11, myConn)
                        Dim cmdSOL04E As OleDbCommand = New OleDbCommand(sqlStmt12, myConn)
                        Dim cmdSOL04F As OleDbCommand = New OleDbCommand(sqlStmt13, myConn)
                        Dim cmdProjInfo As OleDbCommand = New OleDbCommand(sqlStmt14, myConn)
                        Dim cmdDeadLoad As OleDbCommand = New OleDbCommand(sqlStmt15, myConn)
                        Dim cmdInelastic As OleDbCommand = New OleDbCommand(sqlStmt16, myConn)
                        Dim cmdTemplate As OleDbCommand = New OleDbCommand(sqlStmt17, myConn)

                        cmdCOS.CommandType = CommandType.Text
                        cmdCOO.CommandType = CommandType.Text
                        cmdRES.CommandType = CommandType.Text
                        cmdCON.CommandType = CommandType.Text
                        cmdCNS.CommandType = CommandType.Text
                        cmdMAT.CommandType = CommandType.Text
                        cmdMatIREV.CommandType = CommandType.Text
                        cmdELE.CommandType = CommandType.Text
                        cmdSOL01J.CommandType = CommandType.Text

                        cmdSOL01E.CommandType = CommandType.Text
                        cmdSOL04OOpt.CommandType = CommandType.Text
                        cmdSOL04J.CommandType = CommandType.Text
                        cmdSOL04E.CommandType = CommandType.Text
                        cmdSOL04F.CommandType = CommandType.Text
                        cmdProjInfo.CommandType = CommandType.Text
                        cmdDeadLoad.CommandType = CommandType.Text
                        cmdInelastic.CommandType = CommandType.Text
                        cmdTemplate.CommandType = CommandType.Text

                        ' Every command receives the same single value; choosing "Bridge1", for
                        ' example, makes all eighteen statements delete the rows where
                        ' Project_Name equals "Bridge1".
                        For Each deleteCmd As OleDbCommand In New OleDbCommand() {cmdCOS, cmdCOO, cmdRES, cmdCON, cmdCNS, cmdMAT, cmdMatIREV, cmdELE, cmdSOL01J, cmdSOL01E, cmdSOL04OOpt, cmdSOL04J, cmdSOL04E, cmdSOL04F, cmdProjInfo, cmdDeadLoad, cmdInelastic, cmdTemplate}
                            deleteCmd.Parameters.AddWithValue("Project_Name", projectName)
                        Next

                        ' The statements run in this fixed order on one open connection; the first
                        ' exception skips the remaining ones and goes to the Catch block, and
                        ' deletions that already ran stay in effect.
                        myConn.Open()
                        cmdCOS.ExecuteNonQuery()
                        cmdCOO.ExecuteNonQuery()
                        cmdRES.ExecuteNonQuery()
                        cmdCON.ExecuteNonQuery()
                        cmdCNS.ExecuteNonQuery()
                        cmdMAT.ExecuteNonQuery()
                        cmdMatIREV.ExecuteNonQuery()
                        cmdELE.ExecuteNonQuery()
                        cmdSOL01J.ExecuteNonQuery()

                        cmdSOL01E.ExecuteNonQuery()
                        cmdSOL04OOpt.ExecuteNonQuery()
                        cmdSOL04J.ExecuteNonQuery()
                        cmdSOL04E.ExecuteNonQuery()
                        cmdSOL04F.ExecuteNonQuery()
                        cmdProjInfo.ExecuteNonQuery()
                        cmdDeadLoad.ExecuteNonQuery()
                        cmdInelastic.ExecuteNonQuery()
                        cmdTemplate.ExecuteNonQuery()
                        myConn.Close()

                        ' The success message is shown even if no table held matching rows,
                        ' because the counts returned by ExecuteNonQuery are not checked.
                        MsgBox("                    " + projectName + " has been deleted.                   ")
                    Catch ex As Exception
                        MsgBox("                    Process  Not  Completed  !                    ")
                        ' Closing here leaves the connection closed after a failure, so a later
                        ' run of this handler can open it again.
                        myConn.Close()
                    End Try
                Else

                    ' Answering No leaves the handler with nothing deleted.
                    Exit Sub

                End If

            End If
            ' This can only be true after the second showing of the dialog was cancelled. Exiting
            ' here has the same effect as reaching the end of the method.
            If Dialog18.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If

    End Sub

End Class
