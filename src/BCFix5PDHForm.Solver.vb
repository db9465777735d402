' Runs an external solver for the model named by this form's caption, with the working folder
' taken from Dialog17.DirectoryTextBox. The folder, input file name and output file name are typed
' into the solver as simulated keystrokes, and the form waits for the solver to exit. The output
' file is then listed line by line in the OutputText form, shown as an MDI child of Struct.
' Afterwards, the files listed in this form's two combo boxes are copied over the paths at the
' same indexes in Form2's combo boxes. Last, a fixed set of temp*.out files is deleted from the
' working folder.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading

Partial Public Class BCFix5PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds source file paths for the second copy pass in tempFileCopy; item i is copied to the
    ''' path at item i of Form2.ComboBox2.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds source file paths for the first copy pass in tempFileCopy; item i is copied to the
    ''' path at item i of Form2.ComboBox1.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Does everything on the UI thread, which is blocked from launch until the solver exits. Both
    ''' Dialog17.DirectoryTextBox and the form caption must hold the folder and the model base name
    ''' before this is called.
    ''' </summary>
    Private Sub runFORTRAN()
        Dim myfolder As String = Dialog17.DirectoryTextBox.Text
        Dim filename As String = Me.Text
        Dim InputFile As String = myfolder & "\" & filename & ".dat"
        ' The solver is given only bare file names, after the folder. For example, folder C:\work
        ' and caption Beam1 send C:\work, Beam1.dat and Beam1Out.dat, and results are then read
        ' from C:\work\Beam1Out.dat.
        Dim InputFilePath As String = filename & ".dat"
        Dim OutputFile As String = filename & "Out.dat"
        Dim OutputFilePath As String = myfolder & "\" & filename & "Out.dat"
        Dim solverProcess As System.Diagnostics.Process
        ' Removing the old output first means a run that writes nothing makes the read below fail,
        ' instead of showing results left from an earlier run.
        If File.Exists(OutputFilePath) Then
            My.Computer.FileSystem.DeleteFile(OutputFilePath)
        End If
        ' The solver executable is looked up in the application's own install folder.
        solverProcess = Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")
        ' SendKeys types into whichever window has focus, so the solver window must be up and
        ' focused within this half second to receive the input.
        Thread.Sleep(500)
        ' Sends three answers in the order folder, input file, output file, each ended by Enter.
        ' Each value is escaped so characters SendKeys treats as commands are typed literally.
        SendKeys.SendWait(EscapeSendKeys(myfolder) & "{ENTER}" & EscapeSendKeys(InputFilePath) & "{ENTER}" & EscapeSendKeys(OutputFile) & "{ENTER}")
        ' Blocks until the solver process ends; this form does not repaint or respond in the
        ' meantime.
        solverProcess.WaitForExit()
        solverProcess.Dispose()
        ' A second half-second pause after exit, before the output file is opened.
        Thread.Sleep(500)
        ' This form is hidden rather than closed, and the results appear in OutputText inside the
        ' Struct MDI container.
        Me.Hide()

        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()
        OutputText.Text = OutputFilePath
        OutputText.TextBox1.Text = OutputFilePath
        ' Any exception from opening or reading, not only a missing file, produces the same
        ' message. The list is cleared only after the file opens, so a failed open leaves the
        ' list's previous contents in place.
        Try
            Using Reader As StreamReader = My.Computer.FileSystem.OpenTextFileReader(OutputFilePath)
                OutputText.ListBox1.Items.Clear()
                Do While Not Reader.EndOfStream
                    OutputText.ListBox1.Items.Add(Reader.ReadLine())
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try
        ' Copying and cleanup run whether or not the output could be read.
        tempFileCopy()
        tempFileDelete()
    End Sub
    ''' <summary>
    ''' In SendKeys, the characters + ^ % ~ ( ) { } [ ] have special meaning, and wrapping each in
    ''' braces makes it literal; $0 is the whole match. For example, C:\a(1) becomes C:\a{(}1{)}.
    ''' </summary>
    Private Function EscapeSendKeys(ByVal value As String) As String
        Return Regex.Replace(value, "[+^%~(){}\[\]]", "{$0}")
    End Function
    ''' <summary>
    ''' Copies files pairwise by index from this form's combo boxes to the paths in Form2's matching
    ''' combo boxes. Form2's box must have at least as many items as this form's box, or the indexed
    ''' read throws.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim nPDH As Integer = ComboBox1.Items.Count
        Dim myStrPDH As String
        Dim yourStrPDH As String
        Dim myStrMu As String
        Dim yourStrMu As String
        ' With an empty combo box, this pass is skipped.
        If nPDH > 0 Then
            For i As Integer = 0 To nPDH - 1 Step 1
                myStrPDH = ComboBox1.Items(i).ToString
                yourStrPDH = Form2.ComboBox1.Items(i).ToString
                ' My.Computer.FileSystem.CopyFile without the overwrite flag throws if the target
                ' exists, so an existing target is deleted first; both branches end in the same
                ' copy.
                If File.Exists(yourStrPDH) Then
                    My.Computer.FileSystem.DeleteFile(yourStrPDH)
                    My.Computer.FileSystem.CopyFile(myStrPDH, yourStrPDH)
                Else
                    My.Computer.FileSystem.CopyFile(myStrPDH, yourStrPDH)
                End If
                myStrPDH = ""
                yourStrPDH = ""
            Next
        End If
        ' The second pass works exactly like the first, but uses ComboBox2 and Form2.ComboBox2.
        Dim nMu As Integer = ComboBox2.Items.Count
        If nMu <> 0 Then
            For i As Integer = 0 To nMu - 1 Step 1
                myStrMu = ComboBox2.Items(i).ToString
                yourStrMu = Form2.ComboBox2.Items(i).ToString
                If File.Exists(yourStrMu) Then
                    My.Computer.FileSystem.DeleteFile(yourStrMu)
                    My.Computer.FileSystem.CopyFile(myStrMu, yourStrMu)
                Else
                    My.Computer.FileSystem.CopyFile(myStrMu, yourStrMu)
                End If
                myStrMu = ""
                yourStrMu = ""
            Next
        End If
    End Sub
    ''' <summary>
    ''' Deletes 51 fixed file names from the working folder: temp10.out to temp47.out,
    ''' tempShear.out, tempControlPoints.out, tempPMCurve.out, and temp51.out to temp60.out. Each
    ''' file is deleted only if it exists, so absent files are skipped, but a file that exists and
    ''' cannot be deleted raises an exception out of this method.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim myfolder As String = Dialog17.DirectoryTextBox.Text
        Dim TempFile10 As String = myfolder & "\temp10.out"
        Dim TempFile11 As String = myfolder & "\temp11.out"
        Dim TempFile12 As String = myfolder & "\temp12.out"
        Dim TempFile13 As String = myfolder & "\temp13.out"
        Dim TempFile14 As String = myfolder & "\temp14.out"
        Dim TempFile15 As String = myfolder & "\temp15.out"
        Dim TempFile16 As String = myfolder & "\temp16.out"
        Dim TempFile17 As String = myfolder & "\temp17.out"
        Dim TempFile18 As String = myfolder & "\temp18.out"
        Dim TempFile19 As String = myfolder & "\temp19.out"
        Dim TempFile20 As String = myfolder & "\temp20.out"
        Dim TempFile21 As String = myfolder & "\temp21.out"
        Dim TempFile22 As String = myfolder & "\temp22.out"
        Dim TempFile23 As String = myfolder & "\temp23.out"
        Dim TempFile24 As String = myfolder & "\temp24.out"
        Dim TempFile25 As String = myfolder & "\temp25.out"
        Dim TempFile26 As String = myfolder & "\temp26.out"
        Dim TempFile27 As String = myfolder & "\temp27.out"
        Dim TempFile28 As String = myfolder & "\temp28.out"
        Dim TempFile29 As String = myfolder & "\temp29.out"
        Dim TempFile30 As String = myfolder & "\temp30.out"
        Dim TempFile31 As String = myfolder & "\temp31.out"
        Dim TempFile32 As String = myfolder & "\temp32.out"
        Dim TempFile33 As String = myfolder & "\temp33.out"
        Dim TempFile34 As String = myfolder & "\temp34.out"
        Dim TempFile35 As String = myfolder & "\temp35.out"
        Dim TempFile36 As String = myfolder & "\temp36.out"
        Dim TempFile37 As String = myfolder & "\temp37.out"
        Dim TempFile38 As String = myfolder & "\temp38.out"
        Dim TempFile39 As String = myfolder & "\temp39.out"
        Dim TempFile40 As String = myfolder & "\temp40.out"
        Dim TempFile41 As String = myfolder & "\temp41.out"
        Dim TempFile42 As String = myfolder & "\temp42.out"
        Dim TempFile43 As String = myfolder & "\temp43.out"
        Dim TempFile44 As String = myfolder & "\temp44.out"
        Dim TempFile45 As String = myfolder & "\temp45.out"
        Dim TempFile46 As String = myfolder & "\temp46.out"
        Dim TempFile47 As String = myfolder & "\temp47.out"
        ' Variables 48 to 50 hold the named files, so temp48.out, temp49.out and temp50.out are
        ' not in the set.
        Dim TempFile48 As String = myfolder & "\tempShear.out"
        Dim TempFile49 As String = myfolder & "\tempControlPoints.out"
        Dim TempFile50 As String = myfolder & "\tempPMCurve.out"
        Dim TempFile51 As String = myfolder & "\temp51.out"
        Dim TempFile52 As String = myfolder & "\temp52.out"
        Dim TempFile53 As String = myfolder & "\temp53.out"
        Dim TempFile54 As String = myfolder & "\temp54.out"
        Dim TempFile55 As String = myfolder & "\temp55.out"
        Dim TempFile56 As String = myfolder & "\temp56.out"
        Dim TempFile57 As String = myfolder & "\temp57.out"
        Dim TempFile58 As String = myfolder & "\temp58.out"
        Dim TempFile59 As String = myfolder & "\temp59.out"
        Dim TempFile60 As String = myfolder & "\temp60.out"
        ' Files 51 to 60 are deleted first, then 10 to 47, then the three named files. Each
        ' deletion is independent, so the order does not change the result.
        If File.Exists(TempFile51) Then
            My.Computer.FileSystem.DeleteFile(TempFile51)
        End If
        If File.Exists(TempFile52) Then
            My.Computer.FileSystem.DeleteFile(TempFile52)
        End If
        If File.Exists(TempFile53) Then
            My.Computer.FileSystem.DeleteFile(TempFile53)
        End If
        If File.Exists(TempFile54) Then
            My.Computer.FileSystem.DeleteFile(TempFile54)
        End If
        If File.Exists(TempFile55) Then
            My.Computer.FileSystem.DeleteFile(TempFile55)
        End If
        If File.Exists(TempFile56) Then
            My.Computer.FileSystem.DeleteFile(TempFile56)
        End If
        If File.Exists(TempFile57) Then
            My.Computer.FileSystem.DeleteFile(TempFile57)
        End If
        If File.Exists(TempFile58) Then
            My.Computer.FileSystem.DeleteFile(TempFile58)
        End If
        If File.Exists(TempFile59) Then
            My.Computer.FileSystem.DeleteFile(TempFile59)
        End If
        If File.Exists(TempFile60) Then
            My.Computer.FileSystem.DeleteFile(TempFile60)
        End If
        If File.Exists(TempFile10) Then
            My.Computer.FileSystem.DeleteFile(TempFile10)
        End If
        If File.Exists(TempFile11) Then
            My.Computer.FileSystem.DeleteFile(TempFile11)
        End If
        If File.Exists(TempFile12) Then
            My.Computer.FileSystem.DeleteFile(TempFile12)
        End If
        If File.Exists(TempFile13) Then
            My.Computer.FileSystem.DeleteFile(TempFile13)
        End If
        If File.Exists(TempFile14) Then
            My.Computer.FileSystem.DeleteFile(TempFile14)
        End If
        If File.Exists(TempFile15) Then
            My.Computer.FileSystem.DeleteFile(TempFile15)
        End If
        If File.Exists(TempFile16) Then
            My.Computer.FileSystem.DeleteFile(TempFile16)
        End If
        If File.Exists(TempFile17) Then
            My.Computer.FileSystem.DeleteFile(TempFile17)
        End If
        If File.Exists(TempFile18) Then
            My.Computer.FileSystem.DeleteFile(TempFile18)
        End If
        If File.Exists(TempFile19) Then
            My.Computer.FileSystem.DeleteFile(TempFile19)
        End If
        If File.Exists(TempFile20) Then
            My.Computer.FileSystem.DeleteFile(TempFile20)
        End If
        If File.Exists(TempFile21) Then
            My.Computer.FileSystem.DeleteFile(TempFile21)
        End If
        If File.Exists(TempFile22) Then
            My.Computer.FileSystem.DeleteFile(TempFile22)
        End If
        If File.Exists(TempFile23) Then
            My.Computer.FileSystem.DeleteFile(TempFile23)
        End If
        If File.Exists(TempFile24) Then
            My.Computer.FileSystem.DeleteFile(TempFile24)
        End If
        If File.Exists(TempFile25) Then
            My.Computer.FileSystem.DeleteFile(TempFile25)
        End If
        If File.Exists(TempFile26) Then
            My.Computer.FileSystem.DeleteFile(TempFile26)
        End If
        If File.Exists(TempFile27) Then
            My.Computer.FileSystem.DeleteFile(TempFile27)
        End If
        If File.Exists(TempFile28) Then
            My.Computer.FileSystem.DeleteFile(TempFile28)
        End If


        If File.Exists(TempFile29) Then
            My.Computer.FileSystem.DeleteFile(TempFile29)
        End If
        If File.Exists(TempFile30) Then
            My.Computer.FileSystem.DeleteFile(TempFile30)
        End If
        If File.Exists(TempFile31) Then
            My.Computer.FileSystem.DeleteFile(TempFile31)
        End If
        If File.Exists(TempFile32) Then
            My.Computer.FileSystem.DeleteFile(TempFile32)
        End If


        If File.Exists(TempFile33) Then
            My.Computer.FileSystem.DeleteFile(TempFile33)
        End If
        If File.Exists(TempFile34) Then
            My.Computer.FileSystem.DeleteFile(TempFile34)
        End If
        If File.Exists(TempFile35) Then
            My.Computer.FileSystem.DeleteFile(TempFile35)
        End If
        If File.Exists(TempFile36) Then
            My.Computer.FileSystem.DeleteFile(TempFile36)
        End If
        If File.Exists(TempFile37) Then
            My.Computer.FileSystem.DeleteFile(TempFile37)
        End If
        If File.Exists(TempFile38) Then
            My.Computer.FileSystem.DeleteFile(TempFile38)
        End If
        If File.Exists(TempFile39) Then
            My.Computer.FileSystem.DeleteFile(TempFile39)
        End If
        If File.Exists(TempFile40) Then
            My.Computer.FileSystem.DeleteFile(TempFile40)
        End If
        If File.Exists(TempFile41) Then
            My.Computer.FileSystem.DeleteFile(TempFile41)
        End If
        If File.Exists(TempFile42) Then
            My.Computer.FileSystem.DeleteFile(TempFile42)
        End If
        If File.Exists(TempFile43) Then
            My.Computer.FileSystem.DeleteFile(TempFile43)
        End If
        If File.Exists(TempFile44) Then
            My.Computer.FileSystem.DeleteFile(TempFile44)
        End If
        If File.Exists(TempFile45) Then
            My.Computer.FileSystem.DeleteFile(TempFile45)
        End If
        If File.Exists(TempFile46) Then
            My.Computer.FileSystem.DeleteFile(TempFile46)
        End If
        If File.Exists(TempFile47) Then
            My.Computer.FileSystem.DeleteFile(TempFile47)
        End If
        ' These three checks remove the named shear, control point and PM curve files.
        If File.Exists(TempFile48) Then
            My.Computer.FileSystem.DeleteFile(TempFile48)
        End If
        If File.Exists(TempFile49) Then
            My.Computer.FileSystem.DeleteFile(TempFile49)
        End If
        If File.Exists(TempFile50) Then
            My.Computer.FileSystem.DeleteFile(TempFile50)
        End If
    End Sub
End Class
