' Runs an external solver for the form's model, shows its result file in OutputText, and then
' tidies the work directory. runFORTRAN drives the whole flow. It deletes any old result, starts
' INRESB3D.exe and types the work directory, input file name and output file name into it with
' SendKeys. It waits for the process to exit, then reads the result file line by line into
' OutputText.ListBox1. It then calls tempFileCopy, which copies each file listed in this form's
' ComboBox1 and ComboBox2 onto the path at the same index in Form2's combo boxes, and
' tempFileDelete, which removes the numbered and named temp*.out files. All paths come from
' Dialog17.DirectoryTextBox.Text, and the file base name comes from the form's caption (Me.Text).
Partial Public Class BCFix5PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blocks the UI thread from process start until the result is loaded, so the form cannot
    ''' respond while the solver runs; the form is hidden only after the solver exits.
    ''' </summary>
    Private Sub runFORTRAN()
        'code used for Fortran 5 ph BC's

        Dim FortranResults As String
        Dim LoadFile As String
        Dim FortranFile As String
        Dim WorkDirectory As String = Dialog17.DirectoryTextBox.Text
        Dim BaseName As String = Me.Text
        ' With a directory of C:\Work and a caption of Frame1, LoadFile is C:\Work\Frame1.dat and
        ' FortranFile is the bare name Frame1.dat; the solver gets the directory and bare name
        ' separately through the keystrokes below.
        LoadFile = WorkDirectory & "\" & BaseName & ".dat"
        FortranFile = BaseName & ".dat"
        'text files in input and output

        Dim FortranProcess As Process
        Dim FortranOutFile As String = BaseName & "Out.dat"
        ' The result file name is the caption plus "Out.dat", so Frame1 gives
        ' C:\Work\Frame1Out.dat; the bare form in FortranOutFile is what gets typed to the solver.
        FortranResults = WorkDirectory & "\" & BaseName & "Out.dat"

        ' Removing the previous result first means a run that writes no output makes the read
        ' below fail with the message, instead of silently showing stale numbers from an earlier
        ' run.
        If IO.File.Exists(FortranResults) = True Then
            My.Computer.FileSystem.DeleteFile(FortranResults)
        End If

        ' The executable is taken from the application's own install folder, not the work
        ' directory.
        FortranProcess = Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")
        ' SendKeys types into whichever window has focus, so this pause gives the new process time
        ' to open and take focus before the answers arrive; if it is too slow the keystrokes go
        ' elsewhere.
        Threading.Thread.Sleep(500)
        ' Three answers are typed, each ended by Enter, in a fixed order: directory, input file
        ' name, output file name. Each is escaped so characters such as + or ( in a path are typed
        ' literally rather than read as key modifiers.
        SendKeys.SendWait(EscapeSendKeys(WorkDirectory) & "{ENTER}" & _
                            EscapeSendKeys(FortranFile) & "{ENTER}" & EscapeSendKeys(FortranOutFile) & "{ENTER}")
        ' Waits without a timeout, so a solver that never exits leaves this form frozen.
        FortranProcess.WaitForExit()
        FortranProcess.Dispose()
        ' A second short pause before the window is hidden and the result file is opened.
        Threading.Thread.Sleep(500)
        Me.Hide()

        ' The parent must be set before Show for OutputText to open as a child inside Struct.
        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel"
        'show results
        OutputText.Show()
        OutputText.Text = FortranResults
        OutputText.TextBox1.Text = FortranResults
        Try
            ' The list is cleared only after the file opens. If opening fails, the list keeps
            ' whatever it showed before and the catch below runs.
            Using sReader2 As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(FortranResults)
                OutputText.ListBox1.Items.Clear()
                While Not sReader2.EndOfStream
                    OutputText.ListBox1.Items.Add(sReader2.ReadLine())
                End While
            End Using
        Catch ex As Exception
            ' Any failure to open or read the result ends up here, whatever its cause. Execution
            ' then carries on to the copy and delete steps below.
            MsgBox("                      File not found!                  ")
        End Try

        ' The copy runs before the delete and always runs, even when reading the result failed.
        tempFileCopy()
        tempFileDelete()
    End Sub

    ' Wraps each SendKeys special character in braces so it is typed literally.
    Private Shared Function EscapeSendKeys(ByVal text As String) As String
        ' Each of + ^ % ~ ( ) { } [ ] is wrapped in braces, so "a+b(1)" becomes "a{+}b{(}1{)}" and
        ' a lone "{" becomes "{{}"; all other characters pass through unchanged.
        Return System.Text.RegularExpressions.Regex.Replace(text, "[+^%~(){}\[\]]", "{$0}")
    End Function

    ''' <summary>
    ''' Pairs this form's combo box entries with Form2's by index and overwrites each destination
    ''' with the source file. Beams come from ComboBox1 and columns from ComboBox2.
    ''' </summary>
    Private Sub tempFileCopy()
        'need to READ Form2/ComboBox from the odl project the new temp files that were created
        'these are named similarly, but have different directory paths
        'EX. a temp0 file for beam will be created in the newly imported project and will not match what is listed
        'in ComboBox on the import project - the imported project file paths must be changed

        'fortran input file
        'fortran load input file controlling beam
        Dim NumBeams As Integer
        Dim NumColumns As Integer
        ' With zero items the block is skipped; the For loop would also run no times, since 0 To
        ' -1 is empty.
        NumBeams = ComboBox1.Items.Count()
        If NumBeams > 0 Then
            Dim sourceFile As String
            Dim destFile As String
            For i = 0 To NumBeams - 1 Step 1
                sourceFile = ComboBox1.Items.Item(i).ToString
                ' Entry i here is copied to entry i of Form2.ComboBox1, so Form2's list must hold
                ' at least as many items as this one, or Item(i) throws. For example, three beams
                ' here and two there fails on i = 2.
                destFile = Form2.ComboBox1.Items.Item(i).ToString
                ' CopyFile without the overwrite flag throws when the destination exists, so an
                ' existing destination is deleted first and both branches end in the same copy.
                If IO.File.Exists(destFile) Then
                    My.Computer.FileSystem.DeleteFile(destFile)
                    My.Computer.FileSystem.CopyFile(sourceFile, destFile)
                Else
                    My.Computer.FileSystem.CopyFile(sourceFile, destFile)
                End If
                sourceFile = ""
                destFile = ""
            Next

        End If
        'fortran input file
        'fortran load input file controlling column
        NumColumns = ComboBox2.Items.Count()
        ' Same pairing for columns: ComboBox2 entry i is copied onto Form2.ComboBox2 entry i, with
        ' the same count requirement.
        If NumColumns <> 0 Then
            Dim sourceFile2 As String
            Dim destFile2 As String
            For i = 0 To NumColumns - 1 Step 1
                sourceFile2 = ComboBox2.Items.Item(i).ToString
                destFile2 = Form2.ComboBox2.Items.Item(i).ToString
                If IO.File.Exists(destFile2) Then
                    My.Computer.FileSystem.DeleteFile(destFile2)
                    My.Computer.FileSystem.CopyFile(sourceFile2, destFile2)
                Else
                    My.Computer.FileSystem.CopyFile(sourceFile2, destFile2)
                End If
                sourceFile2 = ""
                destFile2 = ""
            Next
        End If
    End Sub

    ''' <summary>
    ''' Deletes a fixed set of temp*.out files from the work directory: temp10 to temp47, tempShear,
    ''' tempControlPoints, tempPMCurve and temp51 to temp60, 51 paths in all. Each file is deleted
    ''' only if it exists, so a file that is already gone is skipped. A file that exists but cannot
    ''' be deleted, for example one still held open, throws out of this method.
    ''' </summary>
    Private Sub tempFileDelete()


        Dim tempDirectory As String = Dialog17.DirectoryTextBox.Text
        'temp files
        'delete temp files - this section deletes all temp files
        Dim _1FileName_Out As String = tempDirectory & "\temp10.out"
        Dim _1FileName_num As String = tempDirectory & "\temp11.out"
        Dim _2FileName_Out As String = tempDirectory & "\temp12.out"
        Dim _2FileName_num As String = tempDirectory & "\temp13.out"
        Dim _3FileName_Out As String = tempDirectory & "\temp14.out"
        Dim _3FileName_num As String = tempDirectory & "\temp15.out"
        Dim _4FileName_Out As String = tempDirectory & "\temp16.out"
        Dim _4FileName_num As String = tempDirectory & "\temp17.out"
        Dim _5FileName_Out As String = tempDirectory & "\temp18.out"
        Dim _5FileName_num As String = tempDirectory & "\temp19.out"
        Dim _6FileName_Out As String = tempDirectory & "\temp20.out"
        Dim _6FileName_num As String = tempDirectory & "\temp21.out"
        Dim _7FileName_Out As String = tempDirectory & "\temp22.out"
        Dim _7FileName_num As String = tempDirectory & "\temp23.out"
        Dim _8FileName_Out As String = tempDirectory & "\temp24.out"
        Dim _8FileName_num As String = tempDirectory & "\temp25.out"
        Dim _9FileName_Out As String = tempDirectory & "\temp26.out"
        Dim _9FileName_num As String = tempDirectory & "\temp27.out"
        Dim _10FileName_Out As String = tempDirectory & "\temp28.out"
        Dim _10FileName_num As String = tempDirectory & "\temp29.out"
        Dim _11FileName_Out As String = tempDirectory & "\temp30.out"
        Dim _11FileName_num As String = tempDirectory & "\temp31.out"
        Dim _12FileName_Out As String = tempDirectory & "\temp32.out"
        Dim _12FileName_num As String = tempDirectory & "\temp33.out"
        Dim _13FileName_Out As String = tempDirectory & "\temp34.out"
        Dim _13FileName_num As String = tempDirectory & "\temp35.out"
        Dim _14FileName_Out As String = tempDirectory & "\temp36.out"
        Dim _14FileName_num As String = tempDirectory & "\temp37.out"
        Dim _15FileName_Out As String = tempDirectory & "\temp38.out"
        Dim _15FileName_num As String = tempDirectory & "\temp39.out"
        Dim _16FileName_Out As String = tempDirectory & "\temp40.out"
        Dim _16FileName_num As String = tempDirectory & "\temp41.out"
        Dim _17FileName_Out As String = tempDirectory & "\temp42.out"
        Dim _17FileName_num As String = tempDirectory & "\temp43.out"
        Dim _18FileName_Out As String = tempDirectory & "\temp44.out"
        Dim _18FileName_num As String = tempDirectory & "\temp45.out"
        Dim _19FileName_Out As String = tempDirectory & "\temp46.out"
        Dim _19FileName_num As String = tempDirectory & "\temp47.out"
        ' Three named files follow the numbered pairs and are deleted last.
        Dim _20FileName_Out As String = tempDirectory & "\tempShear.out"

        Dim _21FileName_Out As String = tempDirectory & "\tempControlPoints.out"
        Dim _22FileName_Out As String = tempDirectory & "\tempPMCurve.out"

        ' A separate run of ten numbers, temp51 to temp60, named by its own number rather than by
        ' pairs.
        Dim _51FileName_out As String = tempDirectory & "\temp51.out"
        Dim _52FileName_out As String = tempDirectory & "\temp52.out"
        Dim _53FileName_out As String = tempDirectory & "\temp53.out"
        Dim _54FileName_out As String = tempDirectory & "\temp54.out"
        Dim _55FileName_out As String = tempDirectory & "\temp55.out"
        Dim _56FileName_out As String = tempDirectory & "\temp56.out"
        Dim _57FileName_out As String = tempDirectory & "\temp57.out"
        Dim _58FileName_out As String = tempDirectory & "\temp58.out"
        Dim _59FileName_out As String = tempDirectory & "\temp59.out"
        Dim _60FileName_out As String = tempDirectory & "\temp60.out"

        ' The temp51 to temp60 group is deleted before the paired files; the order matters only if
        ' a deletion throws, because files after that point are then left in place.
        If IO.File.Exists(_51FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_51FileName_out)
        End If
        If IO.File.Exists(_52FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_52FileName_out)
        End If
        If IO.File.Exists(_53FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_53FileName_out)
        End If
        If IO.File.Exists(_54FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_54FileName_out)
        End If
        If IO.File.Exists(_55FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_55FileName_out)
        End If
        If IO.File.Exists(_56FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_56FileName_out)
        End If
        If IO.File.Exists(_57FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_57FileName_out)
        End If
        If IO.File.Exists(_58FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_58FileName_out)
        End If
        If IO.File.Exists(_59FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_59FileName_out)
        End If
        If IO.File.Exists(_60FileName_out) = True Then
            My.Computer.FileSystem.DeleteFile(_60FileName_out)
        End If

        ' Paired files are deleted in ascending order, each _Out file before its _num partner.
        If IO.File.Exists(_1FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_1FileName_Out)
        End If
        If IO.File.Exists(_1FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_1FileName_num)
        End If
        If IO.File.Exists(_2FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_2FileName_Out)
        End If
        If IO.File.Exists(_2FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_2FileName_num)
        End If
        If IO.File.Exists(_3FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_3FileName_Out)
        End If
        If IO.File.Exists(_3FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_3FileName_num)
        End If
        If IO.File.Exists(_4FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_4FileName_Out)
        End If
        If IO.File.Exists(_4FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_4FileName_num)
        End If
        If IO.File.Exists(_5FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_5FileName_Out)
        End If
        If IO.File.Exists(_5FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_5FileName_num)
        End If
        If IO.File.Exists(_6FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_6FileName_Out)
        End If
        If IO.File.Exists(_6FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_6FileName_num)
        End If
        If IO.File.Exists(_7FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_7FileName_Out)
        End If
        If IO.File.Exists(_7FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_7FileName_num)
        End If
        If IO.File.Exists(_8FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_8FileName_Out)
        End If
        If IO.File.Exists(_8FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_8FileName_num)
        End If
        If IO.File.Exists(_9FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_9FileName_Out)
        End If
        If IO.File.Exists(_9FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_9FileName_num)
        End If
        If IO.File.Exists(_10FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_10FileName_Out)
        End If
        If IO.File.Exists(_10FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_10FileName_num)
        End If
        If IO.File.Exists(_11FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_11FileName_Out)
        End If
        If IO.File.Exists(_11FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_11FileName_num)
        End If
        If IO.File.Exists(_12FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_12FileName_Out)
        End If
        If IO.File.Exists(_12FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_12FileName_num)
        End If
        If IO.File.Exists(_13FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_13FileName_Out)
        End If
        If IO.File.Exists(_13FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_13FileName_num)
        End If
        If IO.File.Exists(_14FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_14FileName_Out)
        End If
        If IO.File.Exists(_14FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_14FileName_num)
        End If
        If IO.File.Exists(_15FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_15FileName_Out)
        End If
        If IO.File.Exists(_15FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_15FileName_num)
        End If
        If IO.File.Exists(_16FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_16FileName_Out)
        End If
        If IO.File.Exists(_16FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_16FileName_num)
        End If
        If IO.File.Exists(_17FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_17FileName_Out)
        End If
        If IO.File.Exists(_17FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_17FileName_num)
        End If
        If IO.File.Exists(_18FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_18FileName_Out)
        End If
        If IO.File.Exists(_18FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_18FileName_num)
        End If
        If IO.File.Exists(_19FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_19FileName_Out)
        End If
        If IO.File.Exists(_19FileName_num) = True Then
            My.Computer.FileSystem.DeleteFile(_19FileName_num)
        End If
        If IO.File.Exists(_20FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_20FileName_Out)
        End If
        If IO.File.Exists(_21FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_21FileName_Out)
        End If
        If IO.File.Exists(_22FileName_Out) = True Then
            My.Computer.FileSystem.DeleteFile(_22FileName_Out)
        End If


    End Sub

End Class
