' Runs an external solver on the input named by this form's caption, passing it file names as
' simulated keystrokes, then lists the solver's output file line by line in the OutputText child
' window of Struct. runFORTRAN drives the whole sequence: it removes a stale result, starts the
' process, types three answers, blocks until exit, loads the output, then copies edited files back
' and removes scratch files, in that order. The working directory always comes from
' Dialog17.DirectoryTextBox, so the run and the cleanup act on the same folder. The copy step
' pairs entries by index between this form's combo boxes and Form2's.
Imports System.Text.RegularExpressions

Partial Public Class BCFix2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds source file paths; item j is copied over Form2.ComboBox2 item j after each run.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds source file paths; item i is copied over Form2.ComboBox1 item i after each run.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Runs the solver synchronously on the UI thread and replaces the contents of
    ''' OutputText.ListBox1 with the result file; this form is hidden once the solver exits.
    ''' </summary>
    Private Sub runFORTRAN()

        'run FORTRAN program
        Dim fileDir As String
        Dim inputFirstName As String
        Dim inputFileName As String
        Dim outputFileName As String
        Dim outputFirstName As String
        Dim outputFile As String

        ' The same text box is read again by tempFileDelete, so it must not change while the run
        ' is in progress.
        fileDir = Dialog17.DirectoryTextBox.Text
        inputFirstName = Me.Text
        inputFileName = fileDir & "\" & inputFirstName & ".dat"
        ' For a caption of Beam1 this gives Beam1.dat and Beam1Out.dat as bare names, while
        ' outputFile becomes the directory plus \Beam1Out.dat.
        outputFileName = inputFirstName & ".dat"
        outputFirstName = inputFirstName & "Out" & ".dat"
        outputFile = fileDir & "\" & inputFirstName & "Out" & ".dat"
        ' Removing the previous result first means that, if the solver writes nothing, the read
        ' below fails instead of showing an old run's answers.
        If IO.File.Exists(outputFile) = True Then
            My.Computer.FileSystem.DeleteFile(outputFile)
        End If

        ' The executable is looked for only in the application's own folder.
        Dim p As Process = Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")

        ' SendKeys types into whatever window is active, so this pause gives the new process time
        ' to open and take focus before the answers are sent.
        System.Threading.Thread.Sleep(500)
        ' Characters that SendKeys treats as commands; wrapping each in braces makes it literal,
        ' so a folder such as C:\Run(2) is sent as C:\Run{(}2{)}.
        Dim keyPattern As String = "[+^%~(){}\[\]]"
        ' Three answers are typed, each ended by Enter: the directory, the input name and the
        ' output name, in the order the solver asks for them.
        Call SendKeys.SendWait(Regex.Replace(fileDir, keyPattern, "{$0}") & "{ENTER}" & Regex.Replace(outputFileName, keyPattern, "{$0}") & "{ENTER}" & Regex.Replace(outputFirstName, keyPattern, "{$0}") & "{ENTER}")
        ' Blocks until the solver exits; the form stops responding meanwhile, and a solver that
        ' never exits stalls the application here.
        p.WaitForExit()
        p.Dispose()
        ' Short pause after exit before the output file is opened.
        System.Threading.Thread.Sleep(500)

        'display answers
        Me.Hide()
        ' OutputText is shown as an MDI child of Struct and titled with the full output path.
        OutputText.MdiParent = Struct
        OutputText.Show()
        OutputText.Text = outputFile
        OutputText.TextBox1.Text = outputFile
        Try
            ' If opening fails, the exception is thrown before Clear runs, so the list keeps the
            ' lines from the previous run.
            Using reader As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(outputFile)
                Dim line As String
                ' Clearing here means a successful read shows only this run's lines.
                OutputText.ListBox1.Items.Clear()
                Do While Not reader.EndOfStream
                    line = reader.ReadLine()
                    OutputText.ListBox1.Items.Add(line)
                Loop
            End Using
        Catch ex As Exception
            ' Any exception from opening or reading shows this message, not only a missing file.
            MsgBox("                      File not found!                  ")
        End Try

        ' Copying and cleanup still run when the output could not be read.
        tempFileCopy()
        tempFileDelete()
    End Sub

    ''' <summary>
    ''' Writes each file listed in this form's combo boxes over the file at the same index in
    ''' Form2's matching combo box.
    ''' </summary>
    Private Sub tempFileCopy()
        'copy modified files
        Dim countCB1, i As Integer
        Dim str1, str2 As String
        Dim countCB2, j As Integer
        Dim str3, str4 As String

        ' This form's count drives the loop, so Form2.ComboBox1 needs at least as many items, or
        ' Items(i) throws ArgumentOutOfRangeException.
        countCB1 = Me.ComboBox1.Items.Count
        If countCB1 > 0 Then
            For i = 0 To countCB1 - 1
                str1 = ComboBox1.Items(i).ToString
                str2 = Form2.ComboBox1.Items(i).ToString
                ' CopyFile without an overwrite flag throws if the target exists, so an existing
                ' target is deleted first; both branches end with the same copy.
                If System.IO.File.Exists(str2) Then
                    My.Computer.FileSystem.DeleteFile(str2)
                    My.Computer.FileSystem.CopyFile(str1, str2)
                Else
                    My.Computer.FileSystem.CopyFile(str1, str2)
                End If

                str1 = ""
                str2 = ""
            Next
        End If
        ' Same pairing for the second list; the count is never negative, so <> 0 acts the same as
        ' > 0.
        countCB2 = Me.ComboBox2.Items.Count
        If countCB2 <> 0 Then
            For j = 0 To countCB2 - 1
                str3 = ComboBox2.Items(j).ToString
                ' Form2.ComboBox2 must have at least as many items as this form's ComboBox2.
                str4 = Form2.ComboBox2.Items(j).ToString
                If System.IO.File.Exists(str4) Then
                    My.Computer.FileSystem.DeleteFile(str4)
                    My.Computer.FileSystem.CopyFile(str3, str4)
                Else
                    My.Computer.FileSystem.CopyFile(str3, str4)
                End If

                str3 = ""
                str4 = ""
            Next
        End If

    End Sub

    ''' <summary>
    ''' Deletes the fixed set of scratch .out files from the working directory; only files with
    ''' exactly these names are removed.
    ''' </summary>
    Private Sub tempFileDelete()
        'delete unwanted files
        Dim directoryName As String = Dialog17.DirectoryTextBox.Text
        ' Paths cover temp10 to temp47, temp51 to temp60, and the tempShear, tempControlPoints and
        ' tempPMCurve files, 51 names in all.
        Dim temp10File As String = directoryName & "\temp10.out"
        Dim temp11File As String = directoryName & "\temp11.out"
        Dim temp12File As String = directoryName & "\temp12.out"
        Dim temp13File As String = directoryName & "\temp13.out"
        Dim temp14File As String = directoryName & "\temp14.out"
        Dim temp15File As String = directoryName & "\temp15.out"
        Dim temp16File As String = directoryName & "\temp16.out"
        Dim temp17File As String = directoryName & "\temp17.out"
        Dim temp18File As String = directoryName & "\temp18.out"
        Dim temp19File As String = directoryName & "\temp19.out"
        Dim temp20File As String = directoryName & "\temp20.out"
        Dim temp21File As String = directoryName & "\temp21.out"
        Dim temp22File As String = directoryName & "\temp22.out"
        Dim temp23File As String = directoryName & "\temp23.out"
        Dim temp24File As String = directoryName & "\temp24.out"
        Dim temp25File As String = directoryName & "\temp25.out"
        Dim temp26File As String = directoryName & "\temp26.out"
        Dim temp27File As String = directoryName & "\temp27.out"
        Dim temp28File As String = directoryName & "\temp28.out"
        Dim temp29File As String = directoryName & "\temp29.out"
        Dim temp30File As String = directoryName & "\temp30.out"
        Dim temp31File As String = directoryName & "\temp31.out"
        Dim temp32File As String = directoryName & "\temp32.out"
        Dim temp33File As String = directoryName & "\temp33.out"
        Dim temp34File As String = directoryName & "\temp34.out"
        Dim temp35File As String = directoryName & "\temp35.out"
        Dim temp36File As String = directoryName & "\temp36.out"
        Dim temp37File As String = directoryName & "\temp37.out"
        Dim temp38File As String = directoryName & "\temp38.out"
        Dim temp39File As String = directoryName & "\temp39.out"
        Dim temp40File As String = directoryName & "\temp40.out"
        Dim temp41File As String = directoryName & "\temp41.out"
        Dim temp42File As String = directoryName & "\temp42.out"
        Dim temp43File As String = directoryName & "\temp43.out"
        Dim temp44File As String = directoryName & "\temp44.out"
        Dim temp45File As String = directoryName & "\temp45.out"
        Dim temp46File As String = directoryName & "\temp46.out"
        Dim temp47File As String = directoryName & "\temp47.out"
        Dim tempShearFile As String = directoryName & "\tempShear.out"
        Dim tempControlPointsFile As String = directoryName & "\tempControlPoints.out"
        Dim tempPM As String = directoryName & "\tempPMCurve.out"
        Dim temp51File As String = directoryName & "\temp51.out"
        Dim temp52File As String = directoryName & "\temp52.out"
        Dim temp53File As String = directoryName & "\temp53.out"
        Dim temp54File As String = directoryName & "\temp54.out"
        Dim temp55File As String = directoryName & "\temp55.out"
        Dim temp56File As String = directoryName & "\temp56.out"
        Dim temp57File As String = directoryName & "\temp57.out"
        Dim temp58File As String = directoryName & "\temp58.out"
        Dim temp59File As String = directoryName & "\temp59.out"
        Dim temp60File As String = directoryName & "\temp60.out"

        ' Each file is checked before deletion so absent ones are skipped without an error; the
        ' deletions are independent, so their order does not matter.
        If IO.File.Exists(temp51File) = True Then
            My.Computer.FileSystem.DeleteFile(temp51File)
        End If
        If IO.File.Exists(temp52File) = True Then
            My.Computer.FileSystem.DeleteFile(temp52File)
        End If
        If IO.File.Exists(temp53File) = True Then
            My.Computer.FileSystem.DeleteFile(temp53File)
        End If
        If IO.File.Exists(temp54File) = True Then
            My.Computer.FileSystem.DeleteFile(temp54File)
        End If
        If IO.File.Exists(temp55File) = True Then
            My.Computer.FileSystem.DeleteFile(temp55File)
        End If
        If IO.File.Exists(temp56File) = True Then
            My.Computer.FileSystem.DeleteFile(temp56File)
        End If
        If IO.File.Exists(temp57File) = True Then
            My.Computer.FileSystem.DeleteFile(temp57File)
        End If
        If IO.File.Exists(temp58File) = True Then
            My.Computer.FileSystem.DeleteFile(temp58File)
        End If
        If IO.File.Exists(temp59File) = True Then
            My.Computer.FileSystem.DeleteFile(temp59File)
        End If
        If IO.File.Exists(temp60File) = True Then
            My.Computer.FileSystem.DeleteFile(temp60File)
        End If
        ' Deletes the temp10 to temp47 range, which the declarations list before the temp51 group.
        If IO.File.Exists(temp10File) = True Then
            My.Computer.FileSystem.DeleteFile(temp10File)
        End If
        If IO.File.Exists(temp11File) = True Then
            My.Computer.FileSystem.DeleteFile(temp11File)
        End If
        If IO.File.Exists(temp12File) = True Then
            My.Computer.FileSystem.DeleteFile(temp12File)
        End If
        If IO.File.Exists(temp13File) = True Then
            My.Computer.FileSystem.DeleteFile(temp13File)
        End If
        If IO.File.Exists(temp14File) = True Then
            My.Computer.FileSystem.DeleteFile(temp14File)
        End If
        If IO.File.Exists(temp15File) = True Then
            My.Computer.FileSystem.DeleteFile(temp15File)
        End If
        If IO.File.Exists(temp16File) = True Then
            My.Computer.FileSystem.DeleteFile(temp16File)
        End If
        If IO.File.Exists(temp17File) = True Then
            My.Computer.FileSystem.DeleteFile(temp17File)
        End If
        If IO.File.Exists(temp18File) = True Then
            My.Computer.FileSystem.DeleteFile(temp18File)
        End If
        If IO.File.Exists(temp19File) = True Then
            My.Computer.FileSystem.DeleteFile(temp19File)
        End If
        If IO.File.Exists(temp20File) = True Then
            My.Computer.FileSystem.DeleteFile(temp20File)
        End If
        If IO.File.Exists(temp21File) = True Then
            My.Computer.FileSystem.DeleteFile(temp21File)
        End If
        If IO.File.Exists(temp22File) = True Then
            My.Computer.FileSystem.DeleteFile(temp22File)
        End If
        If IO.File.Exists(temp23File) = True Then
            My.Computer.FileSystem.DeleteFile(temp23File)
        End If
        If IO.File.Exists(temp24File) = True Then
            My.Computer.FileSystem.DeleteFile(temp24File)
        End If
        If IO.File.Exists(temp25File) = True Then
            My.Computer.FileSystem.DeleteFile(temp25File)
        End If
        If IO.File.Exists(temp26File) = True Then
            My.Computer.FileSystem.DeleteFile(temp26File)
        End If
        If IO.File.Exists(temp27File) = True Then
            My.Computer.FileSystem.DeleteFile(temp27File)
        End If
        If IO.File.Exists(temp28File) = True Then
            My.Computer.FileSystem.DeleteFile(temp28File)
        End If
        If IO.File.Exists(temp29File) = True Then
            My.Computer.FileSystem.DeleteFile(temp29File)
        End If
        If IO.File.Exists(temp30File) = True Then
            My.Computer.FileSystem.DeleteFile(temp30File)
        End If
        If IO.File.Exists(temp31File) = True Then
            My.Computer.FileSystem.DeleteFile(temp31File)
        End If
        If IO.File.Exists(temp32File) = True Then
            My.Computer.FileSystem.DeleteFile(temp32File)
        End If
        If IO.File.Exists(temp33File) = True Then
            My.Computer.FileSystem.DeleteFile(temp33File)
        End If
        If IO.File.Exists(temp34File) = True Then
            My.Computer.FileSystem.DeleteFile(temp34File)
        End If
        If IO.File.Exists(temp35File) = True Then
            My.Computer.FileSystem.DeleteFile(temp35File)
        End If
        If IO.File.Exists(temp36File) = True Then
            My.Computer.FileSystem.DeleteFile(temp36File)
        End If
        If IO.File.Exists(temp37File) = True Then
            My.Computer.FileSystem.DeleteFile(temp37File)
        End If
        If IO.File.Exists(temp38File) = True Then
            My.Computer.FileSystem.DeleteFile(temp38File)
        End If
        If IO.File.Exists(temp39File) = True Then
            My.Computer.FileSystem.DeleteFile(temp39File)
        End If
        If IO.File.Exists(temp40File) = True Then
            My.Computer.FileSystem.DeleteFile(temp40File)
        End If
        If IO.File.Exists(temp41File) = True Then
            My.Computer.FileSystem.DeleteFile(temp41File)
        End If
        If IO.File.Exists(temp42File) = True Then
            My.Computer.FileSystem.DeleteFile(temp42File)
        End If
        If IO.File.Exists(temp43File) = True Then
            My.Computer.FileSystem.DeleteFile(temp43File)
        End If
        If IO.File.Exists(temp44File) = True Then
            My.Computer.FileSystem.DeleteFile(temp44File)
        End If
        If IO.File.Exists(temp45File) = True Then
            My.Computer.FileSystem.DeleteFile(temp45File)
        End If
        If IO.File.Exists(temp46File) = True Then
            My.Computer.FileSystem.DeleteFile(temp46File)
        End If
        If IO.File.Exists(temp47File) = True Then
            My.Computer.FileSystem.DeleteFile(temp47File)
        End If
        ' The three named scratch files are removed last, under the same exists check.
        If IO.File.Exists(tempShearFile) = True Then
            My.Computer.FileSystem.DeleteFile(tempShearFile)
        End If
        If IO.File.Exists(tempControlPointsFile) = True Then
            My.Computer.FileSystem.DeleteFile(tempControlPointsFile)
        End If
        If IO.File.Exists(tempPM) = True Then
            My.Computer.FileSystem.DeleteFile(tempPM)
        End If

    End Sub
End Class
