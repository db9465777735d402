' Runs the external program INRESB3D.exe for the current project and shows what it wrote. It types
' the project's directory and file names into that program as simulated keystrokes, waits for it
' to exit, then loads its output file line by line into the OutputText form. runFORTRAN drives the
' whole sequence and calls tempFileCopy and then tempFileDelete at its end, so those two steps
' always follow the run. The directory comes from Dialog17.DirectoryTextBox and the project name
' from this form's caption, and each path is built by joining them with a backslash. tempFileCopy
' pairs ComboBox1 and ComboBox2 entries by index with the entries of Form2's combo boxes.
Imports System.IO

Partial Public Class SELLEZOFix5PDHForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds source file paths; tempFileCopy copies entry i over the path at index i of
    ''' Form2.ComboBox2.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds source file paths; tempFileCopy copies entry i over the path at index i of
    ''' Form2.ComboBox1.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Starts the solver, feeds it three entries, blocks until it exits, then hides this form and
    ''' shows the output in OutputText. For example, directory C:\Work and caption Beam1 give the
    ''' input entry Beam1.dat and the output file C:\Work\Beam1Out.dat.
    ''' </summary>
    Private Sub runFORTRAN()
        Dim drcty As String
        Dim prjct As String
        Dim path As String
        Dim path4 As String

        ' The directory is read from Dialog17 at call time, so that dialog must already hold the
        ' project directory when this runs.
        drcty = Dialog17.DirectoryTextBox.Text
        ' The project name is this form's caption, so changing the caption changes every file name
        ' built below.
        prjct = Me.Text
        path = drcty & "\" & prjct & ".dat"
        ' The input entry is the bare file name; the directory is given to the solver as its own,
        ' earlier entry.
        path4 = prjct & ".dat"

        Dim fileName As String
        Dim solverProcess As Process
        Dim outputExists As Boolean
        Dim path1Out As String

        ' fileName is the bare output name typed to the solver, while path1Out is the same file
        ' with the directory, used for deleting and reading it here.
        fileName = prjct & "Out.dat"
        path1Out = drcty & "\" & prjct & "Out.dat"
        ' Output left by an earlier run is removed first, so the file read below can only come
        ' from this run, or be missing if this run wrote none.
        outputExists = File.Exists(path1Out)
        If outputExists = True Then
            My.Computer.FileSystem.DeleteFile(path1Out)
        End If
        ' The executable is expected in the application's own folder; Process.Start throws if it
        ' cannot start it, and that exception reaches the caller.
        solverProcess = Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")
        ' SendKeys types into whichever window has focus at that moment, so this pause lets the
        ' new process open its window before the keystrokes are sent.
        Threading.Thread.Sleep(500)
        ' The three entries must follow the order of the solver's prompts: directory, input file,
        ' output file. Characters that SendKeys reads as key codes (+ ^ % ~ ( ) { } [ ]) are sent in
        ' braces, so they are typed as they are.
        SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(drcty & vbLf & path4 & vbLf & fileName & vbLf, "[+^%~(){}\[\]]", "{$0}").Replace(vbLf, "{ENTER}"))
        ' WaitForExit blocks the UI thread, so this form neither repaints nor responds until the
        ' solver closes.
        solverProcess.WaitForExit()
        ' Only the process handle is released here; the solver's exit code is never read.
        solverProcess.Dispose()
        Threading.Thread.Sleep(500)
        ' This form hides first; OutputText then opens as an MDI child inside Struct, which is set
        ' before Show.
        Me.Hide()

        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()
        ' The window caption and TextBox1 both carry the full output path, so the user can see
        ' which file is listed.
        OutputText.Text = path1Out
        OutputText.TextBox1.Text = path1Out
        Try
            ' The list is cleared only after the file opens, so if opening fails the list keeps
            ' its earlier contents and the message box appears instead.
            Using sr As StreamReader = My.Computer.FileSystem.OpenTextFileReader(path1Out)
                OutputText.ListBox1.Items.Clear()
                ' Each line of the file becomes one list item, in file order.
                Do While Not sr.EndOfStream
                    OutputText.ListBox1.Items.Add(sr.ReadLine)
                Loop
            End Using
        Catch ex As Exception
            ' Any exception raised while opening or reading ends up here, not only a missing file;
            ' lines already added stay in the list.
            MsgBox("                      File not found!                  ")
        End Try

        ' Copying and cleanup run whether or not the output was read, and copying always comes
        ' before the temp files are deleted.
        tempFileCopy()
        tempFileDelete()

    End Sub

    ''' <summary>
    ''' Copies each path listed in ComboBox1 to the path at the same index in Form2.ComboBox1, then
    ''' does the same for ComboBox2 and Form2.ComboBox2. Each Form2 list must have at least as many
    ''' entries as its local partner, or the indexing throws ArgumentOutOfRangeException. For
    ''' example, ComboBox1 holding a.out and b.out copies a.out to Form2's entry 0 and b.out to its
    ''' entry 1.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim intCount As Integer
        Dim intCount2 As Integer
        Dim i As Integer
        Dim i2 As Integer
        Dim file1 As String
        Dim file2 As String

        intCount = ComboBox1.Items.Count
        ' With an empty list the loop is skipped and nothing is copied.
        If intCount > 0 Then
            For i = 0 To intCount - 1
                file1 = ComboBox1.Items(i).ToString
                file2 = Form2.ComboBox1.Items(i).ToString

                ' CopyFile without the overwrite flag throws when the target exists, so an
                ' existing target is deleted first; a missing source still throws and stops the
                ' remaining copies.
                If File.Exists(file2) Then
                    My.Computer.FileSystem.DeleteFile(file2)
                    My.Computer.FileSystem.CopyFile(file1, file2)
                Else
                    My.Computer.FileSystem.CopyFile(file1, file2)
                End If

                file1 = ""
                file2 = ""
            Next
        End If

        intCount2 = ComboBox2.Items.Count
        ' This group works the same as the first; testing Not = 0 matches testing > 0, since a
        ' count is never negative.
        If Not intCount2 = 0 Then
            For i2 = 0 To intCount2 - 1
                file1 = ComboBox2.Items(i2).ToString
                file2 = Form2.ComboBox2.Items(i2).ToString

                If File.Exists(file2) Then
                    My.Computer.FileSystem.DeleteFile(file2)
                    My.Computer.FileSystem.CopyFile(file1, file2)
                Else
                    My.Computer.FileSystem.CopyFile(file1, file2)
                End If

                file1 = ""
                file2 = ""
            Next
        End If

    End Sub

    ''' <summary>
    ''' Removes a fixed set of scratch files from the project directory: temp10.out through
    ''' temp47.out, temp51.out through temp60.out, tempShear.out, tempControlPoints.out and
    ''' tempPMCurve.out. Each file is deleted only if present, so absent files are skipped silently.
    ''' A file that exists but cannot be deleted throws and leaves every file after it in place.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim drcty As String
        Dim path90 As String
        Dim path105 As String
        Dim path106 As String
        Dim path107 As String
        Dim path108 As String
        Dim path109 As String
        Dim path110 As String
        Dim path111 As String
        Dim path111A As String
        Dim path111B As String
        Dim path111C As String
        Dim path112 As String
        Dim path113 As String
        Dim path114 As String
        Dim path115 As String
        Dim path116 As String
        Dim path117 As String
        Dim path118 As String
        Dim path119 As String
        Dim path120 As String
        Dim path121 As String
        Dim path122 As String
        Dim path123 As String
        Dim path124 As String
        Dim path125 As String
        Dim path126 As String
        Dim path127 As String
        Dim path128 As String
        Dim path129 As String
        Dim path130 As String
        Dim path131 As String
        Dim path131A As String
        Dim path131B As String
        Dim path16 As String
        Dim path17 As String
        Dim path18 As String
        Dim path19 As String
        Dim path20 As String
        Dim path21 As String
        Dim ound19 As Boolean

        ' This is the same directory source runFORTRAN uses, so the deletion targets the folder
        ' the solver was given.
        drcty = Dialog17.DirectoryTextBox.Text

        ' The variable names do not follow the file numbers; for example, path90 is temp10.out and
        ' path16 is temp43.out.
        path90 = drcty & "\" & "temp10.out"
        path105 = drcty & "\" & "temp11.out"
        path106 = drcty & "\" & "temp12.out"
        path107 = drcty & "\" & "temp13.out"
        path108 = drcty & "\" & "temp14.out"
        path109 = drcty & "\" & "temp15.out"
        path110 = drcty & "\" & "temp16.out"
        path111 = drcty & "\" & "temp17.out"
        path111A = drcty & "\" & "temp18.out"
        path111B = drcty & "\" & "temp19.out"
        path111C = drcty & "\" & "temp20.out"
        path112 = drcty & "\" & "temp21.out"
        path113 = drcty & "\" & "temp22.out"
        path114 = drcty & "\" & "temp23.out"
        path115 = drcty & "\" & "temp24.out"
        path116 = drcty & "\" & "temp25.out"
        path117 = drcty & "\" & "temp26.out"
        path118 = drcty & "\" & "temp27.out"
        path119 = drcty & "\" & "temp28.out"
        path120 = drcty & "\" & "temp29.out"
        path121 = drcty & "\" & "temp30.out"
        path122 = drcty & "\" & "temp31.out"
        path123 = drcty & "\" & "temp32.out"
        path124 = drcty & "\" & "temp33.out"
        path125 = drcty & "\" & "temp34.out"
        path126 = drcty & "\" & "temp35.out"
        path127 = drcty & "\" & "temp36.out"
        path128 = drcty & "\" & "temp37.out"
        path129 = drcty & "\" & "temp38.out"
        path130 = drcty & "\" & "temp39.out"
        path131 = drcty & "\" & "temp40.out"
        path131A = drcty & "\" & "temp41.out"
        path131B = drcty & "\" & "temp42.out"
        path16 = drcty & "\" & "temp43.out"
        path17 = drcty & "\" & "temp44.out"
        path18 = drcty & "\" & "temp45.out"
        path19 = drcty & "\" & "temp46.out"
        path20 = drcty & "\" & "temp47.out"
        path21 = drcty & "\" & "tempShear.out"

        Dim path208 As String
        Dim path209 As String
        path208 = drcty & "\" & "tempControlPoints.out"
        path209 = drcty & "\" & "tempPMCurve.out"

        Dim path210 As String
        Dim path211 As String
        Dim path212 As String
        Dim path213 As String
        Dim path214 As String
        Dim path215 As String
        Dim path216 As String
        Dim path217 As String
        Dim path218 As String
        Dim path219 As String
        path210 = drcty & "\" & "temp51.out"
        path211 = drcty & "\" & "temp52.out"
        path212 = drcty & "\" & "temp53.out"
        path213 = drcty & "\" & "temp54.out"
        path214 = drcty & "\" & "temp55.out"
        path215 = drcty & "\" & "temp56.out"
        path216 = drcty & "\" & "temp57.out"
        path217 = drcty & "\" & "temp58.out"
        path218 = drcty & "\" & "temp59.out"
        path219 = drcty & "\" & "temp60.out"

        ' The temp51 to temp60 group goes first, then temp10 to temp47 and tempShear, then the two
        ' named files; the order matters only when a deletion throws, since later files then
        ' remain.
        ound19 = File.Exists(path210)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path210)
        End If
        ound19 = File.Exists(path211)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path211)
        End If
        ound19 = File.Exists(path212)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path212)
        End If
        ound19 = File.Exists(path213)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path213)
        End If
        ound19 = File.Exists(path214)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path214)
        End If
        ound19 = File.Exists(path215)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path215)
        End If
        ound19 = File.Exists(path216)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path216)
        End If
        ound19 = File.Exists(path217)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path217)
        End If
        ound19 = File.Exists(path218)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path218)
        End If
        ound19 = File.Exists(path219)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path219)
        End If
        ound19 = File.Exists(path90)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path90)
        End If
        ound19 = File.Exists(path105)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path105)
        End If
        ound19 = File.Exists(path106)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path106)
        End If
        ound19 = File.Exists(path107)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path107)
        End If
        ound19 = File.Exists(path108)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path108)
        End If
        ound19 = File.Exists(path109)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path109)
        End If
        ound19 = File.Exists(path110)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path110)
        End If
        ound19 = File.Exists(path111)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path111)
        End If
        ound19 = File.Exists(path111A)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path111A)
        End If
        ound19 = File.Exists(path111B)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path111B)
        End If
        ound19 = File.Exists(path111C)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path111C)
        End If
        ound19 = File.Exists(path112)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path112)
        End If
        ound19 = File.Exists(path113)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path113)
        End If
        ound19 = File.Exists(path114)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path114)
        End If
        ound19 = File.Exists(path115)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path115)
        End If
        ound19 = File.Exists(path116)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path116)
        End If
        ound19 = File.Exists(path117)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path117)
        End If
        ound19 = File.Exists(path118)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path118)
        End If
        ound19 = File.Exists(path119)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path119)
        End If
        ound19 = File.Exists(path120)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path120)
        End If
        ound19 = File.Exists(path121)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path121)
        End If
        ound19 = File.Exists(path122)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path122)
        End If
        ound19 = File.Exists(path123)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path123)
        End If
        ound19 = File.Exists(path124)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path124)
        End If
        ound19 = File.Exists(path125)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path125)
        End If
        ound19 = File.Exists(path126)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path126)
        End If
        ound19 = File.Exists(path127)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path127)
        End If
        ound19 = File.Exists(path128)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path128)
        End If
        ound19 = File.Exists(path129)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path129)
        End If
        ound19 = File.Exists(path130)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path130)
        End If
        ound19 = File.Exists(path131)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path131)
        End If
        ound19 = File.Exists(path131A)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path131A)
        End If
        ound19 = File.Exists(path131B)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path131B)
        End If
        ound19 = File.Exists(path16)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path16)
        End If
        ound19 = File.Exists(path17)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path17)
        End If
        ound19 = File.Exists(path18)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path18)
        End If
        ound19 = File.Exists(path19)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path19)
        End If
        ound19 = File.Exists(path20)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path20)
        End If
        ound19 = File.Exists(path21)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path21)
        End If

        ound19 = File.Exists(path208)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path208)
        End If
        ound19 = File.Exists(path209)
        If ound19 = True Then
            My.Computer.FileSystem.DeleteFile(path209)
        End If

    End Sub

End Class
