' Runs an external solver program for the current model and shows what it produced. runFORTRAN
' takes the working directory from Dialog17 and a base name from this form's caption. It removes
' the old result file and starts the executable from the application folder. It types the
' directory, input name and output name into the program as keystrokes, then waits for it to exit.
' It then loads the result file line by line into the OutputText form, copies the files listed in
' this form's combo boxes to the matching entries in Form2, and deletes a fixed set of scratch
' files from the same working directory.
Imports System.IO
Imports System.Threading
Partial Public Class BCFix6CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

#Region "RunFortran"
    ''' <summary>
    ''' Blocks the calling UI thread from start to finish, through the solver run and the pauses
    ''' around it. Dialog17.DirectoryTextBox must already hold the working directory, and Me.Text
    ''' must hold the model's base name.
    ''' </summary>
    Private Sub runFORTRAN()
        Dim Directory As String
        Dim pathFortran As String
        Dim nameFortranInput As String
        Dim nameFortranFile As String
        Dim nameFortranOutput As String
        Dim pathFortranOutput As String

        ' The same directory is read again by tempFileDelete, so input, output and scratch files
        ' all live in one folder. The caption becomes the base name: with "C:\Work" and a caption
        ' of "Beam1", the input is "Beam1.dat" and the output is "C:\Work\Beam1Out.dat".
        Directory = Dialog17.DirectoryTextBox.Text
        nameFortranFile = Me.Text

        'Fortran Input Files
        pathFortran = Directory & "\" & nameFortranFile & ".dat"
        nameFortranInput = nameFortranFile & ".dat"

        'Fortran Out Files
        nameFortranOutput = nameFortranFile + "Out.dat"
        pathFortranOutput = Directory & "\" & nameFortranFile + "Out.dat"

        ' Removing the previous result first means that a file found afterwards came from this
        ' run. If the solver writes nothing, the later open fails instead of showing stale
        ' results.
        If System.IO.File.Exists(pathFortranOutput) = True Then

            My.Computer.FileSystem.DeleteFile(pathFortranOutput)
        End If
        'Start Fortran
        Dim MyProcess As Process = Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")

        ' Keystrokes are only sent if the process reports that it is responding. Otherwise nothing
        ' is typed, but the code still waits for the process to exit below.
        If MyProcess.Responding = True Then

            ' Gives the started program half a second to come up before typing begins. SendWait
            ' delivers keystrokes to whichever window is active, so they reach the solver only if
            ' it has focus by then.
            Thread.Sleep(500)

            ' Sends three answers in order, each ended by Enter: the directory, the input file
            ' name and the output file name. Only names are sent for the two files, since the
            ' directory is given first. Each value is escaped so characters such as "+" or "(" are
            ' typed literally.
            SendKeys.SendWait(EscapeSendKeys(Directory) & "{ENTER}" & EscapeSendKeys(nameFortranInput) & "{ENTER}" & EscapeSendKeys(nameFortranOutput) & "{ENTER}")
            Thread.Sleep(500)

        End If

        ' Execution stops here until the solver exits. The fixed pause below only starts after
        ' that, just before the output file is opened.
        MyProcess.WaitForExit()

        Thread.Sleep(5000) ' This command is needed!!!!!

        MyProcess.Close()

        Me.Hide()

        ' Shows the OutputText form as a child of the MDI parent Struct. This form is hidden just
        ' before, so the results window replaces it on screen.
        OutputText.MdiParent = Struct
        OutputText.Show()

        OutputText.Text = pathFortranOutput
        OutputText.TextBox1.Text = pathFortranOutput
        ' Open the file to read from.
        Try
            ' If the file is missing or cannot be read, the exception is dropped. In that case the
            ' list is not cleared and keeps whatever it held before, and the copy and cleanup
            ' steps below still run.
            Using sr As StreamReader = My.Computer.FileSystem.OpenTextFileReader(pathFortranOutput)
                ' Open the file to read from.
                OutputText.ListBox1.Items.Clear()

                ' Reads to the end of the file and adds one list item per line, so blank lines
                ' show up as empty items.
                Do While sr.EndOfStream = False
                    OutputText.ListBox1.Items.Add(sr.ReadLine())
                Loop

            End Using

        Catch e As Exception

        End Try

        ' The copy runs before the scratch cleanup. A scratch file listed as a copy source
        ' therefore still exists when it is copied. Exceptions from either call are not caught
        ' here and propagate to the caller.
        tempFileCopy()

        tempFileDelete()

    End Sub
    ''' <summary>
    ''' Wraps every SendKeys control character (+ ^ % ~ ( ) { } [ ]) in braces so it is typed as
    ''' itself. For example, "C:\Run(1)+a" becomes "C:\Run{(}1{)}{+}a", and a "{" becomes "{{}".
    ''' </summary>
    Private Shared Function EscapeSendKeys(ByVal text As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(text, "[+^%~(){}\[\]]", "{$0}")
    End Function
    ''' <summary>
    ''' Copies files pairwise by index. Item i of this form's ComboBox1 is the source and item i of
    ''' Form2.ComboBox1 is the destination, and ComboBox2 pairs the same way. Form2's lists need at
    ''' least as many items as this form's, or indexing past their end throws.
    ''' </summary>
    Private Sub tempFileCopy()

        Dim numCB1 As Integer
        numCB1 = ComboBox1.Items.Count
        If numCB1 > 0 Then

            Dim i1, i2 As Integer

            For i1 = 0 To numCB1 - 1

                Dim tempName1A, tempName1B As String

                tempName1A = ComboBox1.Items(i1).ToString
                tempName1B = Form2.ComboBox1.Items(i1).ToString

                ' My.Computer.FileSystem.CopyFile without an overwrite flag fails when the
                ' destination exists, so an existing target is deleted first. Both branches end in
                ' the same copy, so the destination always ends up as a copy of the source.
                If System.IO.File.Exists(tempName1B) = True Then

                    My.Computer.FileSystem.DeleteFile(tempName1B)
                    My.Computer.FileSystem.CopyFile(tempName1A, tempName1B)
                Else
                    My.Computer.FileSystem.CopyFile(tempName1A, tempName1B)

                End If

                tempName1A = ""
                tempName1B = ""
            Next
        End If

        Dim numCB2 As Integer
        numCB2 = ComboBox2.Items.Count

        ' Same pairing as the first loop, with ComboBox2 as source and Form2.ComboBox2 as
        ' destination. An empty list skips the loop.
        If numCB2 <> 0 Then
            Dim i3, i4 As Integer

            For i3 = 0 To numCB2 - 1

                Dim tempName2A, tempName2B As String

                tempName2A = ComboBox2.Items(i3).ToString
                tempName2B = Form2.ComboBox2.Items(i3).ToString

                If System.IO.File.Exists(tempName2B) = True Then

                    My.Computer.FileSystem.DeleteFile(tempName2B)
                    My.Computer.FileSystem.CopyFile(tempName2A, tempName2B)
                Else
                    My.Computer.FileSystem.CopyFile(tempName2A, tempName2B)
                End If
                tempName2A = ""
                tempName2B = ""
            Next i3
        End If

    End Sub

    ''' <summary>
    ''' Removes fixed-name scratch files from the working directory: temp10 to temp47, tempShear,
    ''' tempControlPoints, tempPMCurve and temp51 to temp60, all ending in ".out". Each file is
    ''' checked first, so a missing one is skipped rather than raising an error.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim Directory As String
        Dim tempFileName10, tempFileName11, tempFileName12, tempFileName13, tempFileName14, tempFileName15 As String
        Dim tempFileName16, tempFileName17, tempFileName18, tempFileName19, tempFileName20, tempFileName21 As String
        Dim tempFileName22, tempFileName23, tempFileName24, tempFileName25, tempFileName26, tempFileName27 As String
        Dim tempFileName28, tempFileName29, tempFileName30, tempFileName31, tempFileName32, tempFileName33 As String
        Dim tempFileName34, tempFileName35, tempFileName36, tempFileName37, tempFileName38, tempFileName39 As String
        Dim tempFileName40, tempFileName41, tempFileName42, tempFileName43, tempFileName44, tempFileName45 As String
        Dim tempFileName46, tempFileName47, tempFileNameShear As String
        Dim tempFileNameControlPt, tempFileNamePMCurve As String
        Dim tempFileName51, tempFileName52, tempFileName53, tempFileName54, tempFileName55, tempFileName56 As String
        Dim tempFileName57, tempFileName58, tempFileName59, tempFileName60 As String

        ' Uses the same directory source as runFORTRAN, so the cleanup targets the folder the
        ' solver ran in. A different directory there would leave these files behind.
        Directory = Dialog17.DirectoryTextBox.Text

        ' Each path is the directory plus a backslash and a fixed name. With "C:\Work", this gives
        ' "C:\Work\temp10.out".
        tempFileName10 = Directory + "\temp10.out"
        tempFileName11 = Directory + "\temp11.out"
        tempFileName12 = Directory + "\temp12.out"
        tempFileName13 = Directory + "\temp13.out"
        tempFileName14 = Directory + "\temp14.out"
        tempFileName15 = Directory + "\temp15.out"
        tempFileName16 = Directory + "\temp16.out"
        tempFileName17 = Directory + "\temp17.out"
        tempFileName18 = Directory + "\temp18.out"
        tempFileName19 = Directory + "\temp19.out"
        tempFileName20 = Directory + "\temp20.out"
        tempFileName21 = Directory + "\temp21.out"
        tempFileName22 = Directory + "\temp22.out"
        tempFileName23 = Directory + "\temp23.out"
        tempFileName24 = Directory + "\temp24.out"
        tempFileName25 = Directory + "\temp25.out"
        tempFileName26 = Directory + "\temp26.out"
        tempFileName27 = Directory + "\temp27.out"
        tempFileName28 = Directory + "\temp28.out"
        tempFileName29 = Directory + "\temp29.out"
        tempFileName30 = Directory + "\temp30.out"
        tempFileName31 = Directory + "\temp31.out"
        tempFileName32 = Directory + "\temp32.out"
        tempFileName33 = Directory + "\temp33.out"
        tempFileName34 = Directory + "\temp34.out"
        tempFileName35 = Directory + "\temp35.out"
        tempFileName36 = Directory + "\temp36.out"
        tempFileName37 = Directory + "\temp37.out"
        tempFileName38 = Directory + "\temp38.out"
        tempFileName39 = Directory + "\temp39.out"
        tempFileName40 = Directory + "\temp40.out"
        tempFileName41 = Directory + "\temp41.out"
        tempFileName42 = Directory + "\temp42.out"
        tempFileName43 = Directory + "\temp43.out"
        tempFileName44 = Directory + "\temp44.out"
        tempFileName45 = Directory + "\temp45.out"
        tempFileName46 = Directory + "\temp46.out"
        tempFileName47 = Directory + "\temp47.out"
        tempFileNameShear = Directory + "\tempShear.out"
        tempFileNameControlPt = Directory + "\tempControlPoints.out"
        tempFileNamePMCurve = Directory + "\tempPMCurve.out"

        tempFileName51 = Directory + "\temp51.out"
        tempFileName52 = Directory + "\temp52.out"
        tempFileName53 = Directory + "\temp53.out"
        tempFileName54 = Directory + "\temp54.out"
        tempFileName55 = Directory + "\temp55.out"
        tempFileName56 = Directory + "\temp56.out"
        tempFileName57 = Directory + "\temp57.out"
        tempFileName58 = Directory + "\temp58.out"
        tempFileName59 = Directory + "\temp59.out"
        tempFileName60 = Directory + "\temp60.out"


        ' The temp51 to temp60 group is deleted first, then temp10 to temp47 and the three named
        ' files. Each deletion stands alone, so the order does not change the result.
        If System.IO.File.Exists(tempFileName51) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName51)
        End If
        If System.IO.File.Exists(tempFileName52) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName52)
        End If
        If System.IO.File.Exists(tempFileName53) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName53)
        End If
        If System.IO.File.Exists(tempFileName54) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName54)
        End If
        If System.IO.File.Exists(tempFileName55) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName55)
        End If
        If System.IO.File.Exists(tempFileName56) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName56)
        End If
        If System.IO.File.Exists(tempFileName57) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName57)
        End If
        If System.IO.File.Exists(tempFileName58) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName58)
        End If
        If System.IO.File.Exists(tempFileName59) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName59)
        End If
        If System.IO.File.Exists(tempFileName60) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName60)
        End If


        If System.IO.File.Exists(tempFileName10) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName10)
        End If
        If System.IO.File.Exists(tempFileName11) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName11)
        End If
        If System.IO.File.Exists(tempFileName12) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName12)
        End If
        If System.IO.File.Exists(tempFileName13) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName13)
        End If
        If System.IO.File.Exists(tempFileName14) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName14)
        End If
        If System.IO.File.Exists(tempFileName15) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName15)
        End If
        If System.IO.File.Exists(tempFileName16) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName16)
        End If
        If System.IO.File.Exists(tempFileName17) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName17)
        End If
        If System.IO.File.Exists(tempFileName18) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName18)
        End If
        If System.IO.File.Exists(tempFileName19) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName19)
        End If
        If System.IO.File.Exists(tempFileName20) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName20)
        End If
        If System.IO.File.Exists(tempFileName21) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName21)
        End If
        If System.IO.File.Exists(tempFileName22) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName22)
        End If
        If System.IO.File.Exists(tempFileName23) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName23)
        End If
        If System.IO.File.Exists(tempFileName24) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName24)
        End If
        If System.IO.File.Exists(tempFileName25) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName25)
        End If
        If System.IO.File.Exists(tempFileName26) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName26)
        End If
        If System.IO.File.Exists(tempFileName27) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName27)
        End If
        If System.IO.File.Exists(tempFileName28) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName28)
        End If
        If System.IO.File.Exists(tempFileName29) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName29)
        End If
        If System.IO.File.Exists(tempFileName30) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName30)
        End If
        If System.IO.File.Exists(tempFileName31) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName31)
        End If
        If System.IO.File.Exists(tempFileName32) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName32)
        End If
        If System.IO.File.Exists(tempFileName33) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName33)
        End If
        If System.IO.File.Exists(tempFileName34) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName34)
        End If
        If System.IO.File.Exists(tempFileName35) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName35)
        End If
        If System.IO.File.Exists(tempFileName36) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName36)
        End If
        If System.IO.File.Exists(tempFileName37) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName37)
        End If
        If System.IO.File.Exists(tempFileName38) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName38)
        End If
        If System.IO.File.Exists(tempFileName39) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName39)
        End If
        If System.IO.File.Exists(tempFileName40) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName40)
        End If
        If System.IO.File.Exists(tempFileName41) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName41)
        End If
        If System.IO.File.Exists(tempFileName42) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName42)
        End If
        If System.IO.File.Exists(tempFileName43) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName43)
        End If
        If System.IO.File.Exists(tempFileName44) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName44)
        End If
        If System.IO.File.Exists(tempFileName45) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName45)
        End If
        If System.IO.File.Exists(tempFileName46) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName46)
        End If
        If System.IO.File.Exists(tempFileName47) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName47)
        End If
        ' The named scratch files follow the numbered ones and use the same check-then-delete
        ' step. A failure to delete any of them propagates out through runFORTRAN.
        If System.IO.File.Exists(tempFileNameShear) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileNameShear)
        End If
        If System.IO.File.Exists(tempFileNameControlPt) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileNameControlPt)
        End If
        If System.IO.File.Exists(tempFileNamePMCurve) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileNamePMCurve)
        End If

    End Sub
#End Region

End Class
