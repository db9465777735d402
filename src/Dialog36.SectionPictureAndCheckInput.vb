' Code-behind for a column input dialog: it draws a scaled cross-section of the column from the
' entered sizes and bar counts, checks that every required field is filled, and writes the values
' to the Inelastic row for this project and column. On load it looks up the project's template
' type, fills the bound data set, enables GroupBox1 and starts the drawing. Button3 saves,
' validates, then runs one of the replaceMaterial/runFORTRAN/read/tempFileDelete chains chosen by
' TextBox13 before closing with OK. The form title serves as the project name for both the lookup
' and the update, so it must be set before the dialog loads.
Imports System.Data.OleDb

Partial Public Class Dialog36
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every Dialog36 instance; each method opens it just before its query and closes it
    ''' afterwards, so it is expected to be closed between calls. |DataDirectory| is resolved at run
    ''' time to the application's data folder.
    ''' </summary>
    Shared myConn As New OleDbConnection( _
        "Provider=Microsoft.Jet.OLEDB.4.0; " & _
        "Data Source=|DataDirectory|\AccessDatabase1.mdb")
    Private Sub findType()
        Dim projectN, sSQL As String
        projectN = Me.Text
        ' The row is selected by the form title, so the title must equal Project_Name exactly.
        sSQL = "Select * from Template Where Project_Name = ?"
        Dim command As New OleDbCommand(sSQL, myConn)
        command.Parameters.AddWithValue("@Project_Name", projectN)
        Dim reader As OleDbDataReader

        myConn.Open()
        reader = command.ExecuteReader()
        Try
            ' If several template rows match, the last one read wins; if none match, fType and f
            ' keep their earlier values.
            While reader.Read()
                fType = CStr(reader("Template_Type"))
                f = fType & "Form"
            End While
        Catch ex As Exception
            Throw
        Finally
            reader.Close()
            myConn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The section is drawn with depth (TextBox2) along the x axis and width (TextBox1) along the y
    ''' axis, so the larger of the two becomes 348 pixels. Val turns blank or non-numeric text into
    ''' 0.
    ''' </summary>
    Private Sub pictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim g As Graphics = e.Graphics

        Dim hMax, wMax As Single
        hMax = 348
        wMax = CSng(Val(TextBox1.Text))


        Dim h As Single
        h = CSng(Val(TextBox2.Text))

        Dim sc As Single

        ' Example: width 20 and depth 30 give sc = 348 / 30 = 11.6, so the outline is 348 by 232
        ' pixels and a cover of 2 becomes 23.2.
        If wMax > h Then
            sc = hMax / wMax   'scH better
        Else
            sc = hMax / h
        End If

        Dim cover1, lb1, lbR1, cir As Single
        cover1 = CSng(Val(TextBox3.Text) * sc)
        lbR1 = CSng(Val(TextBox6.Text) * sc)
        lb1 = CSng(Val(TextBox8.Text) * sc)
        cir = CSng(Val(TextBox10.Text) * sc)

        wMax = wMax * sc
        h = h * sc

        g.DrawRectangle(Pens.Red, 0, 0, h, wMax)

        If TextBox2.Text <> "" Then

            g.DrawLine(Pens.Black, 0, wMax / 2, h, wMax / 2)
            g.DrawString(TextBox2.Text & "  inches", Me.Font, Brushes.Black, h * 4 / 10, wMax / 2)
        End If
        ' These four lines form the inner rectangle inset by the cover on every side; bars are
        ' placed against it.
        g.DrawLine(Pens.Red, h - cover1, cover1, h - cover1, wMax - cover1)


        g.DrawLine(Pens.Red, cover1, cover1, cover1, wMax - cover1)
        g.DrawLine(Pens.Red, cover1, cover1, h - cover1, cover1)
        g.DrawLine(Pens.Red, cover1, wMax - cover1, h - cover1, wMax - cover1)

        Dim x As Integer
        x = CInt(Val(TextBox7.Text))

        Dim space1, barPos1 As Single
        ' Top bars fill the inner depth with equal gaps and no end gaps. Example: h = 348, cover
        ' 23.2, bar 11.6, x = 3 gives space1 = (348 - 46.4 - 34.8) / 2 = 133.4. One bar leaves
        ' space1 at 0, so it is placed against the right cover line.
        If x > 1 Then space1 = (h - cover1 * 2 - lbR1 * x) / (x - 1) Else space1 = 0
        Dim i As Integer


        For i = 0 To x - 1

            ' Bars are laid out from right to left: in the example above, the x positions are
            ' 313.2, 168.2 and 23.2, so the last bar touches the left cover line.
            barPos1 = h - cover1 - i * space1 - (i + 1) * lbR1
            Dim rect As New RectangleF(barPos1, CSng(cover1), lbR1, lbR1)
            g.FillEllipse(Brushes.Red, rect)
        Next

        Dim z As Integer
        z = CInt(Val(TextBox9.Text))

        Dim space2, barPos2 As Single
        If z > 1 Then space2 = (h - cover1 * 2 - lb1 * z) / (z - 1) Else space2 = 0
        Dim i2 As Integer


        For i2 = 0 To z - 1

            barPos2 = h - cover1 - i2 * space2 - (i2 + 1) * lb1
            ' Bottom bars use the same right-to-left spacing, with their top edge set so each
            ' circle sits on the inner bottom line.
            Dim rect As New RectangleF(barPos2, CSng(wMax - cover1 - lb1), lb1, lb1)
            g.FillEllipse(Brushes.Red, rect)
        Next


        Dim y As Integer
        y = CInt(Val(TextBox11.Text))

        Dim space3, barPos3 As Single
        ' Side bars divide the inner width into y + 1 equal gaps, so no bar touches a corner.
        ' Example: wMax = 232, cover 23.2, cir 11.6, y = 2 gives space3 = 162.4 / 3 ≈ 54.13, with
        ' tops at about 77.33 and 143.07.
        space3 = (wMax - cover1 * 2 - cir * y) / (y + 1)
        Dim i3 As Integer


        For i3 = 0 To y - 1

            barPos3 = cover1 + (i3 + 1) * space3 + i3 * cir

            ' Each side position is drawn twice: once against the right cover line and once
            ' against the left.
            Dim rect As New RectangleF(h - cover1 - cir, CSng(barPos3), cir, cir)
            g.FillEllipse(Brushes.Red, rect) ' bar on right side

            Dim rectL As New RectangleF(cover1, CSng(barPos3), cir, cir)
            g.FillEllipse(Brushes.Red, rectL) ' bar on left side

        Next

    End Sub
    Private Sub draw()

        ' Nothing is drawn until a width has been entered.
        If TextBox1.Text <> "" Then

            ' GroupBox1 is enabled only for types "1" and "S" (see Dialog36_Load). Any combo box
            ' choice other than "User supplied" is reset to the first entry and labelled "From
            ' analysis result".
            If GroupBox1.Enabled = True Then
                If ComboBox2.Text <> "User supplied" Then
                    ComboBox2.SelectedIndex = 0
                    ComboBox2.Text = "From analysis result"
                End If
                If ComboBox1.Text <> "User supplied" Then
                    ComboBox1.SelectedIndex = 0
                    ComboBox1.Text = "From analysis result"
                End If
            End If

            ' Value1 defaults to 0.005 only while it is blank.
            If Value1TextBox.Text = "" Then
                Value1TextBox.Text = "0.005"
            End If


            ' Clearing the panel first removes any earlier picture box, so repeated calls do not
            ' stack controls.
            Panel1.Controls.Clear()
            pictureBox1.Dock = DockStyle.Fill
            ' Removing the handler before adding it keeps a single Paint subscription when draw
            ' runs more than once; otherwise the section would be painted twice per repaint.
            RemoveHandler pictureBox1.Paint, AddressOf pictureBox1_Paint
            AddHandler pictureBox1.Paint, AddressOf pictureBox1_Paint
            Me.Controls.Add(pictureBox1)
            ' A control can have only one parent, so this Add moves pictureBox1 from the form into
            ' Panel1, where Dock Fill takes effect.
            Panel1.Controls.Add(pictureBox1)

        End If

    End Sub
    Private Sub savedata()

        'first, to save data in dialog into database
        'only save the data in dialog

        Dim projectN As String
        Dim sSQL As String
        projectN = Me.Text
        ' OleDb binds '?' placeholders by position, not by name. The AddWithValue calls below must
        ' keep exactly this column order, ending with Project_Name and Col_Num for the WHERE
        ' clause.
        sSQL = "UPDATE Inelastic SET HH = ?, UU = ?, ST = ?" & _
        ", G = ?, IREV4 = ?, NLBAR = ?, YS = ?" & _
        ", IREV1 = ?, IREV2 = ?" & _
        ", YSHOOP = ?, EM = ?, RATIO3 = ?" & _
        ", PRC_replace = ?, PHL_replace = ?, SMAT31 = ?" & _
        ", NLBARB = ?, SMAT33 = ?" & _
        ", NLBARS = ?, SMAT35 = ?" & _
        ", RHOOPDIA = ?, RHOOPSPA = ?" & _
        ", STRPERIOD = ?, SPLICELT = ?" & _
        ", Value1 = ?" & _
        " Where Project_Name = ? AND Col_Num = ?"

        Dim command3 As OleDbCommand = New OleDbCommand(sSQL, myConn)
        command3.CommandType = CommandType.Text
        ' Every value is passed as the raw control text, including blank text.
        command3.Parameters.AddWithValue("@HH", TextBox1.Text)
        command3.Parameters.AddWithValue("@UU", TextBox2.Text)
        command3.Parameters.AddWithValue("@ST", TextBox4.Text)
        command3.Parameters.AddWithValue("@G", TextBox5.Text)
        command3.Parameters.AddWithValue("@IREV4", TextBox3.Text)
        command3.Parameters.AddWithValue("@NLBAR", TextBox7.Text)
        command3.Parameters.AddWithValue("@YS", TextBox22.Text)
        command3.Parameters.AddWithValue("@IREV1", TextBox23.Text)
        command3.Parameters.AddWithValue("@IREV2", TextBox24.Text)
        command3.Parameters.AddWithValue("@YSHOOP", TextBox25.Text)
        command3.Parameters.AddWithValue("@EM", TextBox26.Text)
        command3.Parameters.AddWithValue("@RATIO3", TextBox27.Text)
        command3.Parameters.AddWithValue("@PRC_replace", ComboBox1.Text)
        command3.Parameters.AddWithValue("@PHL_replace", ComboBox2.Text)
        command3.Parameters.AddWithValue("@SMAT31", TextBox6.Text)
        command3.Parameters.AddWithValue("@NLBARB", TextBox9.Text)
        command3.Parameters.AddWithValue("@SMAT33", TextBox8.Text)
        command3.Parameters.AddWithValue("@NLBARS", TextBox11.Text)
        command3.Parameters.AddWithValue("@SMAT35", TextBox10.Text)
        command3.Parameters.AddWithValue("@RHOOPDIA", RHOOPDIATextBox.Text)
        command3.Parameters.AddWithValue("@RHOOPSPA", RHOOPSPATextBox.Text)
        command3.Parameters.AddWithValue("@STRPERIOD", STRPERIODTextBox.Text)
        command3.Parameters.AddWithValue("@SPLICELT", SPLICELTTextBox.Text)
        command3.Parameters.AddWithValue("@Value1", Value1TextBox.Text)
        command3.Parameters.AddWithValue("@Project_Name", projectN)
        ' TextBox14 holds the column number that, together with the form title, selects the single
        ' row to update.
        command3.Parameters.AddWithValue("@Col_Num", TextBox14.Text)
        ' Open sits outside the Try, so a failed open skips the Close; once it is open, Finally
        ' closes it even if the update throws.
        myConn.Open()
        Try
            command3.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub
    Private inputMissing As Boolean
    Private Sub checkInput()

        ' Set to True first, so any early Exit Sub leaves the flag True; only a pass through every
        ' check reaches the line that clears it.
        inputMissing = True
        ' Checks run in a fixed order, and only the first blank field is reported per click.
        If TextBox1.Text = "" Then
            MsgBox("                            Missing 'Width of Column including Cover' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox2.Text = "" Then
            MsgBox("                            Missing 'Depth of Column including Cover' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox3.Text = "" Then
            MsgBox("                            Missing 'Concrete Cover' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox4.Text = "" Then
            MsgBox("                            Missing 'Concrete 28 Days Strength' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox5.Text = "" Then
            MsgBox("                            Missing 'Concrete Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox6.Text = "" Then
            MsgBox("                            Missing 'Diameter of  Top Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox7.Text = "" Then
            MsgBox("                            Missing 'Number of  Top Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox8.Text = "" Then
            MsgBox("                            Missing 'Diameter of  Bottom Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox9.Text = "" Then
            MsgBox("                            Missing 'Number of  Bottom Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox10.Text = "" Then
            MsgBox("                            Missing 'Diameter of  Side Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        ElseIf TextBox11.Text = "" Then
            MsgBox("                            Missing 'Number of  Side Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox22.Text = "" Then
            MsgBox("                            Missing 'Yield Stress of Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox23.Text = "" Then
            MsgBox("                            Missing 'Volumetric Ratio of  Transverse Reinforcement ->' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox24.Text = "" Then
            MsgBox("                            Missing 'Volumetric Ratio of  Transverse Reinforcement |' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If RHOOPDIATextBox.Text = "" Then
            MsgBox("                            Missing 'Diameter of Hoops Rebars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If RHOOPSPATextBox.Text = "" Then
            MsgBox("                            Missing 'Spacing of Hoops' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox25.Text = "" Then
            MsgBox("                            Missing 'Yield Stress of  Transverse Reinforcement' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If STRPERIODTextBox.Text = "" Then
            MsgBox("                            Missing 'Structural Period' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox26.Text = "" Then
            MsgBox("                            Missing 'Elastic Modulus of Steel' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If TextBox27.Text = "" Then
            MsgBox("                            Missing 'Post-Yield Stiffness Ratio of  Longitudinal Rebars' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        If SPLICELTTextBox.Text = "" Then
            MsgBox("                            Missing 'Lap Splice Length in the Plastic Hinge Region' data ! Please enter data then try again !                               ", MsgBoxStyle.Information)
            Exit Sub
        End If

        inputMissing = False
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' tempV1 takes Value1 before saving, while the field still holds what the user entered.
        tempV1 = Value1TextBox.Text
        ' savedata runs before checkInput, so the entered values are written to the row even when
        ' a field is blank; the dialog then stays open.
        savedata()
        checkInput()
        If inputMissing Then Exit Sub

        ' TextBox13 picks the chain. "1" and "S" share the material replacement, run and cleanup,
        ' and differ only in which result reader runs. Any other value runs nothing but still
        ' closes with OK.
        If TextBox13.Text = "1" Then

            replaceMaterial1()
            runFORTRAN1()
            readTemp1()
            tempFileDelete1()

        End If
        If TextBox13.Text = "S" Then

            replaceMaterial1()
            runFORTRAN1()
            readTempShear()
            tempFileDelete1()

        End If

        If TextBox13.Text = "7" Then

            replaceMaterial7()
            runFORTRAN7()
            readTemp7()
            tempFileDelete7()

        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click


        ' Cancel lets the caller tell an abandoned dialog from a completed run.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
    Private Sub rerunFORTRAN1()
        ' Sets reRun before the chain. Unlike Button3, these reruns save without calling
        ' checkInput.
        reRun = 1
        savedata()
        replaceMaterial1()
        runFORTRAN1()
        readTemp1()
        tempFileDelete1()
    End Sub
    Private Sub rerunFORTRAN7()
        reRun = 1
        savedata()
        replaceMaterial7()
        runFORTRAN7()
        readTemp7()
        tempFileDelete7()
    End Sub
    Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)
        Dim i As Integer = 0

        Dim myCommand3 As New OleDbCommand("Select @@IDENTITY", myConn)


        If args.StatementType = StatementType.Insert Then

            i = CInt(myCommand3.ExecuteScalar())
            args.Row("ID") = i


        End If

    End Sub

    Private Sub Dialog36_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' GroupBox1 is enabled only for types "1" and "S", matching the two chains that call
        ' replaceMaterial1.
        If TextBox13.Text = "1" Or TextBox13.Text = "S" Then
            GroupBox1.Enabled = True
        Else
            GroupBox1.Enabled = False
        End If

        ' These boxes carry the type, column number and other values used by the code, but they
        ' are hidden from the user.
        TextBox13.Visible = False
        TextBox14.Visible = False
        TextBox15.Visible = False
        TextBox16.Visible = False
        LTextBox.Visible = False

        ' findType must run before the fill because it opens and closes the shared connection.
        findType()

        ' Loads the Inelastic rows for this project title and column number into the bound data
        ' set, so the bound text boxes hold saved values before draw checks TextBox1.
        Me.InelasticTableAdapter.FillByColNum(Me.AccessDatabase1DataSet.Inelastic, Me.Text, TextBox14.Text)
        draw()
        TextBox1.Select()

    End Sub

End Class
