' Collects the inputs for a rectangular column section, draws the section to scale, and stores the
' inputs in the Inelastic table. The row is keyed by the form caption and column number "1".
' Button3 saves, checks for empty fields and shows Dialog17, then runs a fixed sequence:
' replaceMaterial1 writes PMCurve1.dat from DefaultPMCurve1.dat, runFORTRAN1 runs PMCurve.exe and
' copies its input and output files, readTemp1 parses tempControlPoints.out, and tempFileDelete1
' clears the scratch files. readTemp1 drives a second pass through rerunFORTRAN using the shared
' fields reRun, tv and tempV1; that second pass fills Dialog45.
Imports System.Data.OleDb
Imports System.IO

Public Class RectMCForm

    ''' <summary>
    ''' The |DataDirectory| token is replaced by ADO.NET with the application's data directory when
    ''' a connection opens.
    ''' </summary>
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Field initializers run in declaration order, so DBLocation already holds its value when this
    ''' concatenation reads it.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + DBLocation + ";"

    ''' <summary>
    ''' Shared means every instance of the form uses this one connection object; savedata opens and
    ''' closes it around each UPDATE. The connection string repeats the literal path rather than
    ''' reading ConnString, so moving the database means editing both.
    ''' </summary>
    Private Shared myConn As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")
    ''' <summary>
    ''' Holds Value1TextBox's text as it was when Button3 was clicked; readTemp1 puts it back after
    ''' the second pass has temporarily replaced it with tv.
    ''' </summary>
    Private tempV1 As String = ""
    ''' <summary>
    ''' The curvature limit chosen by readTemp1 after the first pass; replaceMaterial1 copies it
    ''' into Value1TextBox on the second pass, before the joint-load lines are built.
    ''' </summary>
    Private tv As String = ""
    ''' <summary>
    ''' 0 during the first analysis pass and 1 during the second; replaceMaterial1 and readTemp1
    ''' both branch on it, and readTemp1 sets it back to 0 at the end.
    ''' </summary>
    Private reRun As Integer = 0

    Private Sub RectMCForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.TextBox13.Visible = False
        Me.TextBox14.Visible = False
        Me.TextBox15.Visible = False
        Me.LTextBox.Visible = False

        ' Passes the form caption and "1", the same pair savedata uses in its WHERE clause, so the
        ' boxes load and save the same row.
        Me.InelasticTableAdapter.FillByColNum(Me.AccessDatabase1DataSet.Inelastic, Me.Text, "1")

        ' draw only attaches the picture box when TextBox1 has text, so a record with no value
        ' there opens with an empty panel.
        Call draw()
        Me.TextBox1.Select()

    End Sub
    Private Sub RectMCForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Saving on close keeps edits even when no analysis was run. An exception from opening the
        ' database here propagates out of the close handler.
        Call savedata()

    End Sub
    ''' <summary>
    ''' One PictureBox serves every redraw; draw re-parents it into Panel1 instead of creating a new
    ''' control.
    ''' </summary>
    Private pictureBox1 As New PictureBox
    ''' <summary>
    ''' Reads the text boxes at paint time, not at draw time, so each repaint shows the values
    ''' current at that moment.
    ''' </summary>
    Private Sub pictureBox1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)

        Dim g1 As Graphics = e.Graphics
        Dim len1, w1, a2 As Single
        Dim remain1, remain2 As Single
        Dim N1, N2, N3, i, j, k As Integer
        ' The longer of the two section dimensions is scaled to this many pixels.
        Dim MAX_WIDTH As Single = 348
        Dim drawLayer0 As Single
        Dim drawLayer1 As Single
        Dim drawLayer2 As Single
        Dim drawLayer3 As Single
        Dim ScaleFactor As Single

        ' Val returns 0 for empty or non-numeric text, so a blank box draws as zero and does not
        ' throw.
        len1 = CSng(Val(Me.TextBox1.Text))
        w1 = CSng(Val(Me.TextBox2.Text))

        ' Scaling by the larger dimension fits the whole section into 348 px. For example,
        ' TextBox1 = 36 and TextBox2 = 24 give ScaleFactor = 348 / 36 ≈ 9.667, so 24 becomes about
        ' 232 px. A zero divisor in Single arithmetic yields Infinity rather than an exception.
        If len1 > w1 Then
            ScaleFactor = MAX_WIDTH / len1
        Else
            ScaleFactor = MAX_WIDTH / w1
        End If

        ' Cover and the three bar diameters are scaled with the same factor as the outline, so
        ' bars keep their true proportion to the section.
        drawLayer0 = CSng(Val(Me.TextBox3.Text) * ScaleFactor)

        drawLayer3 = CSng(Val(Me.TextBox6.Text) * ScaleFactor)
        drawLayer1 = CSng(Val(Me.TextBox8.Text) * ScaleFactor)
        drawLayer2 = CSng(Val(Me.TextBox10.Text) * ScaleFactor)

        ' The dimensions are converted to pixels only now, because ScaleFactor had to be computed
        ' from the raw values first.
        len1 = CSng(len1 * ScaleFactor)
        w1 = CSng(w1 * ScaleFactor)

        ' DrawRectangle takes width then height, so TextBox2 runs horizontally and TextBox1
        ' vertically.
        g1.DrawRectangle(Pens.Red, 0, 0, w1, len1)
        ' The label is placed at 40% of the width on the horizontal centre line and carries
        ' TextBox2's raw text.
        If Not (Me.TextBox2.Text = "") Then
            g1.DrawLine(Pens.Black, 0, len1 / 2, w1, len1 / 2)
            g1.DrawString(Me.TextBox2.Text & "  inches", Me.Font, Brushes.Black, (w1 * 4 / 10), len1 / 2)
        End If

        ' These four lines are the right, left, top and bottom sides of the rectangle inset by the
        ' cover on every side, which the bars sit against.
        g1.DrawLine(Pens.Red, (w1 - drawLayer0), drawLayer0, (w1 - drawLayer0), (len1 - drawLayer0))
        g1.DrawLine(Pens.Red, drawLayer0, drawLayer0, drawLayer0, len1 - drawLayer0)
        g1.DrawLine(Pens.Red, drawLayer0, drawLayer0, w1 - drawLayer0, drawLayer0)
        g1.DrawLine(Pens.Red, drawLayer0, len1 - drawLayer0, w1 - drawLayer0, len1 - drawLayer0)
        ' CInt rounds a fractional count to the nearest integer, with halves going to the even
        ' value.
        N1 = CInt(Val(Me.TextBox7.Text))
        ' This is the gap between adjacent top bars across the clear width. E.g. width 348 px,
        ' cover 19.3 px, bar 9.7 px and 4 bars give (348 − 38.7 − 38.7) / 3 ≈ 90.2 px. A single
        ' bar needs no gap.
        If N1 > 1 Then remain1 = (w1 - drawLayer0 * 2 - drawLayer3 * N1) / (N1 - 1)

        ' Bars are placed from right to left: i = 0 touches the right cover line. With width 348,
        ' cover 19.3 and bar 9.7, the first left edge is 348 − 19.3 − 9.7 = 319. When N1 is 1,
        ' remain1 stays 0 and the single bar sits at the right corner; when N1 is 0 the loop does
        ' not run.
        For i = 0 To N1 - 1 Step 1
            Dim drawtopArr As Object = (w1 - drawLayer0 - i * remain1 - (i + 1) * drawLayer3)

            ' RectangleF gives the bounding box of the circle, so the bar's top touches the inner
            ' cover line at y = drawLayer0.
            Dim MyPointTop As New RectangleF(drawtopArr, drawLayer0, drawLayer3, drawLayer3)
            g1.FillEllipse(Brushes.Red, MyPointTop)
        Next

        ' Bottom bars use TextBox8 for the diameter and TextBox9 for the count, with the same
        ' right-to-left spacing rule as the top row.
        N2 = CInt(Val(Me.TextBox9.Text))
        If N2 > 1 Then remain2 = (w1 - drawLayer0 * 2 - drawLayer1 * N2) / (N2 - 1)

        For j = 0 To N2 - 1 Step 1
            Dim drawbotArr As Object = (w1 - drawLayer0 - j * remain2 - (j + 1) * drawLayer1)

            ' y is set so that the bottom of the circle touches the bottom cover line.
            Dim MyPointBot As New RectangleF(drawbotArr, len1 - drawLayer0 - drawLayer1, drawLayer1, drawLayer1)
            g1.FillEllipse(Brushes.Red, MyPointBot)
        Next

        ' Side bars sit between the top and bottom rows, so the clear length is split into N3 + 1
        ' gaps. With length 348, cover 19.3, bar 9.7 and N3 = 2, a2 = (348 − 38.6 − 19.4) / 3 ≈
        ' 96.7, which puts the bars at y ≈ 116.0 and 222.4. N3 = 0 makes a2 the whole clear length
        ' and draws nothing.
        N3 = CInt(Val(Me.TextBox11.Text))
        a2 = (len1 - drawLayer0 * 2 - drawLayer2 * N3) / (N3 + 1)
        For k = 0 To N3 - 1 Step 1

            Dim drawsideArr As Object = (drawLayer0 + (k + 1) * a2 + k * drawLayer2)

            ' Each k draws a mirrored pair on the right and left faces, so TextBox11 is the count
            ' per face, not the total.
            Dim MyPoint1 As New RectangleF(w1 - drawLayer0 - drawLayer2, drawsideArr, drawLayer2, drawLayer2)
            g1.FillEllipse(Brushes.Red, MyPoint1)

            Dim MyPoint2 As New RectangleF(drawLayer0, drawsideArr, drawLayer2, drawLayer2)
            g1.FillEllipse(Brushes.Red, MyPoint2)

        Next

    End Sub
    ''' <summary>
    ''' Only attaches the paint handler and places the picture box; the actual drawing happens in
    ''' pictureBox1_Paint whenever the box repaints.
    ''' </summary>
    Private Sub draw()
        If Not (Me.TextBox1.Text = "") Then

            ' A blank Value1 becomes 0.005. That text later feeds the MY joint-load lines in
            ' replaceMaterial1 and the comparison in readTemp1.
            If Me.Value1TextBox.Text = "" Then Me.Value1TextBox.Text = "0.005"

            Me.Panel1.Controls.Clear()
            pictureBox1.Dock = DockStyle.Fill

            ' draw runs on many keystrokes. Removing the handler before adding it keeps exactly
            ' one subscription; adding alone would paint once more for every call.
            RemoveHandler pictureBox1.Paint, AddressOf pictureBox1_Paint
            AddHandler pictureBox1.Paint, AddressOf pictureBox1_Paint

            ' A control has one parent, so adding it to Panel1 moves it out of the form's
            ' collection; it ends up docked to fill Panel1.
            Me.Controls.Add(pictureBox1)
            Me.Panel1.Controls.Add(pictureBox1)

        End If
    End Sub
    ''' <summary>
    ''' Writes every input box into the existing Inelastic row for this caption and column "1". The
    ''' statement only updates, so when no such row exists it affects zero rows and nothing is
    ''' stored.
    ''' </summary>
    Private Sub savedata()

        Dim myCommand As OleDbCommand
        Dim strSQL As String

        ' OLE DB binds ? placeholders by position, not by name. The AddWithValue calls below must
        ' therefore stay in exactly this column order. The box-to-column pairing is not in
        ' box-number order (IREV4 takes TextBox3, ST takes TextBox4).
        strSQL = "UPDATE Inelastic SET HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, SMAT31 = ?, NLBARB = ?, SMAT33 = ?, NLBARS = ?, SMAT35 = ?, RHOOPDIA = ?, RHOOPSPA = ?, STRPERIOD = ?, SPLICELT = ?, f1 = ?, Value1 = ? Where Project_Name = ? AND Col_Num = ?"

        myCommand = New OleDbCommand(strSQL, myConn)
        myCommand.CommandType = CommandType.Text
        ' Values are passed as the raw text typed, and any conversion to the column type is left
        ' to the provider.
        myCommand.Parameters.AddWithValue("HH", Me.TextBox1.Text)
        myCommand.Parameters.AddWithValue("UU", Me.TextBox2.Text)
        myCommand.Parameters.AddWithValue("ST", Me.TextBox4.Text)
        myCommand.Parameters.AddWithValue("G", Me.TextBox5.Text)
        myCommand.Parameters.AddWithValue("IREV4", Me.TextBox3.Text)
        myCommand.Parameters.AddWithValue("NLBAR", Me.TextBox7.Text)
        myCommand.Parameters.AddWithValue("YS", Me.TextBox22.Text)
        myCommand.Parameters.AddWithValue("IREV1", Me.TextBox23.Text)
        myCommand.Parameters.AddWithValue("IREV2", Me.TextBox24.Text)
        myCommand.Parameters.AddWithValue("YSHOOP", Me.TextBox25.Text)
        myCommand.Parameters.AddWithValue("EM", Me.TextBox26.Text)
        myCommand.Parameters.AddWithValue("RATIO3", Me.TextBox27.Text)
        myCommand.Parameters.AddWithValue("SMAT31", Me.TextBox6.Text)
        myCommand.Parameters.AddWithValue("NLBARB", Me.TextBox9.Text)
        myCommand.Parameters.AddWithValue("SMAT33", Me.TextBox8.Text)
        myCommand.Parameters.AddWithValue("NLBARS", Me.TextBox11.Text)
        myCommand.Parameters.AddWithValue("SMAT35", Me.TextBox10.Text)
        myCommand.Parameters.AddWithValue("RHOOPDIA", Me.RHOOPDIATextBox.Text)
        myCommand.Parameters.AddWithValue("RHOOPSPA", Me.RHOOPSPATextBox.Text)
        myCommand.Parameters.AddWithValue("STRPERIOD", Me.STRPERIODTextBox.Text)
        myCommand.Parameters.AddWithValue("SPLICELT", Me.SPLICELTTextBox.Text)
        myCommand.Parameters.AddWithValue("f1", Me.TextBox16.Text)
        myCommand.Parameters.AddWithValue("Value1", Me.Value1TextBox.Text)
        ' The form caption is the project key, so two forms with the same caption write to the
        ' same row.
        myCommand.Parameters.AddWithValue("Project_Name", Me.Text)
        myCommand.Parameters.AddWithValue("Col_Num", "1")
        ' Open sits outside the Try so a failed open never reaches Close; once open, Finally
        ' closes the connection whether or not the UPDATE throws.
        myConn.Open()
        Try
            myCommand.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Saves first, so partial input is stored even when a field is missing. The checks below only
    ''' test for empty text, in a fixed order, and report the first gap found. Non-numeric text
    ''' passes them and surfaces later as a CDbl failure in replaceMaterial1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Remembered before any run because the second pass overwrites Value1TextBox with tv;
        ' readTemp1 restores this value afterwards.
        tempV1 = Me.Value1TextBox.Text

        Call savedata()
        If Me.TextBox1.Text = "" Then
            ' The padding spaces widen the message box around the text.
            MsgBox("                            " & "Missing 'Width of Column including Cover' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox2.Text = "" Then

            MsgBox("                            " & "Missing 'Depth of Column including Cover' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox3.Text = "" Then

            MsgBox("                            " & "Missing 'Concrete Cover' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox4.Text = "" Then

            MsgBox("                            " & "Missing 'Concrete 28 Days Strength' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox5.Text = "" Then

            MsgBox("                            " & "Missing 'Concrete Shear Modulus' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox6.Text = "" Then

            MsgBox("                            " & "Missing 'Diameter of  Top Longitudinal Bars' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox7.Text = "" Then

            MsgBox("                            " & "Missing 'Number of  Top Longitudinal Bars' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox8.Text = "" Then

            MsgBox("                            " & "Missing 'Diameter of  Bottom Longitudinal Bars' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox9.Text = "" Then

            MsgBox("                            " & "Missing 'Number of  Bottom Longitudinal Bars' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox10.Text = "" Then

            MsgBox("                            " & "Missing 'Diameter of  Side Longitudinal Bars' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox11.Text = "" Then

            MsgBox("                            " & "Missing 'Number of  Side Longitudinal Bars' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox22.Text = "" Then

            MsgBox("                            " & "Missing 'Yield Stress of Longitudinal Bars' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox23.Text = "" Then

            MsgBox("                            " & "Missing 'Volumetric Ratio of  Transverse Reinforcement ->' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox24.Text = "" Then

            MsgBox("                            " & "Missing 'Volumetric Ratio of  Transverse Reinforcement |' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.RHOOPDIATextBox.Text = "" Then

            MsgBox("                            " & "Missing 'Diameter of Hoops Rebars' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.RHOOPSPATextBox.Text = "" Then

            MsgBox("                            " & "Missing 'Spacing of Hoops' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox25.Text = "" Then

            MsgBox("                            " & "Missing 'Yield Stress of  Transverse Reinforcement' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.STRPERIODTextBox.Text = "" Then

            MsgBox("                            " & "Missing 'Structural Period' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox26.Text = "" Then

            MsgBox("                            " & "Missing 'Elastic Modulus of Steel' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox27.Text = "" Then

            MsgBox("                            " & "Missing 'Post-Yield Stiffness Ratio of  Longitudinal Rebars' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.SPLICELTTextBox.Text = "" Then

            MsgBox("                            " & "Missing 'Lap Splice Length in the Plastic Hinge Region' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        ElseIf Me.TextBox16.Text = "" Then

            MsgBox("                            " & "Missing 'Applied Axial Load' data ! Please enter data then try again !        " & "                       ", MsgBoxStyle.Information)

        Else

            ' The caption becomes the base name of the copies: caption.dat for the input and
            ' captionOut.dat for the output, matching the labels shown in Dialog17.
            Dim bm As String = Me.Text

            Dialog17.Text = bm

            Dialog17.Label3.Text = bm + ".dat"
            Dialog17.Label5.Text = bm + "Out.dat"

            ' The dialog's result is not examined, so the run proceeds however the dialog is
            ' closed; runFORTRAN1 later reads its DirectoryTextBox as the destination folder.
            Dialog17.ShowDialog()

            ' The order matters. The input file must exist before the program runs, the control
            ' points must be read before tempFileDelete1 removes tempControlPoints.out, and
            ' readTemp1 starts the second pass itself before this final delete runs.
            Call replaceMaterial1()
            Call runFORTRAN1()
            Call readTemp1()
            Call tempFileDelete1()
        End If

    End Sub
    ''' <summary>
    ''' Called only from readTemp1 during the first pass. Setting reRun before replaceMaterial1 is
    ''' what makes the template step put tv into Value1TextBox. The save here still stores the
    ''' user's value, because the box is changed only afterwards.
    ''' </summary>
    Private Sub rerunFORTRAN()
        reRun = 1

        Call savedata()
        Call replaceMaterial1()
        Call runFORTRAN1()
        Call readTemp1()
        Call tempFileDelete1()

    End Sub
    Private Sub OnRowUpdated(ByVal sender As Object, _
            ByVal args As OleDbRowUpdatedEventArgs)
        Dim id As Integer = 0

        ' Create a command to retrieve the auto incremented value.
        Dim idCMD As New OleDbCommand("Select @@IDENTITY", myConn)

        ' Retrieve the value if an insert command was just executed.
        If args.StatementType = StatementType.Insert Then
            id = idCMD.ExecuteScalar()

            args.Row.Item("ID") = id
        End If

    End Sub
    ''' <summary>
    ''' Copies the template line by line into PMCurve1.dat and rewrites two regions. The material
    ''' record after the line containing "|NMAT" is rebuilt from the form. The lines after the line
    ''' containing "|SOL01_VALUE" get the axial load and the two curvature loads. All other lines
    ''' are written unchanged.
    ''' </summary>
    Private Sub replaceMaterial1()

        Dim baseDir As String = My.Application.Info.DirectoryPath & "\PMCurve"
        Dim defaultName As String = baseDir & "\DefaultPMCurve1.dat"
        Dim tempName As String = baseDir & "\PMCurve1.dat"

        ' The old file is deleted because OpenOrCreate on an existing file writes from its start,
        ' which would leave old trailing bytes whenever the new content is shorter.
        If System.IO.File.Exists(tempName) Then

            My.Computer.FileSystem.DeleteFile(tempName)

        End If

        ' OpenOrCreate also applies to the template: if DefaultPMCurve1.dat is missing, an empty
        ' one is created, the loop writes nothing, and PMCurve1.dat ends up empty.
        Dim DefaultSource As FileStream = New FileStream(defaultName, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim TempSource As FileStream = New FileStream(tempName, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)

        Dim defaultReader As StreamReader = New StreamReader(DefaultSource)
        Dim tempWriter As StreamWriter = New StreamWriter(TempSource)

        ' These hold character positions from IndexOf, not line numbers; -1 means the marker is
        ' absent.
        Dim nmatLine As Integer = 0
        Dim sol01ValueLine As Integer = 0
        Dim textLine As String
        Dim lineTemp As String = ""
        Dim spacing As String = "   "
        Dim index As Integer
        Dim U1() As String

        Dim MatNOTitle As String = Nothing
        Dim U1Title As String = Nothing
        Dim U2Title As String = Nothing
        Dim U3Title As String = Nothing
        Dim U4Title As String = Nothing
        Dim U5Title As String = Nothing
        Dim U6Title As String = Nothing
        Dim U7Title As String = Nothing
        Dim U8Title As String = Nothing
        Dim U9Title As String = Nothing
        Dim ITest1 As String = Nothing
        Dim Test1 As String = Nothing
        Dim ITest2 As String = Nothing
        Dim Test2 As String = Nothing
        Dim ITest3 As String = Nothing
        Dim Test3 As String = Nothing
        Dim ITest4 As String = Nothing
        Dim Test4 As String = Nothing
        Dim ITest5 As String = Nothing
        Dim Test5 As String = Nothing
        Dim ITest6 As String = Nothing
        Dim M11 As String = Nothing
        Dim M12 As String = Nothing
        Dim M13 As String = Nothing
        Dim M14 As String = Nothing
        Dim M15 As String = Nothing
        Dim M21 As String = Nothing
        Dim M22 As String = Nothing
        Dim M23 As String = Nothing
        Dim M24 As String = Nothing
        Dim U1Original As String = Nothing
        Dim U2Original As String = Nothing
        Dim U3Original As String = Nothing
        Dim U4Original As String = Nothing
        Dim U5Original As String = Nothing
        Dim U6Original As String = Nothing
        Dim U7Original As String = Nothing
        Dim U8Original As String = Nothing
        Dim U9Original As String = Nothing
        Dim Test1Original As String = Nothing
        Dim Test2Original As String = Nothing
        Dim Test3Original As String = Nothing

        Dim nmat As Object = Nothing
        Dim block1 As Object = Nothing
        Dim block2 As Object = Nothing
        Dim block3 As Object = Nothing

        Try
        Do Until defaultReader.EndOfStream

            textLine = defaultReader.ReadLine

            ' The test below is > 0, so a marker must be preceded by at least one character on its
            ' line; a line that starts with "|NMAT" is copied unchanged.
            nmatLine = textLine.IndexOf("|NMAT")
            sol01ValueLine = textLine.IndexOf("|SOL01_VALUE")

            If nmatLine > 0 Then
                ' The marker line is kept so it can be written again ahead of the rebuilt record.
                nmat = textLine

                ' Exactly one material record is read and replaced.
                Dim matCount As Integer = 1
                Dim matRead As Integer = 0
                Dim substr As String = ""
                Do Until matRead = matCount
                    Dim quoteIndex As Integer = 0
                    textLine = defaultReader.ReadLine.Trim
                    ' A record may open with a quoted title. For "'R/CONCRETE1 MAT#1' 1 2 …",
                    ' lineTemp becomes "R/CONCRETE1 MAT#1" and textLine continues from "1 2 …".
                    ' The rebuilt record writes its own fixed title, so the template's title is
                    ' dropped.
                    If Microsoft.VisualBasic.Left(textLine, 1) = "'" Then
                        ' The search starts at character 2, which skips the opening quote;
                        ' quoteIndex is the 1-based position of the closing quote.
                        quoteIndex = InStr(2, textLine, "'", CompareMethod.Text)
                        lineTemp = Microsoft.VisualBasic.Left(textLine, quoteIndex)

                        ' Strips the opening quote and then the closing quote, trimming the spaces
                        ' inside them.
                        lineTemp = Microsoft.VisualBasic.Right(lineTemp, Microsoft.VisualBasic.Len(lineTemp) - 1).Trim
                        lineTemp = Microsoft.VisualBasic.Left(lineTemp, Microsoft.VisualBasic.Len(lineTemp) - 1).Trim
                        Console.WriteLine(lineTemp)
                        index = InStr(lineTemp, " ", CompareMethod.Text)
                        If index <> 0 Then
                            substr = Microsoft.VisualBasic.Left(lineTemp, index - 1)
                        Else
                            substr = lineTemp
                        End If

                        textLine = Microsoft.VisualBasic.Right(textLine, Microsoft.VisualBasic.Len(textLine) - quoteIndex).Trim
                    End If

                    lineTemp = textLine.Trim

                    Dim temp1 As Integer = 0

                    ' Reads 42 whitespace-separated fields, indices 0 to 41, in file order. When
                    ' the current line runs out it continues onto the next line, so the record may
                    ' span any number of lines.
                    Do Until temp1 > 41

                        ' ReDim without Preserve makes a fresh array each time. This is harmless
                        ' because only the current index is filled and the Select below copies it
                        ' into its named variable at once.
                        ReDim U1(temp1)

                        ' At end of stream ReadLine returns Nothing and Trim throws, so the
                        ' template must supply all 42 fields after the marker.
                        If Microsoft.VisualBasic.Len(lineTemp.Trim) <= 0 Then
                            lineTemp = defaultReader.ReadLine.Trim
                        End If
                        ' Splits on a single space and then trims, so runs of spaces collapse. For
                        ' "12   0.5 7" the field is "12" and the remainder becomes "0.5 7".
                        index = InStr(lineTemp, " ", CompareMethod.Text)
                        If index <> 0 Then
                            U1(temp1) = Microsoft.VisualBasic.Left(lineTemp, index - 1).Trim
                            lineTemp = Microsoft.VisualBasic.Right(lineTemp, Microsoft.VisualBasic.Len(lineTemp) - index).Trim
                        Else

                            U1(temp1) = lineTemp
                            lineTemp = ""
                        End If
                        Console.WriteLine(U1(temp1))

                        ' Each index maps to one named variable. The 15 variables not reassigned
                        ' below (MatNOTitle, U6Title to U9Title, Test3, ITest4, Test4, ITest5,
                        ' ITest6, M13, M15, M21, U5Original, U6Original) go back out with the
                        ' template's values.
                        Select Case temp1

                            Case "0"
                                MatNOTitle = U1(0)
                            Case "1"
                                U1Title = U1(1)
                            Case "2"
                                U2Title = U1(2)
                            Case "3"
                                U3Title = U1(3)
                            Case "4"
                                U4Title = U1(4)
                            Case "5"
                                U5Title = U1(5)
                            Case "6"
                                U6Title = U1(6)
                            Case "7"
                                U7Title = U1(7)
                            Case "8"
                                U8Title = U1(8)
                            Case "9"
                                U9Title = U1(9)
                            Case "10"
                                ITest1 = U1(10)
                            Case "11"
                                Test1 = U1(11)
                            Case "12"
                                ITest2 = U1(12)
                            Case "13"
                                Test2 = U1(13)
                            Case "14"
                                ITest3 = U1(14)
                            Case "15"
                                Test3 = U1(15)
                            Case "16"
                                ITest4 = U1(16)
                            Case "17"
                                Test4 = U1(17)
                            Case "18"
                                ITest5 = U1(18)
                            Case "19"
                                Test5 = U1(19)
                            Case "20"
                                ITest6 = U1(20)
                            Case "21"
                                M11 = U1(21)
                            Case "22"
                                M12 = U1(22)
                            Case "23"
                                M13 = U1(23)
                            Case "24"
                                M14 = U1(24)
                            Case "25"
                                M15 = U1(25)
                            Case "26"
                                M21 = U1(26)
                            Case "27"
                                M22 = U1(27)
                            Case "28"
                                M23 = U1(28)
                            Case "29"
                                M24 = U1(29)
                            Case "30"
                                U1Original = U1(30)
                            Case "31"
                                U2Original = U1(31)
                            Case "32"
                                U3Original = U1(32)
                            Case "33"
                                U4Original = U1(33)
                            Case "34"
                                U5Original = U1(34)
                            Case "35"
                                U6Original = U1(35)
                            Case "36"
                                U7Original = U1(36)
                            Case "37"
                                U8Original = U1(37)
                            Case "38"
                                U9Original = U1(38)
                            Case "39"
                                Test1Original = U1(39)
                            Case "40"
                                Test2Original = U1(40)
                            Case "41"
                                Test3Original = U1(41)

                        End Select

                        temp1 += 1

                    Loop

                    matRead += 1
                Loop

                '-----------------------------------------
                U4Title = Me.TextBox1.Text
                ' From here, form values replace template fields by position. TextBox1 and
                ' TextBox2 fill fields 4 and 5, cover goes to field 14, and bar diameters and
                ' counts go to fields 27 to 32.
                U5Title = Me.TextBox2.Text
                ITest3 = TextBox3.Text
                ' CDbl, unlike Val, throws on empty or non-numeric text. The five values
                ' multiplied by 1000 here and below are strength, shear modulus and the three
                ' stress or modulus entries, so 4 becomes 4000.
                ITest1 = CDbl(TextBox4.Text) * 1000
                M14 = CDbl(TextBox5.Text) * 1000
                M23 = TextBox6.Text
                M22 = Me.TextBox7.Text
                U1Original = Me.TextBox8.Text
                M24 = Me.TextBox9.Text
                U3Original = Me.TextBox10.Text
                U2Original = Me.TextBox11.Text

                U1Title = CDbl(Me.TextBox22.Text) * 1000
                Test1 = Me.TextBox23.Text
                ITest2 = TextBox24.Text
                U4Original = CDbl(Me.TextBox25.Text) * 1000
                U2Title = CDbl(Me.TextBox26.Text) * 1000
                M12 = Me.TextBox27.Text
                ' Depends on U4Title and U5Title already holding TextBox1 and TextBox2. For 24 and
                ' 36 this gives "864.00".
                Test5 = String.Format("{0:0.00}", (CDbl(U4Title) * CDbl(U5Title)))

                ' Fixed values written on every run, whatever the template held in these fields.
                U3Title = "3"
                Test2 = "0.75"
                M11 = "3"
                U7Original = "-1"
                U8Original = "-1"

                U9Original = Me.RHOOPDIATextBox.Text
                Test1Original = Me.RHOOPSPATextBox.Text
                Test2Original = Me.STRPERIODTextBox.Text
                Test3Original = Me.SPLICELTTextBox.Text

                ' Writes the 42 fields back in their original order across three lines: 11 here,
                ' 14 in block2 and 17 in block3. A fixed quoted title comes first, and every field
                ' is followed by three spaces. Each block starts with a CRLF, so the record begins
                ' on the line after the marker.
                block1 = vbCrLf & "'R/CONCRETE1" & "   " & "MAT#1'" & spacing & MatNOTitle & spacing & U1Title & spacing & U2Title & spacing & U3Title & spacing & U4Title & spacing & U5Title & spacing & U6Title & spacing & U7Title & spacing & U8Title & spacing & U9Title & spacing & ITest1 & spacing

                block2 = vbCrLf & Test1 & spacing & ITest2 & spacing & Test2 & spacing & ITest3 & spacing & Test3 & spacing & ITest4 & spacing & Test4 & spacing & ITest5 & spacing & Test5 & spacing & ITest6 & spacing & M11 & spacing & M12 & spacing & M13 & spacing & M14 & spacing

                block3 = vbCrLf & M15 & spacing & M21 & spacing & M22 & spacing & M23 & spacing & M24 & spacing & U1Original & spacing & U2Original & spacing & U3Original & spacing & U4Original & spacing & U5Original & spacing & U6Original & spacing & U7Original & spacing & U8Original & spacing & U9Original & spacing & Test1Original & spacing & Test2Original & spacing & Test3Original & spacing

                ' The original record lines were already consumed by the reader, so only the
                ' marker and the rebuilt record reach the output.
                textLine = nmat & block1 & block2 & block3

            End If

            Dim ss As String = Nothing

            ' The layout after this marker is fixed: one line replaced by the FX load, seven lines
            ' kept, then the new MY loads and range line, and four further template lines
            ' discarded.
            If sol01ValueLine > 0 Then
                nmat = textLine

                ' The first line after the marker is read only to be skipped; block1 takes its
                ' place.
                textLine = defaultReader.ReadLine.Trim

                ' The axial load is scaled by 1000, so 150 is written as "150000".
                Dim vx As Double = CDbl(Me.TextBox16.Text) * 1000
                ss = vx.ToString

                block1 = vbCrLf & "1" & spacing & "1" & spacing & "0" & spacing & "0" & spacing & "'FX'" & spacing & ss & spacing & "| Joint Load"

                Dim ss1 As String = Nothing
                ' These seven lines are copied verbatim, apart from trimming, between the FX line
                ' and the MY lines.
                ss1 = defaultReader.ReadLine.Trim
                Dim ss2 As String = Nothing
                ss2 = defaultReader.ReadLine.Trim
                Dim ss3 As String = Nothing
                ss3 = defaultReader.ReadLine.Trim
                Dim ss4 As String = Nothing
                ss4 = defaultReader.ReadLine.Trim
                Dim ss5 As String = Nothing
                ss5 = defaultReader.ReadLine.Trim
                Dim ss6 As String = Nothing
                ss6 = defaultReader.ReadLine.Trim
                Dim ss7 As String = Nothing
                ss7 = defaultReader.ReadLine.Trim

                ' On the second pass Value1TextBox takes tv here, before block3 reads it, so both
                ' MY loads and the range line carry the limited curvature.
                If reRun = 1 Then Me.Value1TextBox.Text = tv

                block2 = vbCrLf & ss1 & vbCrLf & ss2 & vbCrLf & ss3 & vbCrLf & ss4 & vbCrLf & ss5 & vbCrLf & ss6 & vbCrLf & ss7

                ' The same value is written as +v on joint 1, −v on joint 2 (by prefixing "-"), an
                ' END line, and a quoted range line. With 0.005 these are "'MY'   0.005", "'MY'
                ' -0.005" and "'disp. from  0  to  0.005'".
                block3 = vbCrLf & "1" & spacing & "1" & spacing & "0" & spacing & "0" & spacing & "'MY'" & spacing & Me.Value1TextBox.Text & spacing & "| Joint Load" & _
                    vbCrLf & "1" & spacing & "2" & spacing & "0" & spacing & "0" & spacing & "'MY'" & spacing & "-" & Me.Value1TextBox.Text & spacing & "| Joint Load" & _
                    vbCrLf & "0" & spacing & "0" & spacing & "0" & spacing & "0" & spacing & "'END'" & spacing & "0" & spacing & "| Joint Load" & _
                    vbCrLf & "'disp. from  0  to  " & Me.Value1TextBox.Text & "'" & spacing & "1" & spacing & "0" & spacing & "0" & spacing & "2000"

                ' The marker line, the FX line, the seven kept lines and the new load lines go out
                ' as one WriteLine containing embedded CRLFs.
                textLine = nmat & block1 & block2 & block3

                ' Drops the four template lines that block3 replaces; a template shorter than this
                ' throws when Trim is called on Nothing.
                For k As Integer = 1 To 4
                    defaultReader.ReadLine().Trim()
                Next

            End If

            ' Every template line is written, and for the two marker lines textLine now holds the
            ' whole rebuilt section.
            tempWriter.WriteLine(textLine)

        Loop

        tempWriter.Flush()

        Finally
        ' Closing the writer flushes it and releases its stream before the underlying FileStreams
        ' are closed explicitly.
        tempWriter.Close()
        DefaultSource.Close()
        TempSource.Close()
        defaultReader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Launches PMCurve.exe and types three answers into it, each followed by Enter: the working
    ''' folder, the input file name and the output file name. The program must ask for them in that
    ''' order. The regex wraps each SendKeys special character in braces, so "C:\Apps (x86)\PMCurve"
    ''' is sent as "C:\Apps {(}x86{)}\PMCurve".
    ''' </summary>
    Private Sub runFORTRAN1()

        Dim outFile As String
        Dim baseDir As String = My.Application.Info.DirectoryPath & "\PMCurve"
        Dim tempName As String = "PMCurve1.dat"
        Dim eeName As String = "PMCurve1Out.dat"

        Dim eeName4 As String
        Dim tempName4 As String

        Dim p As Process = Process.Start(My.Application.Info.DirectoryPath & "\PMCurve\PMCurve.exe")

        ' SendKeys types into whatever window is active, so the pause gives the new process time
        ' to take focus; if it has not, the keystrokes go elsewhere.
        Threading.Thread.Sleep(500)

        SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(baseDir, "[+^%~(){}\[\]]", "{$0}") & "{ENTER}" & tempName & "{ENTER}" & eeName & "{ENTER}")

        ' Blocks the UI thread until the external program exits, so the form does not respond
        ' during the analysis.
        p.WaitForExit()
        p.Close()

        Threading.Thread.Sleep(500)

        ' Destination comes from Dialog17. caption.dat receives PMCurve1.dat and captionOut.dat
        ' receives PMCurve1Out.dat.
        outFile = Dialog17.DirectoryTextBox.Text

        eeName4 = outFile & "\" & Dialog17.Text & ".dat"

        tempName4 = outFile & "\" & Dialog17.Text & "Out.dat"

        Dim temp1 As String = baseDir & "\" & tempName
        Dim temp2 As String = baseDir & "\" & eeName

        ' CopyFile without the overwrite flag throws when the target exists, so earlier copies are
        ' removed first.
        If System.IO.File.Exists(eeName4) Then

            My.Computer.FileSystem.DeleteFile(eeName4)

        End If

        If System.IO.File.Exists(tempName4) Then

            My.Computer.FileSystem.DeleteFile(tempName4)

        End If

        My.Computer.FileSystem.CopyFile(temp1, eeName4)

        My.Computer.FileSystem.CopyFile(temp2, tempName4)

    End Sub

    ''' <summary>
    ''' Removes the scratch files PMCurve.exe leaves in its folder, including tempControlPoints.out,
    ''' which readTemp1 reads. It must run after readTemp1. Because readTemp1 only acts when that
    ''' file exists, clearing it keeps a later run from reading values left behind by this one.
    ''' </summary>
    Private Sub tempFileDelete1()

        Dim temp2 As String
        Dim temp3 As String
        Dim temp4 As String
        Dim temp5 As String
        Dim temp6 As String
        Dim temp7 As String
        Dim temp8 As String
        Dim temp9 As String
        Dim temp10 As String
        Dim temp11 As String
        Dim temp12 As String
        Dim temp13 As String
        Dim temp14 As String
        Dim temp15 As String
        Dim temp16 As String
        Dim temp17 As String
        Dim temp18 As String
        Dim temp19 As String
        Dim temp20 As String
        Dim temp21 As String
        Dim temp22 As String
        Dim temp23 As String
        Dim temp24 As String
        Dim temp25 As String
        Dim temp26 As String

        Dim temp27 As String
        Dim temp28 As String
        Dim temp29 As String
        Dim temp30 As String
        Dim temp31 As String
        Dim temp32 As String
        Dim temp33 As String
        Dim temp34 As String
        Dim temp35 As String
        Dim temp36 As String
        Dim temp37 As String
        Dim temp38 As String
        Dim temp39 As String
        Dim temp40 As String
        Dim temp41 As String
        Dim temp42 As String

        Dim temp50 As String
        Dim temp51 As String
        Dim temp52 As String
        Dim temp53 As String
        Dim temp54 As String
        Dim temp55 As String
        Dim temp56 As String
        Dim temp57 As String
        Dim temp58 As String
        Dim temp60 As String

        Dim baseDir As String = My.Application.Info.DirectoryPath & "\PMCurve"
        ' The variable numbers are offset from the file numbers: temp2 to temp39 map to temp10.out
        ' to temp47.out, and temp50 to temp58 map to temp51.out to temp59.out.
        temp2 = baseDir & "\temp10.out"
        temp3 = baseDir & "\temp11.out"
        temp4 = baseDir & "\temp12.out"
        temp5 = baseDir & "\temp13.out"
        temp6 = baseDir & "\temp14.out"
        temp7 = baseDir & "\temp15.out"
        temp8 = baseDir & "\temp16.out"
        temp9 = baseDir & "\temp17.out"
        temp10 = baseDir & "\temp18.out"
        temp11 = baseDir & "\temp19.out"
        temp12 = baseDir & "\temp20.out"
        temp13 = baseDir & "\temp21.out"
        temp14 = baseDir & "\temp22.out"
        temp15 = baseDir & "\temp23.out"

        temp16 = baseDir & "\temp24.out"
        temp17 = baseDir & "\temp25.out"
        temp18 = baseDir & "\temp26.out"
        temp19 = baseDir & "\temp27.out"
        temp20 = baseDir & "\temp28.out"
        temp21 = baseDir & "\temp29.out"
        temp22 = baseDir & "\temp30.out"

        temp23 = baseDir & "\temp31.out"
        temp24 = baseDir & "\temp32.out"
        temp25 = baseDir & "\temp33.out"
        temp26 = baseDir & "\temp34.out"
        temp27 = baseDir & "\temp35.out"
        temp28 = baseDir & "\temp36.out"
        temp29 = baseDir & "\temp37.out"
        temp30 = baseDir & "\temp38.out"
        temp31 = baseDir & "\temp39.out"
        temp32 = baseDir & "\temp40.out"
        temp33 = baseDir & "\temp41.out"
        temp34 = baseDir & "\temp42.out"
        temp35 = baseDir & "\temp43.out"
        temp36 = baseDir & "\temp44.out"
        temp37 = baseDir & "\temp45.out"

        temp38 = baseDir & "\temp46.out"
        temp39 = baseDir & "\temp47.out"
        temp40 = baseDir & "\tempShear.out"
        temp41 = baseDir & "\tempControlPoints.out"
        temp42 = baseDir & "\tempPMCurve.out"

        temp50 = baseDir & "\temp51.out"
        temp51 = baseDir & "\temp52.out"
        temp52 = baseDir & "\temp53.out"
        temp53 = baseDir & "\temp54.out"
        temp54 = baseDir & "\temp55.out"
        temp55 = baseDir & "\temp56.out"
        temp56 = baseDir & "\temp57.out"
        temp57 = baseDir & "\temp58.out"
        temp58 = baseDir & "\temp59.out"

        temp60 = baseDir & "\temp60.out"

        '______________________________________________________________________
        If System.IO.File.Exists(temp50) Then
            My.Computer.FileSystem.DeleteFile(temp50)
        End If

        If System.IO.File.Exists(temp51) Then
            My.Computer.FileSystem.DeleteFile(temp51)
        End If

        If System.IO.File.Exists(temp52) Then
            My.Computer.FileSystem.DeleteFile(temp52)
        End If

        If System.IO.File.Exists(temp53) Then
            My.Computer.FileSystem.DeleteFile(temp53)
        End If

        If System.IO.File.Exists(temp54) Then
            My.Computer.FileSystem.DeleteFile(temp54)
        End If

        If System.IO.File.Exists(temp55) Then
            My.Computer.FileSystem.DeleteFile(temp55)
        End If

        If System.IO.File.Exists(temp56) Then
            My.Computer.FileSystem.DeleteFile(temp56)
        End If

        If System.IO.File.Exists(temp57) Then
            My.Computer.FileSystem.DeleteFile(temp57)
        End If

        If System.IO.File.Exists(temp58) Then
            My.Computer.FileSystem.DeleteFile(temp58)
        End If

        If System.IO.File.Exists(temp60) Then
            My.Computer.FileSystem.DeleteFile(temp60)
        End If
        '-------------------------------------------------------------------------------------------
        If System.IO.File.Exists(temp2) Then
            My.Computer.FileSystem.DeleteFile(temp2)
        End If

        If System.IO.File.Exists(temp3) Then
            My.Computer.FileSystem.DeleteFile(temp3)
        End If

        If System.IO.File.Exists(temp4) Then
            My.Computer.FileSystem.DeleteFile(temp4)
        End If

        If System.IO.File.Exists(temp5) Then
            My.Computer.FileSystem.DeleteFile(temp5)
        End If

        If System.IO.File.Exists(temp6) Then
            My.Computer.FileSystem.DeleteFile(temp6)
        End If

        If System.IO.File.Exists(temp7) Then
            My.Computer.FileSystem.DeleteFile(temp7)
        End If

        If System.IO.File.Exists(temp8) Then
            My.Computer.FileSystem.DeleteFile(temp8)
        End If

        If System.IO.File.Exists(temp9) Then
            My.Computer.FileSystem.DeleteFile(temp9)
        End If

        If System.IO.File.Exists(temp10) Then
            My.Computer.FileSystem.DeleteFile(temp10)
        End If

        If System.IO.File.Exists(temp11) Then
            My.Computer.FileSystem.DeleteFile(temp11)
        End If

        If System.IO.File.Exists(temp12) Then
            My.Computer.FileSystem.DeleteFile(temp12)
        End If

        If System.IO.File.Exists(temp13) Then
            My.Computer.FileSystem.DeleteFile(temp13)
        End If

        If System.IO.File.Exists(temp14) Then
            My.Computer.FileSystem.DeleteFile(temp14)
        End If

        If System.IO.File.Exists(temp15) Then
            My.Computer.FileSystem.DeleteFile(temp15)
        End If

        If System.IO.File.Exists(temp16) Then
            My.Computer.FileSystem.DeleteFile(temp16)
        End If

        If System.IO.File.Exists(temp17) Then
            My.Computer.FileSystem.DeleteFile(temp17)
        End If

        If System.IO.File.Exists(temp18) Then
            My.Computer.FileSystem.DeleteFile(temp18)
        End If

        If System.IO.File.Exists(temp19) Then
            My.Computer.FileSystem.DeleteFile(temp19)
        End If

        If System.IO.File.Exists(temp20) Then
            My.Computer.FileSystem.DeleteFile(temp20)
        End If

        If System.IO.File.Exists(temp21) Then
            My.Computer.FileSystem.DeleteFile(temp21)
        End If

        If System.IO.File.Exists(temp22) Then
            My.Computer.FileSystem.DeleteFile(temp22)
        End If

        If System.IO.File.Exists(temp23) Then
            My.Computer.FileSystem.DeleteFile(temp23)
        End If

        If System.IO.File.Exists(temp24) Then
            My.Computer.FileSystem.DeleteFile(temp24)
        End If

        If System.IO.File.Exists(temp25) Then
            My.Computer.FileSystem.DeleteFile(temp25)
        End If

        If System.IO.File.Exists(temp26) Then
            My.Computer.FileSystem.DeleteFile(temp26)
        End If

        If System.IO.File.Exists(temp27) Then
            My.Computer.FileSystem.DeleteFile(temp27)
        End If

        If System.IO.File.Exists(temp28) Then
            My.Computer.FileSystem.DeleteFile(temp28)
        End If

        If System.IO.File.Exists(temp29) Then
            My.Computer.FileSystem.DeleteFile(temp29)
        End If

        If System.IO.File.Exists(temp30) Then
            My.Computer.FileSystem.DeleteFile(temp30)
        End If

        If System.IO.File.Exists(temp31) Then
            My.Computer.FileSystem.DeleteFile(temp31)
        End If

        If System.IO.File.Exists(temp32) Then
            My.Computer.FileSystem.DeleteFile(temp32)
        End If

        If System.IO.File.Exists(temp33) Then
            My.Computer.FileSystem.DeleteFile(temp33)
        End If

        If System.IO.File.Exists(temp34) Then
            My.Computer.FileSystem.DeleteFile(temp34)
        End If

        If System.IO.File.Exists(temp35) Then
            My.Computer.FileSystem.DeleteFile(temp35)
        End If

        If System.IO.File.Exists(temp36) Then
            My.Computer.FileSystem.DeleteFile(temp36)
        End If

        If System.IO.File.Exists(temp37) Then
            My.Computer.FileSystem.DeleteFile(temp37)
        End If

        If System.IO.File.Exists(temp38) Then
            My.Computer.FileSystem.DeleteFile(temp38)
        End If

        If System.IO.File.Exists(temp39) Then
            My.Computer.FileSystem.DeleteFile(temp39)
        End If

        If System.IO.File.Exists(temp40) Then
            My.Computer.FileSystem.DeleteFile(temp40)
        End If

        If System.IO.File.Exists(temp41) Then
            My.Computer.FileSystem.DeleteFile(temp41)
        End If

        If System.IO.File.Exists(temp42) Then
            My.Computer.FileSystem.DeleteFile(temp42)
        End If
    End Sub

    ''' <summary>
    ''' Reads the control points from tempControlPoints.out, keeping the moment and curvature for
    ''' point 1, point 3 (code 3.00 or 3.50) and the ultimate point (any code above 4). It then
    ''' either starts the second pass or shows the results in Dialog45. If the file is absent,
    ''' nothing further happens: no second pass and no result dialog.
    ''' </summary>
    Private Sub readTemp1()
        Dim temp1 As FileInfo
        Dim temp2 As String

        Dim analysisD As String = ""
        Dim momentValue As String = ""
        Dim curvatureValue As String = ""
        Dim moment1 As String = ""
        Dim moment3 As String = ""
        Dim momentUltimate As String = ""
        Dim curvature1 As String = ""
        Dim curvature3 As String = ""
        Dim curvatureUltimate As String = ""
        Dim solutionPoint3 As String = ""
        Dim solutionPoint5 As String = ""

        Dim baseDir As String = My.Application.Info.DirectoryPath & "\PMCurve"

        Dim ssn7 As String = baseDir & "\tempControlPoints.out"

        temp1 = New FileInfo(ssn7)

        If temp1.Exists Then
            Dim objReader As New System.IO.StreamReader(ssn7)
            Dim s1 As String = ""
            Dim s2 As String = ""
            Dim s4 As String = ""
            Dim s3 As Integer = 0

            Try
            Do While Not objReader.EndOfStream
                temp2 = objReader.ReadLine.Trim

                ' Each control point line must hold at least seven space-separated fields: the
                ' third is the point code, the fifth the moment and the sixth the curvature. A line
                ' with no space is skipped; with fewer fields, Left gets a length of -1 and throws.
                s3 = InStr(temp2, " ", CompareMethod.Text)
                If s3 = 0 Then Continue Do
                s1 = Microsoft.VisualBasic.Left(temp2, s3).Trim
                s4 = Microsoft.VisualBasic.Right(temp2, Microsoft.VisualBasic.Len(temp2) - s3).Trim
                s3 = InStr(s4, " ", CompareMethod.Text)
                s4 = Microsoft.VisualBasic.Right(s4, Microsoft.VisualBasic.Len(s4) - s3).Trim
                s3 = InStr(s4, " ", CompareMethod.Text)
                ' For a line "1 2 3.00 0.1 1500.0 2.5E-04 9", this gives s2 = "3.00", momentValue
                ' = "1500.0" and curvatureValue = "2.5E-04".
                s2 = Microsoft.VisualBasic.Left(s4, s3 - 1).Trim
                s4 = Microsoft.VisualBasic.Right(s4, Microsoft.VisualBasic.Len(s4) - s3).Trim
                s3 = InStr(s4, " ", CompareMethod.Text)
                analysisD = Microsoft.VisualBasic.Left(s4, s3 - 1).Trim
                s4 = Microsoft.VisualBasic.Right(s4, Microsoft.VisualBasic.Len(s4) - s3).Trim
                s3 = InStr(s4, " ", CompareMethod.Text)
                momentValue = Microsoft.VisualBasic.Left(s4, s3 - 1).Trim
                s4 = Microsoft.VisualBasic.Right(s4, Microsoft.VisualBasic.Len(s4) - s3).Trim
                s3 = InStr(s4, " ", CompareMethod.Text)
                curvatureValue = Microsoft.VisualBasic.Left(s4, s3 - 1).Trim

                ' Codes are compared as exact text, so "1" or "1.0" would not match. When several
                ' lines share a code, the last one read wins.
                If s2 = "1.00" Then
                    moment1 = momentValue
                    curvature1 = curvatureValue
                End If

                If s2 = "3.00" Or s2 = "3.50" Then
                    moment3 = momentValue
                    curvature3 = curvatureValue
                    solutionPoint3 = s2
                End If

                ' Compared numerically, so any code above 4 counts as the ultimate point. If lines
                ' with 5.00 and then 6.00 both appear, solutionPoint5 ends as "6.00".
                If Val(s2) > 4 Then
                    momentUltimate = momentValue
                    curvatureUltimate = curvatureValue
                    solutionPoint5 = s2
                End If
            Loop

            Finally
            objReader.Close()
            End Try

            ' Each recognised code sets a fixed message. A code not listed leaves the label's
            ' existing text on Dialog45.
            If solutionPoint3 = "3.00" Then
                Dialog45.Label58.Text = "Concrete extreme fiber strain reaches 0.004."
                Dialog45.Label9.Text = ""
            End If

            If solutionPoint3 = "3.50" Then
                Dialog45.Label58.Text = "Tension rebar's strain reaches 0.015."
                Dialog45.Label9.Text = ""
            End If

            If solutionPoint5 = "5.00" Then
                Dialog45.Label1.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            End If

            If solutionPoint5 = "6.00" Then
                Dialog45.Label1.Text = "Buckling of longitudinal rebars."
            End If

            If solutionPoint5 = "7.00" Then
                Dialog45.Label1.Text = "Longitudinal steel's strain reaches 0.09."
            End If
            If solutionPoint5 = "10.00" Then
                Dialog45.Label1.Text = ""
            End If

            If solutionPoint5 = "11.00" Then
                Dialog45.Label1.Text = "Longitudinal rebar lap splice failure."
            End If
            If solutionPoint5 = "12.00" Then
                Dialog45.Label1.Text = "Longitudinal rebar low cycle fatigue."
            End If

            ' First pass: if 1.3 times the ultimate curvature is below the entered limit, it
            ' becomes tv. For example, ultimate 0.002 and Value1 0.005 give 0.0026 < 0.005, so tv
            ' = "2.600000E-03". An absent ultimate point reads as Val 0, so tv becomes
            ' "0.000000E+00" whenever Value1 is positive.
            If reRun = 0 Then

                If Val(curvatureUltimate) * 1.3 < Val(Me.Value1TextBox.Text) Then
                    tv = String.Format("{0:0.000000E+00}", Val(curvatureUltimate) * 1.3)
                Else
                    tv = Me.Value1TextBox.Text
                End If

                ' Runs the full sequence again inside this call; that nested readTemp1 takes the
                ' Else branch below, shows the dialog, and returns here.
                Call rerunFORTRAN()

            Else

                ' The entry the user typed replaces tv in the box and is saved, so the database
                ' holds the typed value rather than the limit used for the run.
                Me.Value1TextBox.Text = tempV1
                Call savedata()
                ' Reset here so the next Button3 click starts again with a first pass.
                reRun = 0
                ' Scales point 1's curvature by the moment ratio of point 3 to point 1. With
                ' moment1 1000, curvature1 1E-04 and moment3 3000, this gives 3.000000E-04, and
                ' the moment box shows 3000 / 1000 = 3.000000E+00. A zero moment1 yields 0 instead
                ' of dividing.
                Dialog45.TextBox43.Text = String.Format("{0:0.000000E+00}", If(Val(moment1) = 0, 0, Val(moment3) / Val(moment1) * Val(curvature1)))
                Dialog45.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(moment3) / 1000)
                ' A zero in either box is taken to mean the run never reached point 3, and the two
                ' labels show guidance in place of the failure-mode text.
                If Dialog45.TextBox43.Text = "0.000000E+00" Or Dialog45.TextBox44.Text = "0.000000E+00" Then
                    Dialog45.Label58.Text = "Possibly program stopped prior to the occurrence of yield or ultimate"
                    Dialog45.Label9.Text = "curvature. Adjust maximum curvature analyzed, and rerun the program."
                End If

                Dialog45.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(curvatureUltimate))
                Dialog45.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(momentUltimate) / 1000)
                ' The same test for the ultimate point replaces Label1 with a not-found message.
                If Dialog45.TextBox45.Text = "0.000000E+00" Or Dialog45.TextBox46.Text = "0.000000E+00" Then
                    Dialog45.Label1.Text = "Solution not found."
                End If

                Dialog45.Text = Me.Text
                Dialog45.ShowDialog()
            End If

        End If
    End Sub

    ''' <summary>
    ''' KeyDown runs before the keystroke changes the text, so draw's emptiness test sees the text
    ''' as it was. Enter is turned into Tab, which moves focus to the next control in tab order, and
    ''' any SendKeys error is swallowed.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox3_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only Enter-to-Tab here; this box does not trigger draw.
    ''' </summary>
    Private Sub TextBox4_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox5_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox6_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox7_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox8_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox9_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox10_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox11_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox11.KeyDown
        Call draw()
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox22_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox22.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox23_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox23.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox24_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox24.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox25_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox25.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox26_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox26.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox27_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox27.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RHOOPDIATextBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RHOOPDIATextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub RHOOPSPATextBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles RHOOPSPATextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub STRPERIODTextBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles STRPERIODTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SPLICELTTextBox_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles SPLICELTTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBox16_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TextBox16.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A default form instance that is closed is disposed, and the next reference creates a new
    ''' one. Closing first therefore gives a fresh help window with the new caption, pointed at the
    ''' local HTML page under Help1.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As System.EventArgs) Handles Button16.Click
        If CalculateMemberBilinearParametersbyProgramRectForm.ShowInTaskbar Then
            CalculateMemberBilinearParametersbyProgramRectForm.Close()
        End If

        CalculateMemberBilinearParametersbyProgramRectForm.Text = "Help for Moment Curvature Analysis Rectangular Section"

        CalculateMemberBilinearParametersbyProgramRectForm.Show()
        CalculateMemberBilinearParametersbyProgramRectForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\MomentCurvatureAnalysisRect.htm")
        CalculateMemberBilinearParametersbyProgramRectForm.WebBrowser1.Show()
    End Sub

End Class
