' Edits the data for a circular reinforced concrete column section, draws the section, and runs
' the external PMCurve.exe analysis, whose results are shown in Dialog45. Field values are read
' from, and written back to, the Inelastic row keyed by the form's title and column "1". A run
' fills a template input file with the field values, types the folder and file names into
' PMCurve.exe, copies its input and output files to a chosen folder, and parses
' tempControlPoints.out. The first parse derives a new curvature limit into tv and repeats the
' whole chain with reRun set to 1. Only the second parse restores the user's limit and opens the
' result dialog; tempV1, tv and reRun carry the state between the two passes.
Imports System.IO
Imports System.Data.OleDb

Public Class CirMCForm

    ''' <summary>
    ''' |DataDirectory| is the ADO.NET substitution token for the application's data folder. The
    ''' same provider and file appear again in myConn, which is the connection savedata opens.
    ''' </summary>
    Public DBLocation As String = "|DataDirectory|" + "\AccessDatabase1.mdb"
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + DBLocation + ";"


    ''' <summary>
    ''' Holds the curvature limit the user typed, captured by Button3_Click before any pass.
    ''' readTemp1 writes it back after the second pass, so the stored and displayed limit ends as
    ''' the user's and not as tv.
    ''' </summary>
    Dim tempV1 As String = ""
    ''' <summary>
    ''' Curvature limit for the second pass. readTemp1 sets it after the first parse, and
    ''' replaceMaterial1 copies it into Value1TextBox while reRun is 1, before the joint-load lines
    ''' are built.
    ''' </summary>
    Dim tv As String = ""
    ''' <summary>
    ''' Pass flag shared by rerunFORTRAN, replaceMaterial1 and readTemp1. It is 0 during the first
    ''' pass and 1 during the second, and readTemp1 resets it to 0 once the results are shown.
    ''' </summary>
    Dim reRun As Integer = 0
    ''' <summary>
    ''' One picture box is created with the form and reused by every draw call, so repeated redraws
    ''' do not pile up controls.
    ''' </summary>
    Dim pictureBox1 As New PictureBox

    ''' <summary>
    ''' Shared, so every instance of the form uses this one connection. savedata opens it just
    ''' before its command and closes it right after.
    ''' </summary>
    Shared myConn As OleDbConnection = New OleDbConnection( _
        "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    ''' <summary>
    ''' The form's title serves as the project name, the same key savedata uses in its WHERE clause,
    ''' and the column number is always "1" in this form.
    ''' </summary>
    Private Sub CirMCForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox13.Visible = False
        TextBox14.Visible = False
        TextBox15.Visible = False
        LTextBox.Visible = False

        Dim strProjectName As String = Me.Text
        Dim strColNum As String = "1"

        ' Fills the dataset's Inelastic table with the rows for this project and column before the
        ' first draw.
        Me.InelasticTableAdapter.FillByColNum(Me.AccessDatabase1DataSet.Inelastic, strProjectName, strColNum)
        draw()
        ' Puts focus in the diameter box so the Enter-to-Tab chain of the KeyDown handlers starts
        ' at the first input.
        TextBox1.Select()
    End Sub

    ''' <summary>
    ''' Closing the form writes the current fields to the database even if no analysis was run.
    ''' savedata only updates an existing row, so a project without a matching row keeps nothing.
    ''' </summary>
    Private Sub CirMCForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        savedata()
    End Sub

    ''' <summary>
    ''' Paints the cross-section at a fixed 348 px width: an outer circle for the column diameter,
    ''' an inner circle inset by the cover, a horizontal diameter line with its label, and the
    ''' longitudinal bars as filled dots. Every length in inches is multiplied by pixelPerInch,
    ''' which makes the outer circle exactly fill the width.
    ''' </summary>
    Private Sub pictureBox1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim gfx As Graphics = e.Graphics
        Dim imageWidth As Single = 348
        Dim pixelPerInch As Single
        Dim h As Single
        Dim B As Single = Val(TextBox1.Text)
        Dim G As Single
        Dim DG As Single
        Dim x As Integer
        Dim rect1, rect2 As RectangleF

        ' With diameter 24 and cover 2, pixelPerInch = 348 / 24 = 14.5, G = 12 × 14.5 = 174 (the
        ' centre), and h = 29.
        pixelPerInch = imageWidth / B
        G = B / 2 * pixelPerInch
        h = Val(TextBox2.Text) * pixelPerInch
        ' After scaling, B is always 348, so x0 below is 0. The inner diameter DG is 348 − 2h (290
        ' in the example), which places its corner y0 at h (29).
        B = B * pixelPerInch
        Dim x0 As Single = (imageWidth - B) / 2
        DG = B - h * 2
        Dim y0 As Single = (imageWidth - DG) / 2

        rect1 = New RectangleF(x0, x0, B, B)
        gfx.DrawEllipse(Pens.Red, rect1)

        rect2 = New RectangleF(y0, y0, DG, DG)
        gfx.DrawEllipse(Pens.Red, rect2)
        ' The line is drawn at height G, through the centre. The size label sits at a fixed point
        ' near the centre and reads, for example, "24  inches".
        If TextBox1.Text <> "" Then
            gfx.DrawLine(Pens.Black, 0, G, imageWidth, G)
            gfx.DrawString(TextBox1.Text + "  inches", Font, Brushes.Black, 160, 160)
        End If

        Dim rect3, rect4 As RectangleF
        Dim barDiameter, lfosx, lfosy As Single
        Dim nb As Integer

        ' The first bar is centred horizontally at G, with its top edge at y = h, so it touches
        ' the inner circle from inside at the top.
        barDiameter = Val(TextBox5.Text) * pixelPerInch
        lfosx = G - barDiameter / 2
        rect3 = New RectangleF(lfosx, h, barDiameter, barDiameter)
        gfx.FillEllipse(Brushes.Red, rect3)
        ' Val turns an empty or non-numeric count into 0. With a count of 0 or 1 the loop below
        ' does not run, and only the top bar is drawn.
        nb = Val(TextBox6.Text)
        Dim top, left As Single
        ' Bars 2..nb go on a ring of radius R = G − h − barDiameter / 2, at angles (x − 1) × 360°
        ' / nb from the top. The variable top holds the horizontal centre (sine term) and left
        ' holds the vertical centre (cosine term). Because screen y grows downward, the bars run
        ' clockwise. Example with 4 bars of 1 inch: barDiameter 14.5 and R = 174 − 29 − 7.25 =
        ' 137.75, so bar 2 is centred at (311.75, 174) on the right, and bars 3 and 4 are at the
        ' bottom and on the left.
        For x = 2 To nb
            top = G + (G - h - barDiameter / 2) * Math.Sin((x - 1) * 2 * Math.PI / nb)
            left = G - (G - h - barDiameter / 2) * Math.Cos((x - 1) * 2 * Math.PI / nb)
            lfosx = top - barDiameter / 2
            lfosy = left - barDiameter / 2
            rect4 = New RectangleF(lfosx, lfosy, barDiameter, barDiameter)
            gfx.FillEllipse(Brushes.Red, rect4)
        Next x
    End Sub

    ''' <summary>
    ''' Attaches the section drawing to Panel1 only when a diameter is entered, since the paint code
    ''' divides by it. It also gives the curvature limit its default.
    ''' </summary>
    Private Sub draw()
        If TextBox1.Text <> "" Then
            ' The curvature limit receives 0.005 whenever it is empty.
            If Value1TextBox.Text = "" Then
                Value1TextBox.Text = "0.005"
            End If

            ' Clearing Panel1 first removes the picture box. Adding it back then makes it paint
            ' again with the current field values.
            Panel1.Controls.Clear()
            pictureBox1.Dock = DockStyle.Fill
            ' Removing before adding keeps exactly one Paint subscription however many times draw
            ' runs. Removing a handler that is not attached does nothing.
            RemoveHandler pictureBox1.Paint, AddressOf pictureBox1_Paint
            AddHandler pictureBox1.Paint, AddressOf pictureBox1_Paint
            ' A control has one parent, so the Panel1 add that follows moves the box out of the
            ' form's own collection. It ends up docked to fill Panel1.
            Me.Controls.Add(pictureBox1)
            Panel1.Controls.Add(pictureBox1)
        End If
    End Sub

    ''' <summary>
    ''' Writes the sixteen input fields back to the Inelastic row for this project and column "1".
    ''' No row is inserted when none matches. The command is prepared first and runs only inside the
    ''' Try, so the Finally closes the shared connection even when the update throws; the exception
    ''' still reaches the caller.
    ''' </summary>
    Private Sub savedata()

        Dim projName As String = Me.Text
        Dim columnNumber As String = "1"
        ' OleDb binds ? placeholders by position, not by name. The AddWithValue calls below must
        ' stay in the same order as the columns and WHERE keys here, and each value is sent as the
        ' raw text of its box.
        Dim osUpdateString As String = "UPDATE Inelastic SET HH = ?, UU = ?, ST = ?, G = ?, IREV4 = ?, NLBAR = ?, YS = ?, " + _
                                       "IREV1 = ?, IREV2 = ?, YSHOOP = ?, EM = ?, RATIO3 = ?, STRPERIOD = ?, " + _
                                       "SPLICELT = ?, f1 = ?, Value1 = ? Where Project_Name = ? AND Col_Num = ?"

        Dim OleDbCmd As OleDbCommand = New OleDbCommand(osUpdateString, myConn)

        OleDbCmd.CommandType = CommandType.Text
        OleDbCmd.Parameters.AddWithValue("@HH", TextBox1.Text)
        OleDbCmd.Parameters.AddWithValue("@UU", TextBox2.Text)
        OleDbCmd.Parameters.AddWithValue("@ST", TextBox3.Text)
        OleDbCmd.Parameters.AddWithValue("@G", TextBox4.Text)
        OleDbCmd.Parameters.AddWithValue("@IREV4", TextBox5.Text)
        OleDbCmd.Parameters.AddWithValue("@NLBAR", TextBox6.Text)
        OleDbCmd.Parameters.AddWithValue("@YS", TextBox7.Text)
        OleDbCmd.Parameters.AddWithValue("@IREV1", TextBox8.Text)
        OleDbCmd.Parameters.AddWithValue("@IREV2", TextBox9.Text)
        OleDbCmd.Parameters.AddWithValue("@YSHOOP", TextBox10.Text)
        OleDbCmd.Parameters.AddWithValue("@EM", TextBox11.Text)
        OleDbCmd.Parameters.AddWithValue("@RATIO3", TextBox12.Text)
        OleDbCmd.Parameters.AddWithValue("@STRPERIOD", STRPERIODTextBox.Text)
        OleDbCmd.Parameters.AddWithValue("@SPLICELT", SPLICELTTextBox.Text)
        OleDbCmd.Parameters.AddWithValue("@f1", TextBox16.Text)
        OleDbCmd.Parameters.AddWithValue("@Value1", Value1TextBox.Text)
        OleDbCmd.Parameters.AddWithValue("@Project_Name", projName)
        OleDbCmd.Parameters.AddWithValue("@Col_Num", columnNumber)

        ' The Finally also disposes the command, so each call builds a new one.
        Try
            myConn.Open()

            OleDbCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
            OleDbCmd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the analysis for the current fields. Either a message about the first missing field
    ''' appears, or, once all fifteen required inputs are filled, the input file and output folder
    ''' are confirmed in Dialog17 and the PMCurve chain runs.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Captured before anything can change Value1TextBox: replaceMaterial1 replaces its text
        ' with tv during the second pass, and readTemp1 puts this copy back.
        tempV1 = Value1TextBox.Text
        ' The fields are saved before validation, so partly filled data is also kept.
        savedata()
        ' The boxes are checked in this fixed order and only the first empty one is reported. The
        ' text conversions in replaceMaterial1 rely on all of them being non-empty.
        If TextBox1.Text = "" Then
            MsgBox("                            Missing 'Diameter of Column' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox2.Text = "" Then
            MsgBox("                            Missing 'Concrete Cover' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox3.Text = "" Then
            MsgBox("                            Missing 'Concrete 28 Days Strength' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox4.Text = "" Then
            MsgBox("                            Missing 'Concrete Shear Modulus' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox5.Text = "" Then
            MsgBox("                            Missing 'Diameter of Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox6.Text = "" Then
            MsgBox("                            Missing 'Number of Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox7.Text = "" Then
            MsgBox("                            Missing 'Yield Stress of Longitudinal Bars' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox8.Text = "" Then
            MsgBox("                            Missing 'Diameter of Hoop / Spiral Rebars' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox9.Text = "" Then
            MsgBox("                            Missing 'Spacing of Hoop / Spiral' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox10.Text = "" Then
            MsgBox("                            Missing 'Yield Stress of Hoop / Spiral' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf STRPERIODTextBox.Text = "" Then
            MsgBox("                            Missing 'Structural Period' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox11.Text = "" Then
            MsgBox("                            Missing 'Elastic Modulus of Steel' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox12.Text = "" Then
            MsgBox("                            Missing 'Post-Yield Stiffness Ratio of Longitudinal Rebars' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf SPLICELTTextBox.Text = "" Then
            MsgBox("                            Missing 'Lap Splice Length in the Plastic Hinge Region' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        ElseIf TextBox16.Text = "" Then
            MsgBox("                            Missing 'Applied Axial Load' data ! Please enter data then try again !                               ", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)
        Else

            Dim PProjName As String = Me.Text

            ' Dialog17 is shown with the default names <project>.dat and <project>Out.dat.
            ' runFORTRAN1 later reads its title and DirectoryTextBox to build the copy targets.
            Dialog17.Text = PProjName
            Dialog17.Label3.Text = PProjName + ".dat"
            Dialog17.Label5.Text = PProjName + "Out.dat"
            Dialog17.ShowDialog()

            ' The order matters. replaceMaterial1 writes PMCurve1.dat, runFORTRAN1 has the program
            ' read it and write its outputs, readTemp1 parses tempControlPoints.out, and
            ' tempFileDelete1 clears the temp outputs. On the first pass readTemp1 itself starts
            ' the second pass through rerunFORTRAN, so this last delete runs after the second
            ' pass's own delete and finds the files already gone.
            replaceMaterial1()
            runFORTRAN1()
            readTemp1()
            tempFileDelete1()

        End If

    End Sub

    ''' <summary>
    ''' Second pass of the analysis. Setting reRun to 1 makes replaceMaterial1 use tv as the
    ''' curvature limit and makes readTemp1 show results instead of starting another pass.
    ''' </summary>
    Private Sub rerunFORTRAN()
        reRun = 1
        ' Saves while Value1TextBox still holds the user's limit. tv replaces it only inside
        ' replaceMaterial1.
        savedata()

        replaceMaterial1()
        runFORTRAN1()
        readTemp1()
        tempFileDelete1()
    End Sub

    Private Sub OnRowUpdated( _
        ByVal sender As Object, ByVal args As OleDbRowUpdatedEventArgs)
        Dim newID As Integer = 0

        Dim cmdNewID As OleDbCommand
        cmdNewID = New OleDbCommand( _
          "Select @@IDENTITY", myConn)

        If (args.StatementType = StatementType.Insert) Then
            newID = CType(cmdNewID.ExecuteScalar, Integer)
            args.Row.Item("ID") = newID
        End If

    End Sub

    ''' <summary>
    ''' Builds PMCurve\PMCurve1.dat from DefaultPMCurve1.dat. Every template line is copied
    ''' unchanged except two blocks. The block after a "|NMAT" marker becomes a three-line material
    ''' record made from the section fields. The block after a "|SOL01_VALUE" marker becomes an
    ''' axial load, the copied lines, and two end moments set to the curvature limit.
    ''' </summary>
    Private Sub replaceMaterial1()

        Dim readPath As String
        Dim writePath As String
        Dim path As String
        path = My.Application.Info.DirectoryPath & "\PMCurve"
        readPath = path & "\DefaultPMCurve1.dat"
        writePath = path & "\PMCurve1.dat"

        ' The old output is deleted so that OpenOrCreate below starts from an empty file and no
        ' tail of a longer earlier file remains.
        If File.Exists(writePath) Then
            My.Computer.FileSystem.DeleteFile(writePath)
        End If

        ' OpenOrCreate on the template creates an empty file when it is missing. The read loop
        ' then runs zero times, and PMCurve1.dat ends up empty.
        Dim r As IO.FileStream = New FileStream(readPath, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim w As IO.FileStream = New FileStream(writePath, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)

        Dim sr As IO.StreamReader = New StreamReader(r)
        Dim sw As IO.StreamWriter = New StreamWriter(w)
        Try

        Dim lineread As String
        Dim indexf1 As Integer = 0
        Dim indexf2 As Integer = 0

        Dim s As String = ""
        Dim tab As String = "   "
        Dim indexc As Integer
        Dim resultnmat, resulttitle, resultUL, resultFPC, resultFYLL, resultFYTL, resultG, resultEPI, resultFU, resultES, resultESH, resultZLL, resultR As String
        Dim resultRU, resultCR, resultGAMASTL, resultNBARL, resultLBAR, resultDBAR As String
        Dim Splice1, Splice2, Splice3, Splice4, Splice5, Splice6, Splice7, Splice8, Splice9, Splice10, Splice11, Splice12, Splice13 As String
        Dim Splice14, Splice15, Splice16, Splice17, Splice18, Splice19, Splice20, Splice21, Splice22, Splice23 As String
        Dim word As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim cpline As Integer
        Dim fract() As String
        Dim nmatString, materialString, paraString, Splice1String As Object
        Dim value As String
        Dim buffer As Double
        Dim cpline2 As Integer

        resultnmat = Nothing
        resulttitle = Nothing
        resultUL = Nothing
        resultFPC = Nothing
        resultFYLL = Nothing
        resultFYTL = Nothing
        resultG = Nothing
        resultEPI = Nothing
        resultFU = Nothing
        resultES = Nothing
        resultESH = Nothing
        resultZLL = Nothing
        resultR = Nothing
        resultRU = Nothing
        resultCR = Nothing
        resultGAMASTL = Nothing
        resultNBARL = Nothing
        resultLBAR = Nothing
        resultDBAR = Nothing
        Splice1 = Nothing
        Splice2 = Nothing
        Splice3 = Nothing
        Splice4 = Nothing
        Splice5 = Nothing
        Splice6 = Nothing
        Splice7 = Nothing
        Splice8 = Nothing
        Splice9 = Nothing
        Splice10 = Nothing
        Splice11 = Nothing
        Splice12 = Nothing
        Splice13 = Nothing
        Splice14 = Nothing
        Splice15 = Nothing
        Splice16 = Nothing
        Splice17 = Nothing
        Splice18 = Nothing
        Splice19 = Nothing
        Splice20 = Nothing
        Splice21 = Nothing
        Splice22 = Nothing
        Splice23 = Nothing
        nmatString = Nothing
        materialString = Nothing
        paraString = Nothing
        Splice1String = Nothing
        With sr


            Do While Not .EndOfStream()
                lineread = .ReadLine

                ' A marker is recognised only when IndexOf returns more than 0, so it must be
                ' preceded by at least one character on its line. A line that starts with the
                ' marker is copied as ordinary text.
                indexf1 = lineread.IndexOf("|NMAT")
                indexf2 = lineread.IndexOf("|SOL01_VALUE")


                If indexf1 > 0 Then 'read section marker
                    nmatString = lineread
                    ' cpline = 1 makes the loop below read exactly one record. That record may
                    ' span several template lines, because more lines are read whenever the
                    ' current one runs out of tokens.
                    cpline = 1
                    j = 0
                    word = ""

                    Do While j <> cpline
                        indexc = 0
                        lineread = sr.ReadLine().Trim()
                        ' A record line that starts with a quote carries a quoted label. The text
                        ' between the first two quotes is cut off, its first word goes to word and
                        ' to the console, and the rest of the line goes on to token parsing. The
                        ' label is not reused: the rebuilt record writes its own fixed label.
                        If Strings.Left(lineread, 1) = "'" Then
                            indexc = InStr(2, lineread, "'", CompareMethod.Text)
                            s = Strings.Left(lineread, indexc)
                            s = Strings.Right(s, Len(s) - 1).Trim()
                            s = Strings.Left(s, Len(s) - 1).Trim()
                            Console.WriteLine(s)

                            i = InStr(s, " ", CompareMethod.Text)
                            If i <> 0 Then
                                word = Strings.Left(s, i - 1)
                            Else
                                word = s
                            End If
                            lineread = Strings.Right(lineread, Len(lineread) - indexc).Trim()
                        End If

                        s = lineread.Trim()

                        ' Exactly 42 tokens, numbered 0 to 41, are taken from the record, so the
                        ' template must supply at least that many after the marker. Tokens are
                        ' split at single spaces, and the Trim after each cut lets runs of spaces
                        ' act as one separator; tabs do not separate tokens.
                        For k = 0 To 41  'max
                            ' ReDim without Preserve gives a new array on each pass, so only
                            ' fract(k) holds data at that moment. This is why each Case copies its
                            ' token out at once.
                            ReDim fract(k)

                            ' When the current line is used up, the next template line is read, so
                            ' one record can continue over several lines.
                            If Len(s.Trim()) <= 0 Then
                                s = sr.ReadLine().Trim()
                            End If

                            i = InStr(s, " ", CompareMethod.Text)
                            If i <> 0 Then

                                fract(k) = Strings.Left(s, i - 1).Trim()
                                s = Strings.Right(s, Len(s) - i).Trim()
                            Else
                                fract(k) = s
                                s = ""  ' all words has been read 
                            End If

                            Console.WriteLine(fract(k))

                            ' Each case label is matched against the token index k, sending tokens
                            ' 0 to 41 to the 42 variables in order: result* for 0 to 18 and
                            ' Splice1 to Splice23 for 19 to 41.
                            Select Case k
                                Case "0"
                                    resultnmat = fract(0)
                                Case "1"
                                    resulttitle = fract(1)
                                Case "2"
                                    resultUL = fract(2)
                                Case "3"
                                    resultFPC = fract(3)
                                Case "4"
                                    resultFYLL = fract(4)
                                Case "5"
                                    resultFYTL = fract(5)
                                Case "6"
                                    resultG = fract(6)
                                Case "7"
                                    resultEPI = fract(7)
                                Case "8"
                                    resultFU = fract(8)
                                Case "9"
                                    resultES = fract(9)
                                Case "10"
                                    resultESH = fract(10)
                                Case "11"
                                    resultZLL = fract(11)
                                Case "12"
                                    resultR = fract(12)
                                Case "13"
                                    resultRU = fract(13)
                                Case "14"
                                    resultCR = fract(14)
                                Case "15"
                                    resultGAMASTL = fract(15)
                                Case "16"
                                    resultNBARL = fract(16)
                                Case "17"
                                    resultLBAR = fract(17)
                                Case "18"
                                    resultDBAR = fract(18)
                                Case "19"
                                    Splice1 = fract(19)
                                Case "20"
                                    Splice2 = fract(20)
                                Case "21"
                                    Splice3 = fract(21)
                                Case "22"
                                    Splice4 = fract(22)
                                Case "23"
                                    Splice5 = fract(23)
                                Case "24"
                                    Splice6 = fract(24)
                                Case "25"
                                    Splice7 = fract(25)
                                Case "26"
                                    Splice8 = fract(26)
                                Case "27"
                                    Splice9 = fract(27)
                                Case "28"
                                    Splice10 = fract(28)
                                Case "29"
                                    Splice11 = fract(29)
                                Case "30"
                                    Splice12 = fract(30)
                                Case "31"
                                    Splice13 = fract(31)
                                Case "32"
                                    Splice14 = fract(32)
                                Case "33"
                                    Splice15 = fract(33)
                                Case "34"
                                    Splice16 = fract(34)
                                Case "35"
                                    Splice17 = fract(35)
                                Case "36"
                                    Splice18 = fract(36)
                                Case "37"
                                    Splice19 = fract(37)
                                Case "38"
                                    Splice20 = fract(38)
                                Case "39"
                                    Splice21 = fract(39)
                                Case "40"
                                    Splice22 = fract(40)
                                Case "41"
                                    Splice23 = fract(41)

                            End Select


                        Next k
                        j = j + 1
                    Loop

                    ' Overwrites the parsed values with the form's inputs, using the field
                    ' meanings named by Button3_Click's messages. Diameter, cover, bar diameter,
                    ' bar count, hoop diameter, spacing and stiffness ratio are copied as typed.
                    ' Concrete strength, shear modulus, the two yield stresses and the steel
                    ' modulus are multiplied by 1000 before being written, so "4" becomes "4000".
                    ' Tokens not assigned here keep their template values.
                    resultFYLL = TextBox1.Text
                    resultFYTL = TextBox2.Text
                    resultESH = TextBox3.Text * 1000
                    Splice6 = TextBox4.Text * 1000
                    resultCR = TextBox5.Text
                    Splice9 = TextBox6.Text
                    resulttitle = TextBox7.Text * 1000
                    resultZLL = TextBox8.Text
                    resultR = TextBox9.Text
                    Splice15 = TextBox10.Text * 1000
                    resultUL = TextBox11.Text * 1000
                    Splice4 = TextBox12.Text
                    ' Gross area of the circular section, π × D² / 4, with two decimals. For D =
                    ' 24 this is 452.389 and is written as "452.39".
                    Splice1 = String.Format("{0:0.00}", Math.PI * resultFYLL * resultFYLL / 4)
                    ' Tokens 37 to 40 are written as "-1" whatever the template held. The last two
                    ' take the structural period and the lap splice length as typed.
                    Splice18 = "-1"
                    Splice19 = "-1"
                    Splice20 = "-1"
                    Splice21 = "-1"
                    Splice22 = STRPERIODTextBox.Text
                    Splice23 = SPLICELTTextBox.Text

                    ' The record is written back as three lines: the fixed label with tokens 0 to
                    ' 10, then tokens 11 to 24, then tokens 25 to 41, each value followed by a
                    ' three-space separator. Its leading vbCrLf keeps the marker line on its own
                    ' line.
                    materialString = vbCrLf + "'R/CONCRETE1   MAT#1'" + tab + resultnmat + tab + resulttitle + tab + resultUL + tab + resultFPC + tab + resultFYLL + tab + resultFYTL + tab + resultG + tab + resultEPI + tab + resultFU + tab + resultES + tab + resultESH + tab

                    paraString = vbCrLf + resultZLL + tab + resultR + tab + resultRU + tab + resultCR + tab + resultGAMASTL + tab + resultNBARL + tab + resultLBAR + tab + resultDBAR + tab + Splice1 + tab + Splice2 + tab + Splice3 + tab + Splice4 + tab + Splice5 + tab + Splice6 + tab

                    Splice1String = vbCrLf + Splice7 + tab + Splice8 + tab + Splice9 + tab + Splice10 + tab + Splice11 + tab + Splice12 + tab + Splice13 + tab + Splice14 + tab + Splice15 + tab + Splice16 + tab + Splice17 + tab + Splice18 + tab + Splice19 + tab + Splice20 + tab + Splice21 + tab + Splice22 + tab + Splice23 + tab

                    ' The marker line comes first, then the rebuilt record. The template lines
                    ' read inside the block are not written, so the record replaces them.
                    lineread = nmatString & materialString & paraString & Splice1String

                End If

                value = Nothing
                ' The load block after the marker is rewritten. One line is read and dropped, and
                ' an FX joint load equal to the axial load × 1000 is written in its place (150
                ' becomes "150000"). The next seven lines are copied as read, and four new lines
                ' hold +MY on one joint, −MY on the other, an END line and a step line up to the
                ' curvature limit. Four more template lines are dropped.
                If indexf2 > 0 Then
                    nmatString = lineread

                    ' The line read here is replaced when lineread is rebuilt below, so it does
                    ' not reach the output.
                    lineread = sr.ReadLine().Trim() 'recast cord of centroid

                    ' The conversion needs numeric text, which Button3_Click's check for an empty
                    ' axial load makes more likely; non-numeric text would still throw here.
                    buffer = (TextBox16.Text) * 1000
                    value = buffer.ToString
                    materialString = vbCrLf + "1" + tab + "1" + tab + "0" + tab + "0" + tab + "'FX'" + tab + value + tab + "| Joint Load"

                    Dim str1 As String = Nothing
                    str1 = sr.ReadLine().Trim() 'P-deltaX
                    Dim str2 As String = Nothing
                    str2 = sr.ReadLine().Trim() 'P-deltaY
                    Dim str3 As String = Nothing
                    str3 = sr.ReadLine().Trim() 'P-deltaZ
                    Dim str4 As String = Nothing
                    str4 = sr.ReadLine().Trim() 'concentrates mass 
                    Dim str5 As String = Nothing
                    str5 = sr.ReadLine().Trim() 'JOINT LOAD
                    Dim str6 As String = Nothing
                    str6 = sr.ReadLine().Trim() 'RIGID JOINT
                    Dim str7 As String = Nothing
                    str7 = sr.ReadLine().Trim() 'constraint

                    ' On the second pass the box is switched to tv before the moment lines are
                    ' built, so both MY loads and the step line use the derived limit. readTemp1
                    ' restores the user's value afterwards.
                    If reRun = 1 Then
                        Value1TextBox.Text = tv
                    End If

                    paraString = vbCrLf + str1 + vbCrLf + str2 + vbCrLf + str3 + vbCrLf + str4 + vbCrLf + str5 + vbCrLf + str6 + vbCrLf + str7

                    ' The second moment is written by putting "-" in front of the box text, so a
                    ' limit of 0.005 yields 0.005 on one joint and -0.005 on the other. The step
                    ' line runs from 0 to the same limit with the constant 2000.
                    Splice1String = vbCrLf + "1" + tab + "1" + tab + "0" + tab + "0" + tab + "'MY'" + tab + Value1TextBox.Text + tab + "| Joint Load" + vbCrLf + "1" + tab + "2" + tab + "0" + tab + "0" + tab + "'MY'" + tab + "-" + Value1TextBox.Text + tab + "| Joint Load" + vbCrLf + "0" + tab + "0" + tab + "0" + tab + "0" + tab + "'END'" + tab + "0" + tab + "| Joint Load" + vbCrLf + "'disp. from  0  to  " + Value1TextBox.Text + "'" + tab + "1" + tab + "0" + tab + "0" + tab + "2000"


                    lineread = nmatString & materialString & paraString & Splice1String
                    ' These four template lines are read and not written. The four lines built
                    ' above take their place, so the block has the same number of lines.
                    For cpline2 = 1 To 4
                        sr.ReadLine().Trim()
                    Next cpline2

                End If

                ' Every template line ends here, either unchanged or replaced by its rebuilt
                ' block.
                sw.WriteLine(lineread)

            Loop

            ' Flushing and closing inside the With makes the file complete before runFORTRAN1
            ' starts the program. The second Close in the Finally then has nothing left to do.
            sw.Flush()
            sw.Close()
            r.Close()
            w.Close()
            sr.Close()

        End With
        Finally
            sw.Close()
            sr.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Starts PMCurve.exe and answers its prompts with the working folder, the input name and the
    ''' output name. Once it exits, both files are copied to the folder chosen in Dialog17, named
    ''' after the project.
    ''' </summary>
    Private Sub runFORTRAN1()

        Dim infile1, outfile1 As String

        Dim path As String
        path = My.Application.Info.DirectoryPath & "\PMCurve"
        infile1 = "PMCurve1.dat"
        outfile1 = "PMCurve1Out.dat"

        Dim objProcess As Process
        objProcess = Process.Start(My.Application.Info.DirectoryPath & "\PMCurve\PMCurve.exe")

        ' The half-second pause gives the program window time to appear. SendWait types into
        ' whichever window is active, so the input only reaches the program if its window has
        ' focus by then.
        System.Threading.Thread.Sleep(500)

        ' SendKeys treats + ^ % ~ ( ) { } [ ] as commands, so the regex wraps each one in braces
        ' to send it as a literal character. A folder such as "C:\A (x)\PMCurve" is sent as "C:\A
        ' {(}x{)}\PMCurve", followed by Enter, the input name, Enter, the output name and Enter.
        SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(path, "[+^%~(){}\[\]]", "{$0}") + "{ENTER}" + infile1 + "{ENTER}" + outfile1 + "{ENTER}")
        objProcess.WaitForExit()
        objProcess.Close()
        System.Threading.Thread.Sleep(500)

        Dim destPath As String
        Dim destFile As String
        Dim destFile1 As String
        ' The target folder and the project name come from Dialog17 as left by Button3_Click. Both
        ' passes copy to the same two paths, so the second pass's files are the ones kept.
        destPath = Dialog17.DirectoryTextBox.Text
        destFile = destPath + "\" + Dialog17.Text + ".dat"
        destFile1 = destPath + "\" + Dialog17.Text + "Out.dat"

        Dim sourceFile As String
        Dim sourceFile1 As String
        sourceFile = path + "\" + infile1
        sourceFile1 = path + "\" + outfile1

        ' My.Computer.FileSystem.CopyFile without the overwrite argument throws when the target
        ' exists, so existing copies are deleted first.
        If File.Exists(destFile) Then
            My.Computer.FileSystem.DeleteFile(destFile)
        End If

        If File.Exists(destFile1) Then
            My.Computer.FileSystem.DeleteFile(destFile1)
        End If

        My.Computer.FileSystem.CopyFile(sourceFile, destFile)
        My.Computer.FileSystem.CopyFile(sourceFile1, destFile1)

    End Sub

    ''' <summary>
    ''' Deletes the temporary outputs in the PMCurve folder: temp10 to temp47, temp51 to temp60,
    ''' tempShear, tempControlPoints and tempPMCurve. Each file is checked first, so a missing file
    ''' is skipped. This lets the call run twice in one button press with the second call doing
    ''' nothing.
    ''' </summary>
    Private Sub tempFileDelete1()

        Dim filename As String
        Dim tempPath As String
        Dim path As String
        path = My.Application.Info.DirectoryPath & "\PMCurve"
        tempPath = path & "\temp10.out"
        filename = path & "\temp11.out"
        Dim filename2 As String
        filename2 = path & "\temp12.out"
        Dim filename3, filename4, filename5, filename6, filename7, filename8, filename9, filename10, filename11, filename12, filename13 As String
        filename3 = path & "\temp13.out"
        filename4 = path & "\temp14.out"
        filename5 = path & "\temp15.out"
        filename6 = path & "\temp16.out"
        filename7 = path & "\temp17.out"
        filename8 = path & "\temp18.out"
        filename9 = path & "\temp19.out"
        filename10 = path & "\temp20.out"
        filename11 = path & "\temp21.out"
        filename12 = path & "\temp22.out"
        filename13 = path & "\temp23.out"
        Dim filename14, filename15, filename16, filename17, filename18, filename19, filename20, filename21, filename22, filename23, filename24, filename25, filename26, filename27, filename28 As String
        Dim filename29, filename30, filename31, filename32, filename33, filename34, filename35, filename36, filename37, filename38 As String
        filename14 = path & "\temp24.out"
        filename15 = path & "\temp25.out"
        filename16 = path & "\temp26.out"
        filename17 = path & "\temp27.out"
        filename18 = path & "\temp28.out"
        filename19 = path & "\temp29.out"
        filename20 = path & "\temp30.out"
        filename21 = path & "\temp31.out"
        filename22 = path & "\temp32.out"
        filename23 = path & "\temp33.out"
        filename24 = path & "\temp34.out"
        filename25 = path & "\temp35.out"
        filename26 = path & "\temp36.out"
        filename27 = path & "\temp37.out"
        filename28 = path & "\temp38.out"
        filename29 = path & "\temp39.out"
        filename30 = path & "\temp40.out"
        filename31 = path & "\temp41.out"
        filename32 = path & "\temp42.out"
        filename33 = path & "\temp43.out"
        filename34 = path & "\temp44.out"
        filename35 = path & "\temp45.out"
        filename36 = path & "\temp46.out"
        filename37 = path & "\temp47.out"
        filename38 = path & "\tempShear.out"
        Dim filename39, filename40, filename41, filename42, filename43, filename44, filename45, filename46, filename47, filename48, filename49, filename50 As String
        filename39 = path & "\tempControlPoints.out"
        filename40 = path & "\tempPMCurve.out"
        filename41 = path & "\temp51.out"
        filename42 = path & "\temp52.out"
        filename43 = path & "\temp53.out"
        filename44 = path & "\temp54.out"
        filename45 = path & "\temp55.out"
        filename46 = path & "\temp56.out"
        filename47 = path & "\temp57.out"
        filename48 = path & "\temp58.out"
        filename49 = path & "\temp59.out"
        filename50 = path & "\temp60.out"

        If File.Exists(filename41) Then
            My.Computer.FileSystem.DeleteFile(filename41)
        End If

        If File.Exists(filename42) Then
            My.Computer.FileSystem.DeleteFile(filename42)
        End If

        If File.Exists(filename43) Then
            My.Computer.FileSystem.DeleteFile(filename43)
        End If

        If File.Exists(filename44) Then
            My.Computer.FileSystem.DeleteFile(filename44)
        End If

        If File.Exists(filename45) Then
            My.Computer.FileSystem.DeleteFile(filename45)
        End If

        If File.Exists(filename46) Then
            My.Computer.FileSystem.DeleteFile(filename46)
        End If

        If File.Exists(filename47) Then
            My.Computer.FileSystem.DeleteFile(filename47)
        End If

        If File.Exists(filename48) Then
            My.Computer.FileSystem.DeleteFile(filename48)
        End If

        If File.Exists(filename49) Then
            My.Computer.FileSystem.DeleteFile(filename49)
        End If

        If File.Exists(filename50) Then
            My.Computer.FileSystem.DeleteFile(filename50)
        End If


        If File.Exists(tempPath) Then
            My.Computer.FileSystem.DeleteFile(tempPath)
        End If

        If File.Exists(filename) Then
            My.Computer.FileSystem.DeleteFile(filename)
        End If

        If File.Exists(filename2) Then
            My.Computer.FileSystem.DeleteFile(filename2)
        End If

        If File.Exists(filename3) Then
            My.Computer.FileSystem.DeleteFile(filename3)
        End If

        If File.Exists(filename4) Then
            My.Computer.FileSystem.DeleteFile(filename4)
        End If


        If File.Exists(filename5) Then
            My.Computer.FileSystem.DeleteFile(filename5)
        End If

        If File.Exists(filename6) Then
            My.Computer.FileSystem.DeleteFile(filename6)
        End If

        If File.Exists(filename7) Then
            My.Computer.FileSystem.DeleteFile(filename7)
        End If

        If File.Exists(filename8) Then
            My.Computer.FileSystem.DeleteFile(filename8)
        End If

        If File.Exists(filename9) Then
            My.Computer.FileSystem.DeleteFile(filename9)
        End If

        If File.Exists(filename10) Then
            My.Computer.FileSystem.DeleteFile(filename10)
        End If

        If File.Exists(filename11) Then
            My.Computer.FileSystem.DeleteFile(filename11)
        End If

        If File.Exists(filename12) Then
            My.Computer.FileSystem.DeleteFile(filename12)
        End If

        If File.Exists(filename13) Then
            My.Computer.FileSystem.DeleteFile(filename13)
        End If

        If File.Exists(filename14) Then
            My.Computer.FileSystem.DeleteFile(filename14)
        End If

        If File.Exists(filename15) Then
            My.Computer.FileSystem.DeleteFile(filename15)
        End If

        If File.Exists(filename16) Then
            My.Computer.FileSystem.DeleteFile(filename16)
        End If

        If File.Exists(filename17) Then
            My.Computer.FileSystem.DeleteFile(filename17)
        End If

        If File.Exists(filename18) Then
            My.Computer.FileSystem.DeleteFile(filename18)
        End If

        If File.Exists(filename19) Then
            My.Computer.FileSystem.DeleteFile(filename19)
        End If

        If File.Exists(filename20) Then
            My.Computer.FileSystem.DeleteFile(filename20)
        End If

        If File.Exists(filename21) Then
            My.Computer.FileSystem.DeleteFile(filename21)
        End If

        If File.Exists(filename22) Then
            My.Computer.FileSystem.DeleteFile(filename22)
        End If

        If File.Exists(filename23) Then
            My.Computer.FileSystem.DeleteFile(filename23)
        End If

        If File.Exists(filename24) Then
            My.Computer.FileSystem.DeleteFile(filename24)
        End If

        If File.Exists(filename25) Then
            My.Computer.FileSystem.DeleteFile(filename25)
        End If

        If File.Exists(filename26) Then
            My.Computer.FileSystem.DeleteFile(filename26)
        End If

        If File.Exists(filename27) Then
            My.Computer.FileSystem.DeleteFile(filename27)
        End If

        If File.Exists(filename28) Then
            My.Computer.FileSystem.DeleteFile(filename28)
        End If

        If File.Exists(filename29) Then
            My.Computer.FileSystem.DeleteFile(filename29)
        End If

        If File.Exists(filename30) Then
            My.Computer.FileSystem.DeleteFile(filename30)
        End If

        If File.Exists(filename31) Then
            My.Computer.FileSystem.DeleteFile(filename31)
        End If

        If File.Exists(filename32) Then
            My.Computer.FileSystem.DeleteFile(filename32)
        End If

        If File.Exists(filename33) Then
            My.Computer.FileSystem.DeleteFile(filename33)
        End If

        If File.Exists(filename34) Then
            My.Computer.FileSystem.DeleteFile(filename34)
        End If

        If File.Exists(filename35) Then
            My.Computer.FileSystem.DeleteFile(filename35)
        End If

        If File.Exists(filename36) Then
            My.Computer.FileSystem.DeleteFile(filename36)
        End If

        If File.Exists(filename37) Then
            My.Computer.FileSystem.DeleteFile(filename37)
        End If

        If File.Exists(filename38) Then
            My.Computer.FileSystem.DeleteFile(filename38)
        End If

        If File.Exists(filename39) Then
            My.Computer.FileSystem.DeleteFile(filename39)
        End If

        If File.Exists(filename40) Then
            My.Computer.FileSystem.DeleteFile(filename40)
        End If


    End Sub

    ''' <summary>
    ''' Parses tempControlPoints.out. For each state code it keeps the fifth and sixth fields of the
    ''' last row with that code. On the first pass it derives the curvature limit tv and starts the
    ''' second pass. On the second pass it fills Dialog45 with the yield and ultimate values and the
    ''' state messages.
    ''' </summary>
    Private Sub readTemp1()

        Dim readfilename As String
        Dim path As String
        Dim yDisp As String = ""
        Dim moment As String = ""
        Dim curvature As String = ""
        Dim curvature1 As String = ""
        Dim curvature3 As String = ""
        Dim curvature5 As String = ""
        Dim moment1 As String = ""
        Dim moment3 As String = ""
        Dim moment5 As String = ""
        Dim critState As String = ""
        Dim stationary As String = ""
        path = My.Application.Info.DirectoryPath & "\PMCurve"

        readfilename = path & "\tempControlPoints.out"
        Dim testFile As System.IO.FileInfo = New System.IO.FileInfo(readfilename)

        ' Everything below, including the start of the second pass and the result dialog, happens
        ' only when the control-points file exists.
        If testFile.Exists Then
            ' Open the file to read from. 
            Dim sr As StreamReader = New StreamReader(readfilename)
            Dim strCurIncr As String = ""
            Dim strCritState As String = ""
            Dim s As String = ""
            Dim i As Integer = 0
            Dim tmp As String
            Try
            ' Rows are read in order, and later matching rows overwrite earlier ones, so each
            ' state group keeps its last row.
            Do While sr.EndOfStream() = False

                s = sr.ReadLine.Trim()  ' Trim leading & trailing white spaces and non printing chars
                ' Each trimmed row is split at single spaces: increment, a skipped field, state
                ' code, yDisp, then two values. A row with no space is skipped; any other row
                ' needs at least seven fields, or Strings.Left gets -1 and throws.
                i = InStr(s, " ", CompareMethod.Text)  'Find 1st space
                If i = 0 Then Continue Do
                strCurIncr = Strings.Left(s, i).Trim()
                tmp = Strings.Right(s, Len(s) - i).Trim()
                i = InStr(tmp, " ", CompareMethod.Text)
                tmp = Strings.Right(tmp, Len(tmp) - i).Trim() ' Pass over ave. stafcn. iterations and start at x-disp
                i = InStr(tmp, " ", CompareMethod.Text)
                ' Despite the inline comment, the third field is used as the state code and
                ' compared below as text such as "1.00" or "3.50".
                strCritState = Strings.Left(tmp, i - 1).Trim() ' Get x-disp value
                tmp = Strings.Right(tmp, Len(tmp) - i).Trim() ' Pass x-disp and start at y-disp

                i = InStr(tmp, " ", CompareMethod.Text)
                yDisp = Strings.Left(tmp, i - 1).Trim() ' Get y-disp value
                tmp = Strings.Right(tmp, Len(tmp) - i).Trim() 'Pass over y-disp & start at 1st rotation
                i = InStr(tmp, " ", CompareMethod.Text)
                ' The variable moment takes the fifth field and curvature the sixth. The state
                ' blocks below swap them into the curvatureN and momentN pairs.
                moment = Strings.Left(tmp, i - 1).Trim() 'Get rotation value, which is moment value

                tmp = Strings.Right(tmp, Len(tmp) - i).Trim()
                i = InStr(tmp, " ", CompareMethod.Text)
                curvature = Strings.Left(tmp, i - 1).Trim() 'Get curvature value

                ' Code "1.00" stores the fifth field in curvature1 and the sixth in moment1. These
                ' are the reference values for the yield ratio computed later.
                If strCritState = "1.00" Then  'concrete crushes
                    curvature1 = moment
                    moment1 = curvature
                End If

                ' Codes "3.00" and "3.50" store the pair in curvature3 and moment3 and keep the
                ' code, which picks the message in Label58 below.
                If strCritState = "3.00" Or strCritState = "3.50" Then  ' Rebars start to buckle
                    curvature3 = moment
                    moment3 = curvature
                    critState = strCritState

                End If

                ' Any code above 4 stores the pair in curvature5 and moment5 and keeps the code in
                ' stationary, which picks the message in Label1 below.
                If Val(strCritState) > 4 Then  'calculate Point 1 and Point 2 characteristic value according to backbone curve definition
                    curvature5 = moment
                    moment5 = curvature
                    stationary = strCritState
                End If
            Loop

            Finally
            ' Clean up the StreamReader object.
            sr.Close()
            End Try

            ' critState and stationary hold only the last matching code. Labels are set only for
            ' the listed codes, so a code with no match leaves that label as it was.
            If critState = "3.00" Then
                Dialog45.Label58.Text = "Concrete extreme fiber strain reaches 0.004."
                Dialog45.Label9.Text = ""
            End If

            If critState = "3.50" Then
                Dialog45.Label58.Text = "Tension rebar's strain reaches 0.015."
                Dialog45.Label9.Text = ""
            End If

            If stationary = "5.00" Then
                Dialog45.Label1.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."

            End If

            If stationary = "6.00" Then
                Dialog45.Label1.Text = "Buckling of longitudinal rebars."

            End If

            If stationary = "7.00" Then
                Dialog45.Label1.Text = "Longitudinal steel's strain reaches 0.09."

            End If

            If stationary = "10.00" Then
                Dialog45.Label1.Text = ""

            End If

            If stationary = "11.00" Then
                Dialog45.Label1.Text = "Longitudinal rebar lap splice failure."

            End If

            If stationary = "12.00" Then
                Dialog45.Label1.Text = "Longitudinal rebar low cycle fatigue."

            End If

            ' First pass: the limit for the second pass is 1.3 × the sixth field of the last row
            ' with a code above 4, but only when that is below the current limit. For example,
            ' 0.002 × 1.3 = 0.0026 < 0.005 gives tv = "2.600000E-03". Otherwise the current limit
            ' is kept. Exit Sub skips the results, which the second pass shows.
            If reRun = 0 Then

                If Val(moment5) * 1.3 < Val(Value1TextBox.Text) Then
                    tv = String.Format("{0:0.000000E+00}", Val(moment5) * 1.3)
                Else
                    tv = Value1TextBox.Text
                End If
                rerunFORTRAN()
                Exit Sub

            End If
            ' Second pass: the user's limit from tempV1 is put back and saved, and reRun returns
            ' to 0 so the next button press starts with a first pass again.
            Value1TextBox.Text = tempV1
            savedata()
            reRun = 0
            ' TextBox43 takes curvature3 / curvature1 × moment1. For example, 150 / 100 × 0.0001 =
            ' 0.00015, shown as "1.500000E-04"; a zero curvature1 gives 0. TextBox44 takes
            ' curvature3 / 1000, so 150 gives "1.500000E-01". Missing text counts as 0 through
            ' Val.
            Dialog45.TextBox43.Text = String.Format("{0:0.000000E+00}", If(Val(curvature1) = 0, 0, Val(curvature3) / Val(curvature1) * Val(moment1)))  'yield curvature
            Dialog45.TextBox44.Text = String.Format("{0:0.000000E+00}", Val(curvature3) / 1000)  'yield moment

            ' A value that formats to all zeros, as when no row had code 3.00 or 3.50, replaces
            ' the state messages with advice to change the limit and run again.
            If Dialog45.TextBox43.Text = "0.000000E+00" Or Dialog45.TextBox44.Text = "0.000000E+00" Then
                Dialog45.Label58.Text = "Possibly program stopped prior to the occurrence of yield or ultimate"
                Dialog45.Label9.Text = "curvature. Adjust maximum curvature analyzed, and rerun the program."
            End If

            ' TextBox45 takes moment5 as it is and TextBox46 takes curvature5 / 1000. If either is
            ' zero, Label1 reports that no solution was found.
            Dialog45.TextBox45.Text = String.Format("{0:0.000000E+00}", Val(moment5))  'ultimate curvature
            Dialog45.TextBox46.Text = String.Format("{0:0.000000E+00}", Val(curvature5) / 1000)  'ultimate moment

            If Dialog45.TextBox45.Text = "0.000000E+00" Or Dialog45.TextBox46.Text = "0.000000E+00" Then
                Dialog45.Label1.Text = "Solution not found."

            End If

            ' The result dialog is titled with the project name and shown modally, so control
            ' returns to the run chain only after it closes.
            Dialog45.Text = Me.Text
            Dialog45.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Redraws the section while the diameter is edited; TextBox2, TextBox5 and TextBox6 do the
    ''' same for cover, bar diameter and bar count. KeyDown fires before the key changes the text,
    ''' so each redraw uses the box contents from just before the key. Enter is turned into Tab to
    ''' move to the next input.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        draw()
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        draw()
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub


    ''' <summary>
    ''' Inputs that do not affect the drawing only turn Enter into Tab, with no redraw.
    ''' </summary>
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub


    Private Sub TextBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub


    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown
        draw()
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub TextBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown
        draw()
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub TextBox8_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub TextBox9_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub TextBox11_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox11.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub TextBox12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox12.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub STRPERIODTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles STRPERIODTextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub SPLICELTTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SPLICELTTextBox.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub

    Private Sub TextBox16_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox16.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If

        Catch ex As Exception
            ' If an exception is thrown, nothing is sent to the textbox.
        End Try

    End Sub


    ''' <summary>
    ''' Opens the help page for this form. If the help window is already showing in the taskbar it
    ''' is closed first. The form is then given the help title, shown, and its browser pointed at
    ''' Help1\MomentCurvatureAnalysisCirc.htm under the application folder.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If CalculateMemberBilinearParametersbyProgramCircForm.ShowInTaskbar = True Then
            ' Closing disposes the default instance. The next reference to the form name then
            ' creates a new one, so the window reopens with this page.
            CalculateMemberBilinearParametersbyProgramCircForm.Close()
        End If
        CalculateMemberBilinearParametersbyProgramCircForm.Text = "Help for Moment Curvature Analysis Circular Section"
        CalculateMemberBilinearParametersbyProgramCircForm.Show()
        CalculateMemberBilinearParametersbyProgramCircForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\MomentCurvatureAnalysisCirc.htm")
        CalculateMemberBilinearParametersbyProgramCircForm.WebBrowser1.Show()
    End Sub

End Class
