' Runs an external console program from the application folder, types the working directory and
' its input and output file names into it as keystrokes, then lists the output file line by line
' in the OutputText child window. runFORTRAN builds every path from Dialog17's directory box and
' this form's caption, deletes any old output, starts the program, waits for it to exit and loads
' the result. It then calls tempFileCopy, which copies each file listed in this form's combo boxes
' to the path at the same index in Form2's combo boxes, and tempFileDelete, which removes a fixed
' set of scratch .out files from the working directory. The keystrokes go to whichever window has
' focus, so the order of start, pause, then send matters.
Imports System.IO

Partial Public Class SELLEZOFix4PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole solve cycle on the UI thread, blocking until the external program exits, then
    ''' swaps this form for the output window and finishes with the copy and cleanup steps.
    ''' </summary>
    Private Sub runFORTRAN()

        Dim pathName As String
        ' The directory is used with "\" appended, so it is expected without a trailing backslash;
        ' an empty box yields root-relative paths such as "\name.dat".
        pathName = Dialog17.DirectoryTextBox.Text
        Dim fileName As String
        ' The form caption is the base name of both files, e.g. a caption of "frame1" with
        ' directory C:\work gives input frame1.dat and output C:\work\frame1Out.dat.
        fileName = Me.Text

        Dim exitFORTRAN As System.Diagnostics.Process
        Dim destFile As String = pathName & "\" & fileName & ".dat"
        ' The input and output names are typed without a directory because the directory is typed
        ' to the program separately as its first answer.
        Dim sourceFile As String = fileName & ".dat"

        Dim sourceFileOut As String = fileName & "Out.dat"
        Dim destFileOut As String = pathName & "\" & fileName & "Out.dat"
        ' Start the Fortran executable
        If System.IO.File.Exists(destFileOut) = True Then
            ' Removing the previous output first means that, if the program writes nothing, the
            ' read below fails and reports it instead of showing results from an earlier run.
            My.Computer.FileSystem.DeleteFile(destFileOut)
        End If

        ' The executable is looked up next to this application, not in the working directory; if
        ' it is missing, Process.Start throws before anything is typed.
        exitFORTRAN = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")
        ' Gives the new console window time to appear and take focus; if it is too short, the
        ' keystrokes below land in another window.
        System.Threading.Thread.Sleep(350)

        ' Send commands to this process.
        ' + ^ % ~ ( ) { } [ ] are SendKeys codes, so they are sent in braces to be typed as they are.
        System.Windows.Forms.SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(pathName & vbLf & sourceFile & vbLf & sourceFileOut & vbLf, "[+^%~(){}\[\]]", "{$0}").Replace(vbLf, "{ENTER}"))

        ' Wait for the processes to finish.
        exitFORTRAN.WaitForExit()
        ' Disposal is safe only after WaitForExit has returned, since the process handle is no
        ' longer needed.
        exitFORTRAN.Dispose()
        ' A short pause after exit before the output file is opened for reading.
        System.Threading.Thread.Sleep(350)
        ' Hides rather than closes this form, so its controls, including the combo boxes read by
        ' tempFileCopy, stay available.
        Me.Hide()

        ' Shows the output window as a child of the Struct MDI parent.
        OutputText.MdiParent = Struct
        ' Sets a fixed literal that the output window receives on every run.
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()
        ' Both the caption and TextBox1 carry the full output path so the output window knows
        ' which file it is showing.
        OutputText.Text = destFileOut
        OutputText.TextBox1.Text = destFileOut
        Try
            ' Any exception while opening or reading, not just a missing file, ends in the catch
            ' below; lines already added remain in the list.
            Using sr As StreamReader = My.Computer.FileSystem.OpenTextFileReader( _
            destFileOut)
                ' Clearing first keeps lines from a previous run out of the new listing.
                OutputText.ListBox1.Items.Clear()
                Do While Not sr.EndOfStream

                    ' Each line of the output file becomes one list item, in file order.
                    OutputText.ListBox1.Items.Add(sr.ReadLine)
                Loop
            End Using
        Catch ex As Exception

            ' After this message the output window stays open with an empty or partial list, and
            ' the copy and cleanup steps below still run.
            MsgBox("                      File not found!                  ", )
        End Try

        ' Copying runs before deletion and whether or not the output could be read.
        tempFileCopy()
        tempFileDelete()
    End Sub

    ''' <summary>
    ''' Pairs item i of this form's ComboBox1 with item i of Form2.ComboBox1 as source and
    ''' destination, then does the same for the two ComboBox2 lists. Form2's lists must hold at
    ''' least as many items as this form's, or the indexing throws; a missing source file also
    ''' throws.
    ''' </summary>
    Private Sub tempFileCopy()
        ' With zero items the loop below is skipped and nothing is copied for this list.
        Dim listBoxCount As Integer = ComboBox1.Items.Count
        Dim i, listBoxCount2, j As Integer
        Dim FileNamePath, destFileCopy, FileNamePath2, destFileCopy2 As String
        If listBoxCount > 0 Then
            For i = 0 To listBoxCount - 1
                FileNamePath = ComboBox1.Items(i).ToString()
                destFileCopy = Form2.ComboBox1.Items(i).ToString()
                ' CopyFile without an overwrite flag fails when the destination exists, so an
                ' existing file is deleted first; both branches end with the same copy.
                If System.IO.File.Exists(destFileCopy) = True Then
                    My.Computer.FileSystem.DeleteFile(destFileCopy)
                    My.Computer.FileSystem.CopyFile(FileNamePath, destFileCopy)
                Else
                    My.Computer.FileSystem.CopyFile(FileNamePath, destFileCopy)
                End If
                ' Resetting the strings has no effect on the copy, since both are reassigned at
                ' the top of the next pass.
                FileNamePath = ""
                destFileCopy = ""

            Next
        End If
        ' Same pairing for the second list: item j of ComboBox2 is copied to item j of
        ' Form2.ComboBox2.
        listBoxCount2 = ComboBox2.Items.Count
        If listBoxCount2 <> 0 Then
            For j = 0 To listBoxCount2 - 1
                FileNamePath2 = ComboBox2.Items(j).ToString()
                ' As above, Form2.ComboBox2 needs an item at every index j used here.
                destFileCopy2 = Form2.ComboBox2.Items(j).ToString()
                ' Existing destination is removed so the copy does not fail on an existing file.
                If System.IO.File.Exists(destFileCopy2) = True Then
                    My.Computer.FileSystem.DeleteFile(destFileCopy2)
                    My.Computer.FileSystem.CopyFile(FileNamePath2, destFileCopy2)
                Else
                    My.Computer.FileSystem.CopyFile(FileNamePath2, destFileCopy2)
                End If
                FileNamePath2 = ""
                destFileCopy2 = ""
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes scratch .out files from the working directory: temp10 through temp47, tempShear,
    ''' tempControlPoints, tempPMCurve, and temp51 through temp60. No files are created here.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim pathName As String = Dialog17.DirectoryTextBox.Text
        ' Names follow the pattern directory\tempN.out, e.g. C:\work\temp10.out for directory
        ' C:\work.
        Dim tempFileName As String = pathName & "\" & "temp10" & ".out"
        Dim tempFileName2 As String = pathName & "\" & "temp11" & ".out"
        Dim tempFileName3 As String = pathName & "\" & "temp12" & ".out"
        Dim tempFileName4 As String = pathName & "\" & "temp13" & ".out"
        Dim tempFileName5 As String = pathName & "\" & "temp14" & ".out"
        Dim tempFileName6 As String = pathName & "\" & "temp15" & ".out"
        Dim tempFileName7 As String = pathName & "\" & "temp16" & ".out"
        Dim tempFileName8 As String = pathName & "\" & "temp17" & ".out"
        Dim tempFileName9 As String = pathName & "\" & "temp18" & ".out"
        Dim tempFileName10 As String = pathName & "\" & "temp19" & ".out"
        Dim tempFileName11 As String = pathName & "\" & "temp20" & ".out"
        Dim tempFileName12 As String = pathName & "\" & "temp21" & ".out"
        Dim tempFileName13 As String = pathName & "\" & "temp22" & ".out"
        Dim tempFileName14 As String = pathName & "\" & "temp23" & ".out"
        Dim tempFileName15 As String = pathName & "\" & "temp24" & ".out"
        Dim tempFileName16 As String = pathName & "\" & "temp25" & ".out"
        Dim tempFileName17 As String = pathName & "\" & "temp26" & ".out"
        Dim tempFileName18 As String = pathName & "\" & "temp27" & ".out"
        Dim tempFileName19 As String = pathName & "\" & "temp28" & ".out"
        Dim tempFileName20 As String = pathName & "\" & "temp29" & ".out"
        Dim tempFileName21 As String = pathName & "\" & "temp30" & ".out"
        Dim tempFileName22 As String = pathName & "\" & "temp31" & ".out"
        Dim tempFileName23 As String = pathName & "\" & "temp32" & ".out"
        Dim tempFileName24 As String = pathName & "\" & "temp33" & ".out"
        Dim tempFileName25 As String = pathName & "\" & "temp34" & ".out"
        Dim tempFileName26 As String = pathName & "\" & "temp35" & ".out"
        Dim tempFileName27 As String = pathName & "\" & "temp36" & ".out"
        Dim tempFileName28 As String = pathName & "\" & "temp37" & ".out"
        Dim tempFileName29 As String = pathName & "\" & "temp38" & ".out"
        Dim tempFileName30 As String = pathName & "\" & "temp39" & ".out"
        Dim tempFileName31 As String = pathName & "\" & "temp40" & ".out"
        Dim tempFileName32 As String = pathName & "\" & "temp41" & ".out"
        Dim tempFileName33 As String = pathName & "\" & "temp42" & ".out"
        Dim tempFileName34 As String = pathName & "\" & "temp43" & ".out"
        Dim tempFileName35 As String = pathName & "\" & "temp44" & ".out"
        Dim tempFileName36 As String = pathName & "\" & "temp45" & ".out"
        Dim tempFileName37 As String = pathName & "\" & "temp46" & ".out"
        Dim tempFileName38 As String = pathName & "\" & "temp47" & ".out"
        ' The three named scratch files sit outside the numbered sequence and are removed at the
        ' end.
        Dim tempFileName39 As String = pathName & "\" & "tempShear" & ".out"
        Dim tempFileName40 As String = pathName & "\" & "tempControlPoints" & ".out"
        Dim tempFileName41 As String = pathName & "\" & "tempPMCurve" & ".out"
        ' These four are declared first and assigned separately, unlike the rest.
        Dim tempFileName43, tempFileName44, tempFileName45, tempFileName46 As String
        tempFileName43 = pathName & "\" & "temp51" & ".out"
        tempFileName44 = pathName & "\" & "temp52" & ".out"
        tempFileName45 = pathName & "\" & "temp53" & ".out"
        tempFileName46 = pathName & "\" & "temp54" & ".out"
        Dim tempFileName47 As String = pathName & "\" & "temp55" & ".out"
        Dim tempFileName48 As String = pathName & "\" & "temp56" & ".out"
        Dim tempFileName49 As String = pathName & "\" & "temp57" & ".out"
        Dim tempFileName50 As String = pathName & "\" & "temp58" & ".out"
        Dim tempFileName51 As String = pathName & "\" & "temp59" & ".out"
        Dim tempFileName52 As String = pathName & "\" & "temp60" & ".out"
        ' The temp51 to temp60 block runs first; each deletion is independent, so the order among
        ' them does not affect the result.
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
        If System.IO.File.Exists(tempFileName48) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName48)
        End If
        If System.IO.File.Exists(tempFileName49) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName49)
        End If
        If System.IO.File.Exists(tempFileName50) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName50)
        End If
        If System.IO.File.Exists(tempFileName51) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName51)
        End If
        If System.IO.File.Exists(tempFileName52) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName52)
        End If

        ' Each check skips a file that was never written, so a run that produced only some scratch
        ' files still completes without error.
        If System.IO.File.Exists(tempFileName) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName)
        End If

        If System.IO.File.Exists(tempFileName2) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName2)
        End If
        If System.IO.File.Exists(tempFileName3) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName3)
        End If
        If System.IO.File.Exists(tempFileName4) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName4)
        End If
        If System.IO.File.Exists(tempFileName5) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName5)
        End If
        If System.IO.File.Exists(tempFileName6) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName6)
        End If
        If System.IO.File.Exists(tempFileName7) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName7)
        End If
        If System.IO.File.Exists(tempFileName8) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName8)
        End If
        If System.IO.File.Exists(tempFileName9) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName9)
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
        ' The three named scratch files are removed last, with the same existence check.
        If System.IO.File.Exists(tempFileName39) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName39)
        End If
        If System.IO.File.Exists(tempFileName40) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName40)
        End If
        If System.IO.File.Exists(tempFileName41) = True Then
            My.Computer.FileSystem.DeleteFile(tempFileName41)
        End If
    End Sub

End Class
