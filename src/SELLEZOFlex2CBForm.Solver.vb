' Runs an external console solver on the current form's data file and shows the solver's output in
' a child window. runFORTRAN builds the paths from the directory in Dialog17 and this form's
' caption, and deletes any old output file. It then starts INRESB3D.exe and types the directory,
' input name and output name into it as keystrokes. After the solver exits, it loads the output
' file line by line into OutputText's list box. It then calls tempFileCopy and, after that,
' tempFileDelete. tempFileCopy pairs each ComboBox path with the path at the same index in Form2's
' matching ComboBox. tempFileDelete removes a fixed set of temp*.out files from the same
' directory.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Threading
Imports System.Diagnostics
Partial Public Class SELLEZOFlex2CBForm

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds source paths for the second copy pass in tempFileCopy; item n is copied to item n of
    ''' Form2.ComboBox2.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds source paths for the first copy pass in tempFileCopy; item n is copied to item n of
    ''' Form2.ComboBox1.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

#Region "Methods"

    ''' <summary>
    ''' Runs the solver for this form, waits for it on the UI thread, then shows its output and
    ''' tidies the temporary files; the form stays hidden afterwards.
    ''' </summary>
    Private Sub runFORTRAN()

        Dim defaultDirectory As String
        Dim defaultInputFile As String
        Dim currentDirectory As String
        Dim currentInputFile As String
        Dim currentOutputFile As String
        Dim currentOutputFileLocationandName As String

        ' The caption doubles as the file base name; for example, directory C:\work and caption
        ' Beam1 give input Beam1.dat and output path C:\work\Beam1Out.dat.
        defaultDirectory = Dialog17.DirectoryTextBox.Text
        currentDirectory = Me.Text

        defaultInputFile = defaultDirectory & "\" & currentDirectory & ".dat"
        ' Only the bare file name is typed, because the directory is sent to the solver as its own
        ' first answer.
        currentInputFile = currentDirectory & ".dat"

        currentOutputFile = currentDirectory & "Out.dat"
        currentOutputFileLocationandName = defaultDirectory & "\" & currentDirectory & "Out.dat"

        ' Removing the old output means a run that writes nothing cannot show stale results; the
        ' read below then fails and reports the file as missing.
        If System.IO.File.Exists(currentOutputFileLocationandName) Then
            My.Computer.FileSystem.DeleteFile(currentOutputFileLocationandName)
        End If

        Dim ExampleProcess As Process
        ' The executable is looked up in the application's own folder, and the returned Process
        ' object is kept so the method can wait for it to exit.
        ExampleProcess = Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")

        ' SendKeys types into whatever window is in the foreground, so this pause gives the
        ' solver's console time to open and take focus; if another window has focus, the answers
        ' go there instead.
        Thread.Sleep(500)

        ' The solver receives three answers in this order: directory, input file name, output file
        ' name, each ended by Enter; escaping stops characters in paths from being read as
        ' SendKeys commands.
        SendKeys.SendWait(EscapeSendKeys(defaultDirectory) & "{ENTER}" & EscapeSendKeys(currentInputFile) & "{ENTER}" & EscapeSendKeys(currentOutputFile) & "{ENTER}")

        ' This blocks the UI thread until the solver ends, so this form does not repaint or
        ' respond meanwhile.
        ExampleProcess.WaitForExit()
        ExampleProcess.Dispose()

        ' Pauses briefly after the solver exits before the output file is opened.
        Thread.Sleep(500)

        ' Hides this form and shows the output window as an MDI child of Struct, with the full
        ' output path as its caption and in its text box.
        Me.Hide()
        OutputText.MdiParent = Struct
        OutputText.Show()
        OutputText.Text = currentOutputFileLocationandName
        OutputText.TextBox1.Text = currentOutputFileLocationandName
        Try
            ' The reader is opened before the list is cleared, so a missing file throws first and
            ' leaves the previous list contents in place; any exception during the read shows the
            ' same message.
            Using inFile As StreamReader = My.Computer.FileSystem.OpenTextFileReader(currentOutputFileLocationandName)
                OutputText.ListBox1.Items.Clear()
                Do While Not inFile.EndOfStream
                    OutputText.ListBox1.Items.Add(inFile.ReadLine)
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try

        ' Both steps run whether or not the output was read, and the copy runs before the
        ' deletion.
        tempFileCopy()
        tempFileDelete()

    End Sub

    ''' <summary>
    ''' Wraps each SendKeys special character in braces so that it is typed literally; for example,
    ''' "a+b{1}" becomes "a{+}b{{}1{}}".
    ''' </summary>
    Private Function EscapeSendKeys(ByVal value As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(value, "[+^%~(){}\[\]]", "{$0}")
    End Function

#End Region

#Region "Temp File Handling"

    ''' <summary>
    ''' Copies file pairs by index from this form's combo boxes to Form2's; Form2's lists need at
    ''' least as many items as this form's, because a missing index throws.
    ''' </summary>
    Private Sub tempFileCopy()

        Dim temp_files As Integer = ComboBox1.Items.Count
        If temp_files > 0 Then
            For n = 0 To temp_files - 1
                Dim file_copy_from As String = ComboBox1.Items(n).ToString
                Dim file_copy_to As String = Form2.ComboBox1.Items(n).ToString
                If System.IO.File.Exists(file_copy_to) Then
                    ' CopyFile is called without overwrite and throws if the destination exists,
                    ' so any old copy is removed first. A missing source is not copied.
                    My.Computer.FileSystem.DeleteFile(file_copy_to)
                    ' The old destination has already been deleted here, so a missing source
                    ' leaves no file at the destination at all.
                    If System.IO.File.Exists(file_copy_from) Then My.Computer.FileSystem.CopyFile(file_copy_from, file_copy_to)
                Else
                    If System.IO.File.Exists(file_copy_from) Then My.Computer.FileSystem.CopyFile(file_copy_from, file_copy_to)
                End If
                file_copy_from = ""
                file_copy_to = ""
            Next
        End If
        ' The shear lists follow the same rules as the first pass; testing for a nonzero count is
        ' equivalent to testing for a positive one, because Count cannot be negative.
        Dim temp_filesShear As Integer = ComboBox2.Items.Count
        If temp_filesShear <> 0 Then
            For n = 0 To temp_filesShear - 1
                Dim file_copy_fromShear As String = ComboBox2.Items(n).ToString
                Dim file_copy_toShear As String = Form2.ComboBox2.Items(n).ToString
                If System.IO.File.Exists(file_copy_toShear) Then
                    My.Computer.FileSystem.DeleteFile(file_copy_toShear)
                    If System.IO.File.Exists(file_copy_fromShear) Then My.Computer.FileSystem.CopyFile(file_copy_fromShear, file_copy_toShear)
                Else
                    If System.IO.File.Exists(file_copy_fromShear) Then My.Computer.FileSystem.CopyFile(file_copy_fromShear, file_copy_toShear)
                End If
                file_copy_fromShear = ""
                file_copy_toShear = ""
            Next
        End If


    End Sub

    ''' <summary>
    ''' Deletes temp10 to temp47, temp51 to temp60, tempShear, tempControlPoints and tempPMCurve
    ''' (all with the .out extension) from the chosen directory; files that do not exist are
    ''' skipped.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim temporary_directory As String
        Dim delete_file10 As String

        ' The directory is read again when this method runs, so if the text box has changed since
        ' the solver was started, the cleanup looks in the new directory.
        temporary_directory = Dialog17.DirectoryTextBox.Text

        delete_file10 = temporary_directory & "\temp10.out"
        Dim delete_file11 As String = temporary_directory & "\temp11.out"
        Dim delete_file12 As String = temporary_directory & "\temp12.out"
        Dim delete_file13 As String = temporary_directory & "\temp13.out"
        Dim delete_file14 As String = temporary_directory & "\temp14.out"
        Dim delete_file15 As String = temporary_directory & "\temp15.out"
        Dim delete_file16 As String = temporary_directory & "\temp16.out"
        Dim delete_file17 As String = temporary_directory & "\temp17.out"
        Dim delete_file18 As String = temporary_directory & "\temp18.out"
        Dim delete_file19 As String = temporary_directory & "\temp19.out"
        Dim delete_file20 As String = temporary_directory & "\temp20.out"
        Dim delete_file21 As String = temporary_directory & "\temp21.out"
        Dim delete_file22 As String = temporary_directory & "\temp22.out"
        Dim delete_file23 As String = temporary_directory & "\temp23.out"
        Dim delete_file24 As String = temporary_directory & "\temp24.out"
        Dim delete_file25 As String = temporary_directory & "\temp25.out"
        Dim delete_file26 As String = temporary_directory & "\temp26.out"
        Dim delete_file27 As String = temporary_directory & "\temp27.out"
        Dim delete_file28 As String = temporary_directory & "\temp28.out"
        Dim delete_file29 As String = temporary_directory & "\temp29.out"
        Dim delete_file30 As String = temporary_directory & "\temp30.out"
        Dim delete_file31 As String = temporary_directory & "\temp31.out"
        Dim delete_file32 As String = temporary_directory & "\temp32.out"
        Dim delete_file33 As String = temporary_directory & "\temp33.out"
        Dim delete_file34 As String = temporary_directory & "\temp34.out"
        Dim delete_file35 As String = temporary_directory & "\temp35.out"
        Dim delete_file36 As String = temporary_directory & "\temp36.out"
        Dim delete_file37 As String = temporary_directory & "\temp37.out"
        Dim delete_file38 As String = temporary_directory & "\temp38.out"
        Dim delete_file39 As String = temporary_directory & "\temp39.out"
        Dim delete_file40 As String = temporary_directory & "\temp40.out"
        Dim delete_file41 As String = temporary_directory & "\temp41.out"
        Dim delete_file42 As String = temporary_directory & "\temp42.out"
        Dim delete_file43 As String = temporary_directory & "\temp43.out"
        Dim delete_file44 As String = temporary_directory & "\temp44.out"
        Dim delete_file45 As String = temporary_directory & "\temp45.out"
        Dim delete_file46 As String = temporary_directory & "\temp46.out"
        Dim delete_file47 As String = temporary_directory & "\temp47.out"

        Dim delete_fileShear As String = temporary_directory & "\tempShear.out"
        Dim delete_fileControlPoints As String = temporary_directory & "\tempControlPoints.out"
        Dim delete_filePMCurve As String = temporary_directory & "\tempPMCurve.out"

        Dim delete_file51 As String
        Dim delete_file52 As String
        Dim delete_file53 As String
        Dim delete_file54 As String
        Dim delete_file55 As String
        Dim delete_file56 As String
        Dim delete_file57 As String
        Dim delete_file58 As String
        Dim delete_file59 As String
        Dim delete_file60 As String

        delete_file51 = temporary_directory & "\temp51.out"
        delete_file52 = temporary_directory & "\temp52.out"
        delete_file53 = temporary_directory & "\temp53.out"
        delete_file54 = temporary_directory & "\temp54.out"
        delete_file55 = temporary_directory & "\temp55.out"
        delete_file56 = temporary_directory & "\temp56.out"
        delete_file57 = temporary_directory & "\temp57.out"
        delete_file58 = temporary_directory & "\temp58.out"
        delete_file59 = temporary_directory & "\temp59.out"
        delete_file60 = temporary_directory & "\temp60.out"

        ' Each delete is guarded only by an existence check; a file that exists but cannot be
        ' deleted throws out of this method, and the remaining deletions are not attempted.
        If System.IO.File.Exists(delete_file51) Then
            My.Computer.FileSystem.DeleteFile(delete_file51)
        End If
        If System.IO.File.Exists(delete_file52) Then
            My.Computer.FileSystem.DeleteFile(delete_file52)
        End If
        If System.IO.File.Exists(delete_file53) Then
            My.Computer.FileSystem.DeleteFile(delete_file53)
        End If
        If System.IO.File.Exists(delete_file54) Then
            My.Computer.FileSystem.DeleteFile(delete_file54)
        End If
        If System.IO.File.Exists(delete_file55) Then
            My.Computer.FileSystem.DeleteFile(delete_file55)
        End If
        If System.IO.File.Exists(delete_file56) Then
            My.Computer.FileSystem.DeleteFile(delete_file56)
        End If
        If System.IO.File.Exists(delete_file57) Then
            My.Computer.FileSystem.DeleteFile(delete_file57)
        End If
        If System.IO.File.Exists(delete_file58) Then
            My.Computer.FileSystem.DeleteFile(delete_file58)
        End If
        If System.IO.File.Exists(delete_file59) Then
            My.Computer.FileSystem.DeleteFile(delete_file59)
        End If
        If System.IO.File.Exists(delete_file60) Then
            My.Computer.FileSystem.DeleteFile(delete_file60)
        End If

        ' The numbered files from temp10 to temp47 are removed after temp51 to temp60; each
        ' deletion is independent, so this order does not change the result.
        If System.IO.File.Exists(delete_file10) Then
            My.Computer.FileSystem.DeleteFile(delete_file10)
        End If
        If System.IO.File.Exists(delete_file11) Then
            My.Computer.FileSystem.DeleteFile(delete_file11)
        End If
        If System.IO.File.Exists(delete_file12) Then
            My.Computer.FileSystem.DeleteFile(delete_file12)
        End If
        If System.IO.File.Exists(delete_file13) Then
            My.Computer.FileSystem.DeleteFile(delete_file13)
        End If
        If System.IO.File.Exists(delete_file14) Then
            My.Computer.FileSystem.DeleteFile(delete_file14)
        End If
        If System.IO.File.Exists(delete_file15) Then
            My.Computer.FileSystem.DeleteFile(delete_file15)
        End If
        If System.IO.File.Exists(delete_file16) Then
            My.Computer.FileSystem.DeleteFile(delete_file16)
        End If
        If System.IO.File.Exists(delete_file17) Then
            My.Computer.FileSystem.DeleteFile(delete_file17)
        End If
        If System.IO.File.Exists(delete_file18) Then
            My.Computer.FileSystem.DeleteFile(delete_file18)
        End If
        If System.IO.File.Exists(delete_file19) Then
            My.Computer.FileSystem.DeleteFile(delete_file19)
        End If
        If System.IO.File.Exists(delete_file20) Then
            My.Computer.FileSystem.DeleteFile(delete_file20)
        End If
        If System.IO.File.Exists(delete_file21) Then
            My.Computer.FileSystem.DeleteFile(delete_file21)
        End If
        If System.IO.File.Exists(delete_file22) Then
            My.Computer.FileSystem.DeleteFile(delete_file22)
        End If
        If System.IO.File.Exists(delete_file23) Then
            My.Computer.FileSystem.DeleteFile(delete_file23)
        End If
        If System.IO.File.Exists(delete_file24) Then
            My.Computer.FileSystem.DeleteFile(delete_file24)
        End If
        If System.IO.File.Exists(delete_file25) Then
            My.Computer.FileSystem.DeleteFile(delete_file25)
        End If
        If System.IO.File.Exists(delete_file26) Then
            My.Computer.FileSystem.DeleteFile(delete_file26)
        End If
        If System.IO.File.Exists(delete_file27) Then
            My.Computer.FileSystem.DeleteFile(delete_file27)
        End If
        If System.IO.File.Exists(delete_file28) Then
            My.Computer.FileSystem.DeleteFile(delete_file28)
        End If
        If System.IO.File.Exists(delete_file29) Then
            My.Computer.FileSystem.DeleteFile(delete_file29)
        End If
        If System.IO.File.Exists(delete_file30) Then
            My.Computer.FileSystem.DeleteFile(delete_file30)
        End If
        If System.IO.File.Exists(delete_file31) Then
            My.Computer.FileSystem.DeleteFile(delete_file31)
        End If
        If System.IO.File.Exists(delete_file32) Then
            My.Computer.FileSystem.DeleteFile(delete_file32)
        End If
        If System.IO.File.Exists(delete_file33) Then
            My.Computer.FileSystem.DeleteFile(delete_file33)
        End If
        If System.IO.File.Exists(delete_file34) Then
            My.Computer.FileSystem.DeleteFile(delete_file34)
        End If
        If System.IO.File.Exists(delete_file35) Then
            My.Computer.FileSystem.DeleteFile(delete_file35)
        End If
        If System.IO.File.Exists(delete_file36) Then
            My.Computer.FileSystem.DeleteFile(delete_file36)
        End If
        If System.IO.File.Exists(delete_file37) Then
            My.Computer.FileSystem.DeleteFile(delete_file37)
        End If
        If System.IO.File.Exists(delete_file38) Then
            My.Computer.FileSystem.DeleteFile(delete_file38)
        End If
        If System.IO.File.Exists(delete_file39) Then
            My.Computer.FileSystem.DeleteFile(delete_file39)
        End If
        If System.IO.File.Exists(delete_file40) Then
            My.Computer.FileSystem.DeleteFile(delete_file40)
        End If
        If System.IO.File.Exists(delete_file41) Then
            My.Computer.FileSystem.DeleteFile(delete_file41)
        End If
        If System.IO.File.Exists(delete_file42) Then
            My.Computer.FileSystem.DeleteFile(delete_file42)
        End If
        If System.IO.File.Exists(delete_file43) Then
            My.Computer.FileSystem.DeleteFile(delete_file43)
        End If
        If System.IO.File.Exists(delete_file44) Then
            My.Computer.FileSystem.DeleteFile(delete_file44)
        End If
        If System.IO.File.Exists(delete_file45) Then
            My.Computer.FileSystem.DeleteFile(delete_file45)
        End If
        If System.IO.File.Exists(delete_file46) Then
            My.Computer.FileSystem.DeleteFile(delete_file46)
        End If
        If System.IO.File.Exists(delete_file47) Then
            My.Computer.FileSystem.DeleteFile(delete_file47)
        End If

        ' The three named files are removed last, after all the numbered ones.
        If System.IO.File.Exists(delete_fileShear) Then
            My.Computer.FileSystem.DeleteFile(delete_fileShear)
        End If

        If System.IO.File.Exists(delete_fileControlPoints) Then
            My.Computer.FileSystem.DeleteFile(delete_fileControlPoints)
        End If

        If System.IO.File.Exists(delete_filePMCurve) Then
            My.Computer.FileSystem.DeleteFile(delete_filePMCurve)
        End If

    End Sub


#End Region
End Class
