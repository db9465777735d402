' Runs the external INRESB3D.exe from the application folder, answers its three prompts with
' simulated keystrokes, then lists its output file line by line in the OutputText window and
' tidies up the files a run leaves behind. runFORTRAN drives the sequence. It builds the input and
' output names from the form caption and the folder in Dialog17.DirectoryTextBox, and waits for
' the program to exit. It then loads the output, and only after that calls tempFileCopy and then
' tempFileDelete. runFORTRAN and tempFileDelete both read the folder text separately, so it must
' stay unchanged during a run. tempFileCopy pairs this form's combo boxes with Form2's by index.
Partial Public Class BCFlex6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each item is a source path for the second copy loop in tempFileCopy; the item at the same
    ''' index in Form2.ComboBox2 is its destination.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each item is a source path for the first copy loop in tempFileCopy; the item at the same
    ''' index in Form2.ComboBox1 is its destination.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Blocks the calling thread for the whole run: half-second pauses around the keystrokes, an
    ''' untimed wait for the program to exit, then a fixed five-second pause before the output is
    ''' read.
    ''' </summary>
    Private Sub runFORTRAN()
        'Run the FORTRAN Programs***************************************************************

        'Set Strings for File Locations
        Dim runDirectory As String
        Dim FORTRAN20dat As String
        Dim FORTRAN20datOnly As String

        'Set Basename to filename without extension
        Dim basenameOnly As String

        'Set FORTRAN Output filenames
        Dim FORTRANdatOut As String
        Dim FORTRANdatOutOnly As String

        'Set file directory and filename
        runDirectory = Dialog17.DirectoryTextBox.Text
        ' The caption serves as the base name, so a caption of "Beam" with folder C:\Work gives
        ' input Beam.dat and output C:\Work\BeamOut.dat.
        basenameOnly = Me.Text
        FORTRAN20dat = runDirectory & "\" & basenameOnly & ".dat"
        FORTRAN20datOnly = basenameOnly & ".dat"

        FORTRANdatOutOnly = basenameOnly & "Out.dat"
        FORTRANdatOut = runDirectory & "\" & basenameOnly & "Out.dat"

        ' Removing an earlier output first means a run that writes nothing ends in the not-found
        ' message below rather than showing old results.
        If IO.File.Exists(FORTRANdatOut) Then
            My.Computer.FileSystem.DeleteFile(FORTRANdatOut)
        End If
        ' The executable comes from the application folder, not the run folder; the run folder
        ' reaches it only through the first typed answer.
        Dim FORTRANp As Process = Process.Start(My.Application.Info.DirectoryPath & "\" & "INRESB3D.exe")
        ' Keystrokes are sent only if the process reports it is responding; otherwise nothing is
        ' typed and the code still waits for it to exit.
        If FORTRANp.Responding Then
            ' SendKeys types into whichever window is active, so this pause gives the new program
            ' window time to open and take focus first.
            Threading.Thread.Sleep(500)
            ' Answers go in a fixed order: folder, input file name, output file name, each ended
            ' by Enter. The two file names are sent without the folder part.
            SendKeys.SendWait(EscapeSendKeys(runDirectory) & "{ENTER}" & EscapeSendKeys(FORTRAN20datOnly) & "{ENTER}" & EscapeSendKeys(FORTRANdatOutOnly) & "{ENTER}")
            Threading.Thread.Sleep(500)
        End If

        ' WaitForExit is called without a timeout, so this line returns only once the program has
        ' ended.
        FORTRANp.WaitForExit()
        Threading.Thread.Sleep(5000)
        FORTRANp.Close()


        ' The form hides itself, and the output window opens as an MDI child of Struct with the
        ' full output path as both its caption and its text box value.
        Me.Hide()

        OutputText.MdiParent = Struct
        OutputText.Show()
        OutputText.Text = FORTRANdatOut
        OutputText.TextBox1.Text = FORTRANdatOut

        ' If the output file is missing or unreadable, the user is told and the copy and
        ' delete steps still run. The list is cleared first, so it never keeps an earlier
        ' run's lines.
        OutputText.ListBox1.Items.Clear()
        Try
            ' Open the file to read from.
            Using sr As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(FORTRANdatOut)
                OutputText.ListBox1.Items.Clear()
                ' Each line of the file becomes one list item, kept in file order.
                Do While sr.EndOfStream = False
                    OutputText.ListBox1.Items.Add(sr.ReadLine())
                Loop
            End Using
        Catch ex As Exception
            ' Any exception while opening or reading leads here, not only a missing file; lines
            ' already added before a read failure stay in the list.
            MsgBox("                      File not found!                  ")
        End Try

        ' Copying runs before deleting, so any file named in the combo boxes is copied before
        ' tempFileDelete can remove it from the run folder.
        tempFileCopy()
        tempFileDelete()

    End Sub

    Private Function EscapeSendKeys(ByVal value As String) As String
        ' Wraps each SendKeys control character in braces so it is typed literally; for example
        ' "run(1)+a" becomes "run{(}1{)}{+}a", and a folder name such as "{x}" becomes "{{}x{}}".
        Return System.Text.RegularExpressions.Regex.Replace(value, "[+^%~(){}\[\]]", "{$0}")
    End Function

    ''' <summary>
    ''' Copies each path in this form's ComboBox1 and ComboBox2 to the path at the same index in
    ''' Form2's matching combo box, replacing any file already there.
    ''' </summary>
    Private Sub tempFileCopy()

        'Copy temp*.out files from Main Working Directory to FORTRAN Working Directory
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim n As Integer

        Dim a1 As String
        Dim a2 As String

        Dim b1 As String
        Dim b2 As String


        'LTMLDL
        n = ComboBox1.Items.Count
        ' An empty list skips the loop; with 3 items j takes 0, 1 and 2.
        If n > 0 Then
            For j = 0 To n - 1
                b1 = ComboBox1.Items.Item(j).ToString
                ' Form2.ComboBox1 must hold at least as many items as ComboBox1, or Items.Item(j)
                ' throws for the first index it lacks.
                b2 = Form2.ComboBox1.Items.Item(j).ToString
                ' An existing destination is deleted even when the source is missing, so
                ' afterwards each destination either holds a fresh copy or is absent.
                If IO.File.Exists(b2) Then
                    My.Computer.FileSystem.DeleteFile(b2)
                    If IO.File.Exists(b1) Then My.Computer.FileSystem.CopyFile(b1, b2)
                Else
                    If IO.File.Exists(b1) Then My.Computer.FileSystem.CopyFile(b1, b2)
                End If
                b1 = ""
                b2 = ""
            Next j
        End If

        'LTMRDL
        k = ComboBox2.Items.Count
        ' Same pairing rule as the first loop, with ComboBox2 as sources and Form2.ComboBox2 as
        ' destinations; Form2.ComboBox2 needs at least k items.
        If Not (k = 0) Then
            For i = 0 To k - 1
                a1 = ComboBox2.Items.Item(i).ToString
                a2 = Form2.ComboBox2.Items.Item(i).ToString
                If IO.File.Exists(a2) Then
                    My.Computer.FileSystem.DeleteFile(a2)
                    If IO.File.Exists(a1) Then My.Computer.FileSystem.CopyFile(a1, a2)
                Else
                    If IO.File.Exists(a1) Then My.Computer.FileSystem.CopyFile(a1, a2)
                End If
                a1 = ""
                a2 = ""
            Next i
        End If

    End Sub

    ''' <summary>
    ''' Removes a fixed set of .out files from the run folder: temp10 to temp47, temp51 to temp60,
    ''' and tempShear, tempControlPoints and tempPMCurve. Each file is checked before deletion, so
    ''' files a run did not write are simply skipped.
    ''' </summary>
    Private Sub tempFileDelete()

        'Delete temp*.out files from Main Working Directory
        Dim runDirectory, temp10, temp11, temp12, temp13, temp14, temp15, temp16, temp17, temp18, temp19, temp20 As String
        Dim temp21, temp22, temp23, temp24, temp25, temp26, temp27, temp28, temp29, temp30, temp31, temp32 As String
        Dim temp33, temp34, temp35, temp36, temp37, temp38, temp39, temp40, temp41, temp42, temp43, temp44 As String
        Dim temp45, temp46, temp47, tempControlPoints, tempShear, tempPMCurve As String

        'Set file directory and filenames
        runDirectory = Dialog17.DirectoryTextBox.Text
        temp10 = runDirectory & "\" & "temp10.out"
        temp11 = runDirectory & "\" & "temp11.out"
        temp12 = runDirectory & "\" & "temp12.out"
        temp13 = runDirectory & "\" & "temp13.out"
        temp14 = runDirectory & "\" & "temp14.out"
        temp15 = runDirectory & "\" & "temp15.out"
        temp16 = runDirectory & "\" & "temp16.out"
        temp17 = runDirectory & "\" & "temp17.out"
        temp18 = runDirectory & "\" & "temp18.out"
        temp19 = runDirectory & "\" & "temp19.out"
        temp20 = runDirectory & "\" & "temp20.out"
        temp21 = runDirectory & "\" & "temp21.out"
        temp22 = runDirectory & "\" & "temp22.out"
        temp23 = runDirectory & "\" & "temp23.out"
        temp24 = runDirectory & "\" & "temp24.out"
        temp25 = runDirectory & "\" & "temp25.out"
        temp26 = runDirectory & "\" & "temp26.out"
        temp27 = runDirectory & "\" & "temp27.out"
        temp28 = runDirectory & "\" & "temp28.out"
        temp29 = runDirectory & "\" & "temp29.out"
        temp30 = runDirectory & "\" & "temp30.out"
        temp31 = runDirectory & "\" & "temp31.out"
        temp32 = runDirectory & "\" & "temp32.out"
        temp33 = runDirectory & "\" & "temp33.out"
        temp34 = runDirectory & "\" & "temp34.out"
        temp35 = runDirectory & "\" & "temp35.out"
        temp36 = runDirectory & "\" & "temp36.out"
        temp37 = runDirectory & "\" & "temp37.out"
        temp38 = runDirectory & "\" & "temp38.out"
        temp39 = runDirectory & "\" & "temp39.out"
        temp40 = runDirectory & "\" & "temp40.out"
        temp41 = runDirectory & "\" & "temp41.out"
        temp42 = runDirectory & "\" & "temp42.out"
        temp43 = runDirectory & "\" & "temp43.out"
        temp44 = runDirectory & "\" & "temp44.out"
        temp45 = runDirectory & "\" & "temp45.out"
        temp46 = runDirectory & "\" & "temp46.out"
        temp47 = runDirectory & "\" & "temp47.out"
        tempShear = runDirectory & "\" & "tempShear.out"
        tempControlPoints = runDirectory & "\" & "tempControlPoints.out"
        tempPMCurve = runDirectory & "\" & "tempPMCurve.out"


        'Whole Structure Torsion and Shear
        Dim temp51, temp52, temp53, temp54, temp55, temp56, temp57, temp58, temp59, temp60 As String
        temp51 = runDirectory & "\" & "temp51.out"
        temp52 = runDirectory & "\" & "temp52.out"
        temp53 = runDirectory & "\" & "temp53.out"
        temp54 = runDirectory & "\" & "temp54.out"
        temp55 = runDirectory & "\" & "temp55.out"
        temp56 = runDirectory & "\" & "temp56.out"
        temp57 = runDirectory & "\" & "temp57.out"
        temp58 = runDirectory & "\" & "temp58.out"
        temp59 = runDirectory & "\" & "temp59.out"
        temp60 = runDirectory & "\" & "temp60.out"

        ' The 51 to 60 group goes first, then 10 to 47, then the three named files; each deletion
        ' stands alone, so changing the order does not change which files are removed.
        If IO.File.Exists(temp51) Then
            My.Computer.FileSystem.DeleteFile(temp51)
        End If
        If IO.File.Exists(temp52) Then
            My.Computer.FileSystem.DeleteFile(temp52)
        End If
        If IO.File.Exists(temp53) Then
            My.Computer.FileSystem.DeleteFile(temp53)
        End If
        If IO.File.Exists(temp54) Then
            My.Computer.FileSystem.DeleteFile(temp54)
        End If
        If IO.File.Exists(temp55) Then
            My.Computer.FileSystem.DeleteFile(temp55)
        End If
        If IO.File.Exists(temp56) Then
            My.Computer.FileSystem.DeleteFile(temp56)
        End If
        If IO.File.Exists(temp57) Then
            My.Computer.FileSystem.DeleteFile(temp57)
        End If
        If IO.File.Exists(temp58) Then
            My.Computer.FileSystem.DeleteFile(temp58)
        End If
        If IO.File.Exists(temp59) Then
            My.Computer.FileSystem.DeleteFile(temp59)
        End If
        If IO.File.Exists(temp60) Then
            My.Computer.FileSystem.DeleteFile(temp60)
        End If

        If IO.File.Exists(temp10) Then
            My.Computer.FileSystem.DeleteFile(temp10)
        End If
        If IO.File.Exists(temp11) Then
            My.Computer.FileSystem.DeleteFile(temp11)
        End If
        If IO.File.Exists(temp12) Then
            My.Computer.FileSystem.DeleteFile(temp12)
        End If
        If IO.File.Exists(temp13) Then
            My.Computer.FileSystem.DeleteFile(temp13)
        End If
        If IO.File.Exists(temp14) Then
            My.Computer.FileSystem.DeleteFile(temp14)
        End If
        If IO.File.Exists(temp15) Then
            My.Computer.FileSystem.DeleteFile(temp15)
        End If
        If IO.File.Exists(temp16) Then
            My.Computer.FileSystem.DeleteFile(temp16)
        End If
        If IO.File.Exists(temp17) Then
            My.Computer.FileSystem.DeleteFile(temp17)
        End If
        If IO.File.Exists(temp18) Then
            My.Computer.FileSystem.DeleteFile(temp18)
        End If
        If IO.File.Exists(temp19) Then
            My.Computer.FileSystem.DeleteFile(temp19)
        End If
        If IO.File.Exists(temp20) Then
            My.Computer.FileSystem.DeleteFile(temp20)
        End If
        If IO.File.Exists(temp21) Then
            My.Computer.FileSystem.DeleteFile(temp21)
        End If
        If IO.File.Exists(temp22) Then
            My.Computer.FileSystem.DeleteFile(temp22)
        End If
        If IO.File.Exists(temp23) Then
            My.Computer.FileSystem.DeleteFile(temp23)
        End If
        If IO.File.Exists(temp24) Then
            My.Computer.FileSystem.DeleteFile(temp24)
        End If
        If IO.File.Exists(temp25) Then
            My.Computer.FileSystem.DeleteFile(temp25)
        End If
        If IO.File.Exists(temp26) Then
            My.Computer.FileSystem.DeleteFile(temp26)
        End If
        If IO.File.Exists(temp27) Then
            My.Computer.FileSystem.DeleteFile(temp27)
        End If
        If IO.File.Exists(temp28) Then
            My.Computer.FileSystem.DeleteFile(temp28)
        End If
        If IO.File.Exists(temp29) Then
            My.Computer.FileSystem.DeleteFile(temp29)
        End If
        If IO.File.Exists(temp30) Then
            My.Computer.FileSystem.DeleteFile(temp30)
        End If
        If IO.File.Exists(temp31) Then
            My.Computer.FileSystem.DeleteFile(temp31)
        End If
        If IO.File.Exists(temp32) Then
            My.Computer.FileSystem.DeleteFile(temp32)
        End If
        If IO.File.Exists(temp33) Then
            My.Computer.FileSystem.DeleteFile(temp33)
        End If
        If IO.File.Exists(temp34) Then
            My.Computer.FileSystem.DeleteFile(temp34)
        End If
        If IO.File.Exists(temp35) Then
            My.Computer.FileSystem.DeleteFile(temp35)
        End If
        If IO.File.Exists(temp36) Then
            My.Computer.FileSystem.DeleteFile(temp36)
        End If
        If IO.File.Exists(temp37) Then
            My.Computer.FileSystem.DeleteFile(temp37)
        End If
        If IO.File.Exists(temp38) Then
            My.Computer.FileSystem.DeleteFile(temp38)
        End If
        If IO.File.Exists(temp39) Then
            My.Computer.FileSystem.DeleteFile(temp39)
        End If
        If IO.File.Exists(temp40) Then
            My.Computer.FileSystem.DeleteFile(temp40)
        End If
        If IO.File.Exists(temp41) Then
            My.Computer.FileSystem.DeleteFile(temp41)
        End If
        If IO.File.Exists(temp42) Then
            My.Computer.FileSystem.DeleteFile(temp42)
        End If
        If IO.File.Exists(temp43) Then
            My.Computer.FileSystem.DeleteFile(temp43)
        End If
        If IO.File.Exists(temp44) Then
            My.Computer.FileSystem.DeleteFile(temp44)
        End If
        If IO.File.Exists(temp45) Then
            My.Computer.FileSystem.DeleteFile(temp45)
        End If
        If IO.File.Exists(temp46) Then
            My.Computer.FileSystem.DeleteFile(temp46)
        End If
        If IO.File.Exists(temp47) Then
            My.Computer.FileSystem.DeleteFile(temp47)
        End If
        ' If DeleteFile throws, for example on a file another program holds open, the remaining
        ' deletions in this method do not run.
        If IO.File.Exists(tempShear) Then
            My.Computer.FileSystem.DeleteFile(tempShear)
        End If
        If IO.File.Exists(tempControlPoints) Then
            My.Computer.FileSystem.DeleteFile(tempControlPoints)
        End If
        If IO.File.Exists(tempPMCurve) Then
            My.Computer.FileSystem.DeleteFile(tempPMCurve)
        End If


    End Sub

End Class
