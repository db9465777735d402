' Runs the external solver INRESB3D.exe from the application folder, types the working directory
' and file names into it as simulated keystrokes, and waits for it to exit. It then loads the
' solver's output file line by line into OutputText, which is shown as a child of Struct. The
' working directory comes from Dialog17.DirectoryTextBox and the base file name is this form's
' caption (Me.Text). After the output is shown, temp result files named in this form's two combo
' boxes are copied to the paths at the same index in Form2's combo boxes. Last, a fixed set of
' temp*.out files is removed from the working directory.
Imports System.IO
Partial Public Class SELLEZOFix1CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the second list of temp file paths; item x is paired with Form2.ComboBox2 item x when
    ''' tempFileCopy runs.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the first list of temp file paths; item x is copied to the path at Form2.ComboBox1
    ''' item x.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

#Region "File Copy and Delete"

    ''' <summary>
    ''' Drives one solver run end to end: it prepares file names, clears old output, feeds the
    ''' solver, shows the result, then copies and deletes the temp files. It blocks the UI thread
    ''' while the solver runs.
    ''' </summary>
    Private Sub runFORTRAN()
        'runs fortran file
        Dim Dirname As String = Dialog17.DirectoryTextBox.Text
        Dim tempName As String = Me.Text
        Dim dataFile As String
        Dim dataFile2 As String
        Dim dataFileTemp As String
        Dim fullPath2 As String
        ' Example: with directory C:\Work and caption Beam1, the solver is given Beam1.dat and
        ' Beam1Out.dat relative to C:\Work, and the result is read from C:\Work\Beam1Out.dat.
        dataFileTemp = tempName & "Out.dat"
        dataFile = Dirname & "\" & tempName & ".dat"
        dataFile2 = tempName & ".dat"
        fullPath2 = Dirname & "\" & tempName & "Out.dat"
        'check that a file of this name does not already exist
        Dim fileObj As System.IO.File
        ' Removing the previous output first means a run that writes nothing leads to the "File
        ' not found" message below, rather than showing stale results from an earlier run.
        If fileObj.Exists(fullPath2) Then
            My.Computer.FileSystem.DeleteFile(fullPath2)
        Else
        End If
        ' The executable must sit beside the application's own executable. If it is missing,
        ' Process.Start throws and nothing after this line runs.
        Dim p As Process = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")
        ' SendKeys types into whichever window is active, so this pause gives the new console time
        ' to open and take focus. Without it the keystrokes could land in this form.
        System.Threading.Thread.Sleep(500)
        ' Answers the solver's three prompts in order: the directory, the input file name, then
        ' the output file name, each followed by Enter. Every value is escaped so characters such
        ' as parentheses are typed literally.
        SendKeys.SendWait(EscapeSendKeys(Dirname) & "{ENTER}" & EscapeSendKeys(dataFile2) & "{ENTER}" & EscapeSendKeys(dataFileTemp) & "{ENTER}")
        ' Waits however long the solver takes; the form does not respond until the process ends.
        p.WaitForExit()
        p.Dispose()
        ' A short pause after exit before the output file is opened.
        System.Threading.Thread.Sleep(500)
        Me.Hide()
        ' OutputText is shown inside the Struct MDI window, with its caption and text box set to
        ' the full output path.
        OutputText.MdiParent = Struct
        OutputText.Show()
        OutputText.Text = fullPath2
        OutputText.TextBox1.Text = fullPath2
        Try
            ' The list is cleared before lines are added, so only the current run's output
            ' appears, one list item per file line.
            Using out As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(fullPath2)
                OutputText.ListBox1.Items.Clear()
                Do While Not out.EndOfStream
                    Dim s As String = out.ReadLine
                    OutputText.ListBox1.Items.Add(s)
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try
        ' Copying runs before deletion. If a listed temp path is one of the temp*.out files that
        ' tempFileDelete removes, it has to be copied while it still exists.
        tempFileCopy()
        tempFileDelete()
    End Sub
    ''' <summary>
    ''' Escapes the characters that SendKeys treats as commands by wrapping each match in braces.
    ''' For example, C:\Run(2)+ becomes C:\Run{(}2{)}{+}, which SendKeys then types literally.
    ''' </summary>
    Private Shared Function EscapeSendKeys(ByVal text As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(text, "[+^%~(){}\[\]]", "{$0}")
    End Function
    ''' <summary>
    ''' Copies each existing temp file in this form's combo boxes to the destination at the same
    ''' index in Form2's matching combo box. Form2's lists must have at least as many items as these
    ''' lists, or the indexer throws.
    ''' </summary>
    Private Sub tempFileCopy()
        'copy temp files to their destinations (code is the same as that that activates the graph sheets only the destination directory is changed
        Dim fileName As String
        Dim tempFilename As String
        Dim i As Integer
        Dim x As Integer
        Dim iTotalItems As Integer
        Dim iTotalItems2 As Integer
        Dim fileObj As System.IO.File
        iTotalItems2 = Me.ComboBox1.Items.Count
        ' An empty list skips the loop. Otherwise x runs from 0 to Count - 1; with 3 items, that
        ' is 0, 1 and 2.
        If iTotalItems2 > 0 Then
            i = 0
            iTotalItems = iTotalItems2 - 1
            For x = i To iTotalItems
                tempFilename = Me.ComboBox1.Items(x).ToString
                fileName = Form2.ComboBox1.Items(x).ToString

                ' A source that does not exist is skipped silently and produces no error or
                ' message.
                If Not fileObj.Exists(tempFilename) Then
                ElseIf fileObj.Exists(fileName) Then
                    ' The existing destination is deleted first because CopyFile without the
                    ' overwrite flag throws when the target already exists.
                    My.Computer.FileSystem.DeleteFile(fileName)
                    My.Computer.FileSystem.CopyFile(tempFilename, fileName)
                Else
                    My.Computer.FileSystem.CopyFile(tempFilename, fileName)
                End If
                ' Clearing the names is not needed for correctness, since both are reassigned at
                ' the top of each pass.
                tempFilename = ""
                fileName = ""
            Next
        Else
        End If
        Dim iTotalItems3 As Integer
        Dim Filename2 As String
        Dim tempFilename2 As String
        ' Same pairing rule as the first list, applied to ComboBox2 and Form2.ComboBox2.
        iTotalItems3 = Me.ComboBox2.Items.Count
        If iTotalItems3 = 0 Then
        Else
            Dim j As Integer
            Dim x2 As Integer
            j = 0
            iTotalItems3 = iTotalItems3 - 1
            For x2 = j To iTotalItems3
                tempFilename2 = Me.ComboBox2.Items(x2).ToString
                Filename2 = Form2.ComboBox2.Items(x2).ToString

                ' As above, a missing temp file is skipped and an existing destination is
                ' replaced.
                If Not fileObj.Exists(tempFilename2) Then
                ElseIf fileObj.Exists(Filename2) Then
                    My.Computer.FileSystem.DeleteFile(Filename2)
                    My.Computer.FileSystem.CopyFile(tempFilename2, Filename2)
                Else
                    My.Computer.FileSystem.CopyFile(tempFilename2, Filename2)
                End If
                tempFilename2 = ""
                Filename2 = ""
            Next
        End If
    End Sub
    ''' <summary>
    ''' Removes the fixed set of temp output files from the working directory: temp10 to temp47,
    ''' temp51 to temp60, and the three named shear, control point and PM curve files. Each file is
    ''' checked first and missing files are skipped.
    ''' </summary>
    Private Sub tempFileDelete()
        'delete temp files
        Dim Dirname As String = Dialog17.DirectoryTextBox.Text
        Dim tempFile0, tempFile1, tempFile2, tempFile3, tempFile4, tempFile5 As String
        Dim tempFile6, tempFile7, tempFile8, tempFile9, tempFile10 As String
        Dim tempFile11, tempFile12, tempFile13, tempFile14, tempFile15 As String
        Dim tempFile16, tempFile17, tempFile18, tempFile19, tempFile20 As String
        Dim tempFile21, tempFile22, tempFile23, tempFile24, tempFile25 As String
        Dim tempFile26, tempFile27, tempFile28, tempFile29, tempFile30 As String
        Dim tempFile31, tempFile32, tempFile33, tempFile34, tempFile35 As String
        Dim tempFile36, tempFile37 As String
        Dim tempFile41, tempFile42, tempFile43, tempFile44 As String
        Dim tempFile51, tempFile52, tempFile53, tempFile54, tempFile55 As String
        Dim tempFile56 As String
        Dim tempFileShear As String
        Dim tempFileControlPoint As String
        Dim tempFilePMCurve As String
        ' tempFile0 to tempFile37 map to temp10.out to temp47.out, so each file number is the
        ' variable index plus 10.
        tempFile0 = Dirname & "\temp10.out"
        tempFile1 = Dirname & "\temp11.out"
        tempFile2 = Dirname & "\temp12.out"
        tempFile3 = Dirname & "\temp13.out"
        tempFile4 = Dirname & "\temp14.out"
        tempFile5 = Dirname & "\temp15.out"
        tempFile6 = Dirname & "\temp16.out"
        tempFile7 = Dirname & "\temp17.out"
        tempFile8 = Dirname & "\temp18.out"
        tempFile9 = Dirname & "\temp19.out"
        tempFile10 = Dirname & "\temp20.out"
        tempFile11 = Dirname & "\temp21.out"
        tempFile12 = Dirname & "\temp22.out"
        tempFile13 = Dirname & "\temp23.out"
        tempFile14 = Dirname & "\temp24.out"
        tempFile15 = Dirname & "\temp25.out"
        tempFile16 = Dirname & "\temp26.out"
        tempFile17 = Dirname & "\temp27.out"
        tempFile18 = Dirname & "\temp28.out"
        tempFile19 = Dirname & "\temp29.out"
        tempFile20 = Dirname & "\temp30.out"
        tempFile21 = Dirname & "\temp31.out"
        tempFile22 = Dirname & "\temp32.out"
        tempFile23 = Dirname & "\temp33.out"
        tempFile24 = Dirname & "\temp34.out"
        tempFile25 = Dirname & "\temp35.out"
        tempFile26 = Dirname & "\temp36.out"
        tempFile27 = Dirname & "\temp37.out"
        tempFile28 = Dirname & "\temp38.out"
        tempFile29 = Dirname & "\temp39.out"
        tempFile30 = Dirname & "\temp40.out"
        tempFile31 = Dirname & "\temp41.out"
        tempFile32 = Dirname & "\temp42.out"
        tempFile33 = Dirname & "\temp43.out"
        tempFile34 = Dirname & "\temp44.out"
        tempFile35 = Dirname & "\temp45.out"
        tempFile36 = Dirname & "\temp46.out"
        tempFile37 = Dirname & "\temp47.out"
        tempFileShear = Dirname & "\tempShear.out"
        tempFileControlPoint = Dirname & "\tempControlPoints.out"
        tempFilePMCurve = Dirname & "\tempPMCurve.out"
        ' The variable suffixes here do not match the file numbers: tempFile41 to tempFile44 are
        ' temp51 to temp54, and tempFile51 to tempFile56 are temp55 to temp60.
        tempFile41 = Dirname & "\temp51.out"
        tempFile42 = Dirname & "\temp52.out"
        tempFile43 = Dirname & "\temp53.out"
        tempFile44 = Dirname & "\temp54.out"
        tempFile51 = Dirname & "\temp55.out"
        tempFile52 = Dirname & "\temp56.out"
        tempFile53 = Dirname & "\temp57.out"
        tempFile54 = Dirname & "\temp58.out"
        tempFile55 = Dirname & "\temp59.out"
        tempFile56 = Dirname & "\temp60.out"
        Dim exists As Boolean
        Dim fileObj As System.IO.File
        ' The existence check guards each delete, because DeleteFile throws when the file is
        ' absent. Deletion starts with the temp51 to temp60 group.
        exists = fileObj.Exists(tempFile41)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile41)
        Else
        End If
        exists = fileObj.Exists(tempFile42)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile42)
        Else
        End If
        exists = fileObj.Exists(tempFile43)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile43)
        Else
        End If
        exists = fileObj.Exists(tempFile44)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile44)
        Else
        End If
        exists = fileObj.Exists(tempFile51)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile51)
        Else
        End If
        exists = fileObj.Exists(tempFile52)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile52)
        Else
        End If
        exists = fileObj.Exists(tempFile53)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile53)
        Else
        End If
        exists = fileObj.Exists(tempFile54)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile54)
        Else
        End If
        exists = fileObj.Exists(tempFile55)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile55)
        Else
        End If
        exists = fileObj.Exists(tempFile56)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile56)
        Else
        End If
        ' Next comes the temp10 to temp47 group, in ascending order.
        exists = fileObj.Exists(tempFile0)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile0)
        Else
        End If
        exists = fileObj.Exists(tempFile1)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile1)
        Else
        End If
        exists = fileObj.Exists(tempFile2)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile2)
        Else
        End If
        exists = fileObj.Exists(tempFile3)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile3)
        Else
        End If
        exists = fileObj.Exists(tempFile4)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile4)
        Else
        End If
        exists = fileObj.Exists(tempFile5)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile5)
        Else
        End If
        exists = fileObj.Exists(tempFile6)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile6)
        Else
        End If
        exists = fileObj.Exists(tempFile7)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile7)
        Else
        End If
        exists = fileObj.Exists(tempFile8)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile8)
        Else
        End If
        exists = fileObj.Exists(tempFile9)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile9)
        Else
        End If
        exists = fileObj.Exists(tempFile10)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile10)
        Else
        End If
        exists = fileObj.Exists(tempFile11)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile11)
        Else
        End If
        exists = fileObj.Exists(tempFile12)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile12)
        Else
        End If
        exists = fileObj.Exists(tempFile13)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile13)
        Else
        End If
        exists = fileObj.Exists(tempFile14)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile14)
        Else
        End If
        exists = fileObj.Exists(tempFile15)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile15)
        Else
        End If
        exists = fileObj.Exists(tempFile16)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile16)
        Else
        End If
        exists = fileObj.Exists(tempFile17)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile17)
        Else
        End If
        exists = fileObj.Exists(tempFile18)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile18)
        Else
        End If
        exists = fileObj.Exists(tempFile19)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile19)
        Else
        End If
        exists = fileObj.Exists(tempFile20)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile20)
        Else
        End If
        exists = fileObj.Exists(tempFile21)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile21)
        Else
        End If
        exists = fileObj.Exists(tempFile22)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile22)
        Else
        End If
        exists = fileObj.Exists(tempFile23)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile23)
        Else
        End If
        exists = fileObj.Exists(tempFile24)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile24)
        Else
        End If
        exists = fileObj.Exists(tempFile25)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile25)
        Else
        End If
        exists = fileObj.Exists(tempFile26)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile26)
        Else
        End If
        exists = fileObj.Exists(tempFile27)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile27)
        Else
        End If
        exists = fileObj.Exists(tempFile28)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile28)
        Else
        End If
        exists = fileObj.Exists(tempFile29)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile29)
        Else
        End If
        exists = fileObj.Exists(tempFile30)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile30)
        Else
        End If
        exists = fileObj.Exists(tempFile31)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile31)
        Else
        End If
        exists = fileObj.Exists(tempFile32)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile32)
        Else
        End If
        exists = fileObj.Exists(tempFile33)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile33)
        Else
        End If
        exists = fileObj.Exists(tempFile34)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile34)
        Else
        End If
        exists = fileObj.Exists(tempFile35)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile35)
        Else
        End If
        exists = fileObj.Exists(tempFile36)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile36)
        Else
        End If
        exists = fileObj.Exists(tempFile37)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFile37)
        Else
        End If
        ' The three named files are removed last. An exception from any earlier delete, such as a
        ' locked file, stops the remaining deletes.
        exists = fileObj.Exists(tempFileShear)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFileShear)
        Else
        End If
        exists = fileObj.Exists(tempFileControlPoint)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFileControlPoint)
        Else
        End If
        exists = fileObj.Exists(tempFilePMCurve)
        If exists = True Then
            My.Computer.FileSystem.DeleteFile(tempFilePMCurve)
        Else
        End If
    End Sub
#End Region
End Class
