' Runs an external solver on the current model's data file, shows the solver's output in a list
' window, and then tidies the working directory. runFORTRAN builds the file names from the form
' caption and the directory held in Dialog17, and drives the solver by typing answers into it.
' After the solver exits it hides this form and fills OutputText with the output lines. It then
' calls tempFileCopy and tempFileDelete in that order. tempFileCopy copies the files listed in
' this form's combo boxes to the paths at the same positions in Form2's combo boxes, and
' tempFileDelete removes a fixed set of temp*.out files.
Option Strict On

Imports System.IO
Imports System.Threading
Partial Public Class BCFix1CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds source paths for the second copy loop in tempFileCopy, paired by index with
    ''' Form2.ComboBox2.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds source paths for the first copy loop in tempFileCopy, paired by index with
    ''' Form2.ComboBox1.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Blocks the UI thread from the solver launch until its exit, then shows the results and
    ''' cleans up. Both file steps run whether or not the output could be read.
    ''' </summary>
    Private Sub runFORTRAN()

        ' The working directory is taken as typed in Dialog17, and file paths are formed by plain
        ' concatenation with a backslash.
        Dim sourceFile As String, FileToCopy As String, windir As String = Dialog17.DirectoryTextBox.Text
        Dim P As Process
        ' The form's caption is the base name for both files. For example, caption "Beam1" with
        ' directory "C:\work" gives input "Beam1.dat" and output "C:\work\Beam1Out.dat".
        Dim fName As String = Text
        sourceFile = windir & "\" & fName & ".dat"
        Dim data As String = fName + ".dat"
        ' Only the bare names are typed into the solver, while the directory is typed separately
        ' before them.
        Dim out As String = fName & "Out.dat"
        FileToCopy = windir & "\" & fName & "Out.dat"

        ' Removing an old output first means the listing below can only show a file written by
        ' this run. If the solver writes nothing, the read fails and the not-found message appears
        ' instead of stale results.
        If File.Exists(FileToCopy) Then
            My.Computer.FileSystem.DeleteFile(FileToCopy)
        End If

        ' The solver executable must sit in the application's own install directory.
        P = Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")
        ' Gives the solver's window time to open and take focus before keystrokes are sent.
        Thread.Sleep(500)
        ' SendKeys types into whatever window is active, so the solver must have focus. It
        ' receives three answers, each ended by Enter: the directory, the input name, then the
        ' output name.
        SendKeys.SendWait(windir & "{ENTER}" & data & "{ENTER}" & out & "{ENTER}")
        ' Waiting for exit guarantees the output file is complete before it is opened. The form
        ' stays unresponsive meanwhile.
        P.WaitForExit()
        P.Dispose()

        ' A short pause after exit before the output file is touched.
        Thread.Sleep(500)

        ' Hiding this form comes before showing the results window inside the Struct MDI parent.
        Me.Hide()

        OutputText.MdiParent = Struct
        OutputText.Show()

        ' The window caption and its text box both show the full output path.
        OutputText.Text = FileToCopy
        OutputText.TextBox1.Text = FileToCopy
        ' Any exception here, not only a missing file, produces the same not-found message box.
        ' Execution then continues to the copy and delete steps.
        Try
            ' open a text file with a streamreader
            Using sr As StreamReader = My.Computer.FileSystem.OpenTextFileReader(FileToCopy)
                ' read lines from the textfile until EndOfFile and
                ' add the lines to ListBox1
                OutputText.ListBox1.Items.Clear()

                ' Each line of the output file becomes one list item, in file order. An empty file
                ' leaves the list cleared and empty.
                While Not sr.EndOfStream
                    OutputText.ListBox1.Items.Add(sr.ReadLine)
                End While
                ' dispose "sr"
            End Using
        Catch e As Exception
            ' catch and show if file not found
            MsgBox("                      File not found!                  ")
        End Try
        ' Copying runs before deletion, so listed source files that are among the temp*.out names
        ' are still present when copied.
        Call tempFileCopy()
        ' Called last, so all reading and copying of results is finished before temp files go.
        Call tempFileDelete()
    End Sub
    ''' <summary>
    ''' Pairs entries by position: item i of this form's combo box is copied to item i of the
    ''' matching Form2 combo box. Form2's lists must have at least as many items, or indexing
    ''' throws.
    ''' </summary>
    Private Sub tempFileCopy()
        ' With no items the loop is skipped, and both copy loops can be skipped independently.
        Dim index As Integer, rows1count As Integer = ComboBox1.Items.Count
        Dim fName1 As String, fName2 As String
        Dim newfName1 As String, newfName2 As String


        If rows1count > 0 Then
            For index = 0 To rows1count - 1
                fName1 = ComboBox1.Items(index).ToString
                ' Item text is used directly as the full destination path.
                newfName1 = Form2.ComboBox1.Items(index).ToString

                ' CopyFile without an overwrite flag fails when the destination exists, so an
                ' existing target is deleted first. Both branches end in the same copy.
                If File.Exists(newfName1) Then
                    My.Computer.FileSystem.DeleteFile(newfName1)
                    My.Computer.FileSystem.CopyFile(fName1, newfName1)
                Else
                    My.Computer.FileSystem.CopyFile(fName1, newfName1)
                End If

                ' Clearing the names between iterations has no effect on the next pass, since both
                ' are reassigned at the top of the loop.
                fName1 = ""
                newfName1 = ""
            Next
        End If

        ' Same pattern as the first loop, applied to the second pair of combo boxes.
        Dim rows2count As Integer = ComboBox2.Items.Count
        If rows2count <> 0 Then
            For index = 0 To rows2count - 1
                fName2 = ComboBox2.Items(index).ToString
                ' A missing source file or a short Form2 list makes the copy throw, and nothing in
                ' this method catches it.
                newfName2 = Form2.ComboBox2.Items(index).ToString

                ' Delete-then-copy for the same overwrite reason as above.
                If File.Exists(newfName2) Then
                    My.Computer.FileSystem.DeleteFile(newfName2)
                    My.Computer.FileSystem.CopyFile(fName2, newfName2)
                Else
                    My.Computer.FileSystem.CopyFile(fName2, newfName2)
                End If

                fName2 = ""
                newfName2 = ""
            Next
        End If
    End Sub
    ''' <summary>
    ''' Removes a fixed set of scratch files from the working directory: temp10 to temp47 (38
    ''' files), temp51 to temp60 (10 files), plus tempShear, tempControlPoints and tempPMCurve, all
    ''' with the .out extension.
    ''' </summary>
    Private Sub tempFileDelete()
        ' Reads the directory again from Dialog17, so it must still hold the same value used by
        ' runFORTRAN.
        Dim workdir As String = Dialog17.DirectoryTextBox.Text
        Dim data1FileToDel As String
        Dim data2FileToDel As String
        Dim data3FileToDel As String
        Dim data4FileToDel As String
        Dim data5FileToDel As String
        Dim data6FileToDel As String
        Dim data7FileToDel As String
        Dim data8FileToDel As String
        Dim data9FileToDel As String
        Dim data10FileToDel As String
        Dim data11FileToDel As String
        Dim data12FileToDel As String
        Dim data13FileToDel As String
        Dim data14FileToDel As String
        Dim data15FileToDel As String
        Dim data16FileToDel As String
        Dim data17FileToDel As String
        Dim data18FileToDel As String
        Dim data19FileToDel As String
        Dim data20FileToDel As String
        Dim data21FileToDel As String
        Dim data22FileToDel As String
        Dim data23FileToDel As String
        Dim data24FileToDel As String
        Dim data25FileToDel As String
        Dim data26FileToDel As String
        Dim data27FileToDel As String
        Dim data28FileToDel As String
        Dim data29FileToDel As String
        Dim data30FileToDel As String
        Dim data31FileToDel As String
        Dim data32FileToDel As String
        Dim data33FileToDel As String
        Dim data34FileToDel As String
        Dim data35FileToDel As String
        Dim data36FileToDel As String
        Dim data37FileToDel As String
        Dim data38FileToDel As String
        Dim dataShearFileToDel As String
        Dim dataControlPtsFileToDel As String
        Dim dataPMCurveFileToDel As String
        Dim data1FileToDel1 As String
        Dim data1FileToDel2 As String
        Dim data1FileToDel3 As String
        Dim data1FileToDel4 As String
        Dim data1FileToDel5 As String
        Dim data1FileToDel6 As String
        Dim data1FileToDel7 As String
        Dim data1FileToDel8 As String
        Dim data1FileToDel9 As String
        Dim data1FileToDel10 As String

        ' The numbered names run consecutively. data1FileToDel is temp10 and data38FileToDel is
        ' temp47, so dataN maps to temp(N+9).
        data1FileToDel = workdir & "\" & "temp10" & ".out"
        data2FileToDel = workdir & "\" & "temp11" & ".out"
        data3FileToDel = workdir & "\" & "temp12" & ".out"
        data4FileToDel = workdir & "\" & "temp13" & ".out"
        data5FileToDel = workdir & "\" & "temp14" & ".out"
        data6FileToDel = workdir & "\" & "temp15" & ".out"
        data7FileToDel = workdir & "\" & "temp16" & ".out"
        data8FileToDel = workdir & "\" & "temp17" & ".out"
        data9FileToDel = workdir & "\" & "temp18" & ".out"
        data10FileToDel = workdir & "\" & "temp19" & ".out"
        data11FileToDel = workdir & "\" & "temp20" & ".out"
        data12FileToDel = workdir & "\" & "temp21" & ".out"
        data13FileToDel = workdir & "\" & "temp22" & ".out"
        data14FileToDel = workdir & "\" & "temp23" & ".out"
        data15FileToDel = workdir & "\" & "temp24" & ".out"
        data16FileToDel = workdir & "\" & "temp25" & ".out"
        data17FileToDel = workdir & "\" & "temp26" & ".out"
        data18FileToDel = workdir & "\" & "temp27" & ".out"
        data19FileToDel = workdir & "\" & "temp28" & ".out"
        data20FileToDel = workdir & "\" & "temp29" & ".out"
        data21FileToDel = workdir & "\" & "temp30" & ".out"
        data22FileToDel = workdir & "\" & "temp31" & ".out"
        data23FileToDel = workdir & "\" & "temp32" & ".out"
        data24FileToDel = workdir & "\" & "temp33" & ".out"
        data25FileToDel = workdir & "\" & "temp34" & ".out"
        data26FileToDel = workdir & "\" & "temp35" & ".out"
        data27FileToDel = workdir & "\" & "temp36" & ".out"
        data28FileToDel = workdir & "\" & "temp37" & ".out"
        data29FileToDel = workdir & "\" & "temp38" & ".out"
        data30FileToDel = workdir & "\" & "temp39" & ".out"
        data31FileToDel = workdir & "\" & "temp40" & ".out"
        data32FileToDel = workdir & "\" & "temp41" & ".out"
        data33FileToDel = workdir & "\" & "temp42" & ".out"
        data34FileToDel = workdir & "\" & "temp43" & ".out"
        data35FileToDel = workdir & "\" & "temp44" & ".out"
        data36FileToDel = workdir & "\" & "temp45" & ".out"
        data37FileToDel = workdir & "\" & "temp46" & ".out"
        data38FileToDel = workdir & "\" & "temp47" & ".out"
        ' These three named files are outside the numbered ranges and are deleted last.
        dataShearFileToDel = workdir & "\" & "tempShear" & ".out"
        dataControlPtsFileToDel = workdir & "\" & "tempControlPoints" & ".out"
        dataPMCurveFileToDel = workdir & "\" & "tempPMCurve" & ".out"

        ' A second numbered range, temp51 to temp60. temp48 to temp50 are not in either list and
        ' are left in place.
        data1FileToDel1 = workdir & "\" & "temp51" & ".out"
        data1FileToDel2 = workdir & "\" & "temp52" & ".out"
        data1FileToDel3 = workdir & "\" & "temp53" & ".out"
        data1FileToDel4 = workdir & "\" & "temp54" & ".out"
        data1FileToDel5 = workdir & "\" & "temp55" & ".out"
        data1FileToDel6 = workdir & "\" & "temp56" & ".out"
        data1FileToDel7 = workdir & "\" & "temp57" & ".out"
        data1FileToDel8 = workdir & "\" & "temp58" & ".out"
        data1FileToDel9 = workdir & "\" & "temp59" & ".out"
        data1FileToDel10 = workdir & "\" & "temp60" & ".out"

        ' Each file is checked first because DeleteFile throws when the file is absent. Missing
        ' files are simply skipped, and the 51 to 60 range is removed before the 10 to 47 range.
        If File.Exists(data1FileToDel1) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel1)
        End If
        If File.Exists(data1FileToDel2) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel2)
        End If
        If File.Exists(data1FileToDel3) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel3)
        End If
        If File.Exists(data1FileToDel4) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel4)
        End If
        If File.Exists(data1FileToDel5) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel5)
        End If
        If File.Exists(data1FileToDel6) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel6)
        End If
        If File.Exists(data1FileToDel7) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel7)
        End If
        If File.Exists(data1FileToDel8) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel8)
        End If
        If File.Exists(data1FileToDel9) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel9)
        End If
        If File.Exists(data1FileToDel10) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel10)
        End If

        ' Deletion of the temp10 to temp47 range, in ascending order.
        If File.Exists(data1FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data1FileToDel)
        End If
        If File.Exists(data2FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data2FileToDel)
        End If
        If File.Exists(data3FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data3FileToDel)
        End If
        If File.Exists(data4FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data4FileToDel)
        End If
        If File.Exists(data5FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data5FileToDel)
        End If
        If File.Exists(data6FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data6FileToDel)
        End If
        If File.Exists(data7FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data7FileToDel)
        End If
        If File.Exists(data8FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data8FileToDel)
        End If
        If File.Exists(data9FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data9FileToDel)
        End If
        If File.Exists(data10FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data10FileToDel)
        End If
        If File.Exists(data11FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data11FileToDel)
        End If
        If File.Exists(data12FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data12FileToDel)
        End If
        If File.Exists(data13FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data13FileToDel)
        End If
        If File.Exists(data14FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data14FileToDel)
        End If
        If File.Exists(data15FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data15FileToDel)
        End If
        If File.Exists(data16FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data16FileToDel)
        End If
        If File.Exists(data17FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data17FileToDel)
        End If
        If File.Exists(data18FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data18FileToDel)
        End If
        If File.Exists(data19FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data19FileToDel)
        End If
        If File.Exists(data20FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data20FileToDel)
        End If
        If File.Exists(data21FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data21FileToDel)
        End If
        If File.Exists(data22FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data22FileToDel)
        End If
        If File.Exists(data23FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data23FileToDel)
        End If
        If File.Exists(data24FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data24FileToDel)
        End If
        If File.Exists(data25FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data25FileToDel)
        End If
        If File.Exists(data26FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data26FileToDel)
        End If
        If File.Exists(data27FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data27FileToDel)
        End If
        If File.Exists(data28FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data28FileToDel)
        End If
        If File.Exists(data29FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data29FileToDel)
        End If
        If File.Exists(data30FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data30FileToDel)
        End If
        If File.Exists(data31FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data31FileToDel)
        End If
        If File.Exists(data32FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data32FileToDel)
        End If
        If File.Exists(data33FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data33FileToDel)
        End If
        If File.Exists(data34FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data34FileToDel)
        End If
        If File.Exists(data35FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data35FileToDel)
        End If
        If File.Exists(data36FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data36FileToDel)
        End If
        If File.Exists(data37FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data37FileToDel)
        End If
        If File.Exists(data38FileToDel) Then
            My.Computer.FileSystem.DeleteFile(data38FileToDel)
        End If
        ' Finally the three named files are checked and removed.
        If File.Exists(dataShearFileToDel) Then
            My.Computer.FileSystem.DeleteFile(dataShearFileToDel)
        End If
        If File.Exists(dataControlPtsFileToDel) Then
            My.Computer.FileSystem.DeleteFile(dataControlPtsFileToDel)
        End If
        If File.Exists(dataPMCurveFileToDel) Then
            My.Computer.FileSystem.DeleteFile(dataPMCurveFileToDel)
        End If
    End Sub

End Class
