' Runs an external program, INRESB3D.exe from the application folder, and feeds it three answers
' by simulated keystrokes: the working folder, the input file name and the output file name. It
' then waits for the program to exit, hides this form and lists the output file's lines in
' OutputText, shown as an MDI child of Struct. Two file steps follow: files named in this form's
' two combo boxes are copied to the entries at the same index in Form2's combo boxes, and a fixed
' set of temp*.out files is removed from the working folder. The folder in
' Dialog17.DirectoryTextBox and this form's caption are the shared inputs that every path is built
' from.
Option Strict Off
Option Explicit On

Partial Public Class SELLEZOFix5PHForm
    Inherits System.Windows.Forms.Form

#Region "Functions"


    ''' <summary>
    ''' Builds every file name from the folder text and the form caption. For example, folder
    ''' "C:\work" and caption "Beam" give the typed input name "Beam.dat", the typed output name
    ''' "BeamOut.dat" and the full output path "C:\work\BeamOut.dat". All paths are joined with a
    ''' literal backslash, so the folder text should not end with one.
    ''' </summary>
    Private Sub runFORTRAN()
        Dim sourcepath, strname, datName, outName As String

        sourcepath = Dialog17.DirectoryTextBox.Text
        strname = Me.Text
        datName = sourcepath & "\" & strname & ".dat"
        ' Only the bare file name is typed for the input, because the folder is sent to the
        ' program as a separate answer.
        outName = strname & ".dat"

        Dim thisProcess As Process

        Dim outputpath As String

        Dim fileoute As String
        fileoute = strname & "Out.dat"
        outputpath = sourcepath & "\" & strname & "Out.dat"

        Dim Exc As Exception

        ' The old output is removed first so that a run which writes nothing cannot display the
        ' previous results. In that case the read below fails and the "File not found" message is
        ' shown instead.
        If System.IO.File.Exists(outputpath) Then
            My.Computer.FileSystem.DeleteFile(outputpath)
        End If

        ' Process.Start returns the Process object, which is kept only so the code can wait for
        ' the program and then release it.
        thisProcess = Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")

        ' The half-second pause gives the program time to open its window. SendKeys types into
        ' whatever window has focus, so keys sent before the program is ready would be lost or go
        ' elsewhere.
        System.Threading.Thread.Sleep(500)

        ' The three answers go in a fixed order, each ended by ENTER: folder, input name, output
        ' name. Each one is escaped first so that characters such as + or ( in a path are typed as
        ' themselves.
        System.Windows.Forms.SendKeys.SendWait(escapeSendKeys(sourcepath) & "{ENTER}" & escapeSendKeys(outName) & "{ENTER}" & escapeSendKeys(fileoute) & "{ENTER}")

        ' WaitForExit blocks the UI thread, so this form does not respond until the program
        ' closes.
        thisProcess.WaitForExit()
        thisProcess.Dispose()

        ' A second pause is taken before the output file is opened for reading.
        System.Threading.Thread.Sleep(500)


        Me.Hide()

        'Show OutputText as an MDI child of Struct
        OutputText.MdiParent = Struct
        ' TextBox3 always receives the fixed text "steel" on this path.
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()
        ' The output window's caption and TextBox1 both show the full output path.
        OutputText.Text = outputpath
        OutputText.TextBox1.Text = outputpath

        Try
            ' The list is cleared first, then each line of the file becomes one ListBox item. The
            ' Using block closes the reader even if reading throws.
            Using oReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(outputpath)
                OutputText.ListBox1.Items.Clear()

                Do Until oReader.EndOfStream
                    OutputText.ListBox1.Items.Add(oReader.ReadLine())
                Loop
            End Using
        Catch Exc
            ' Any exception raised while opening or reading the file ends here with the same
            ' message. The method then carries on to the copy and delete steps.
            MsgBox("                      File not found!                  ")
        End Try

        ' The copy and delete steps run whether or not the output could be read.
        tempFileCopy()
        tempFileDelete()

    End Sub

    ''' <summary>
    ''' Wraps each character that SendKeys treats as a key code in braces so it is typed literally.
    ''' </summary>
    Private Function escapeSendKeys(ByVal text As String) As String
        ' The character class matches + ^ % ~ ( ) { } [ ] and "{$0}" wraps each match in braces.
        ' For example, "C:\a(1)+b" becomes "C:\a{(}1{)}{+}b".
        Return System.Text.RegularExpressions.Regex.Replace(text, "[+^%~(){}\[\]]", "{$0}")
    End Function

    ''' <summary>
    ''' Pairs files by position: item i of this form's ComboBox1 is copied to item i of
    ''' Form2.ComboBox1, and the same holds for the ComboBox2 lists. Form2's lists must have at
    ''' least as many items as this form's, because the same index is read from both.
    ''' </summary>
    Private Sub tempFileCopy()

        Dim iii, jjj, count1st, count2th As Integer
        Dim strFile, destinationFile As String
        Dim strTempFile2th, destinationFile2th As String

        'Copy files of input controls "ComboBox1" and "ComboBox2" to the paths listed in Form2

        count1st = ComboBox1.Items.Count

        ' An empty list skips the loop entirely.
        If count1st > 0 Then


            For iii = 0 To count1st - 1

                strFile = ComboBox1.Items(iii).ToString
                destinationFile = Form2.ComboBox1.Items(iii).ToString

                ' An existing target is deleted first because CopyFile with two arguments does not
                ' overwrite and throws if the destination exists. If the source file is missing,
                ' CopyFile throws and nothing here catches it.
                If System.IO.File.Exists(destinationFile) Then

                    My.Computer.FileSystem.DeleteFile(destinationFile)
                    My.Computer.FileSystem.CopyFile(strFile, destinationFile)

                Else
                    My.Computer.FileSystem.CopyFile(strFile, destinationFile)
                End If


                strFile = ""
                destinationFile = ""

            Next

        End If

        ' The second list repeats the same copy rule. The test "<> 0" acts like "> 0" because
        ' Count cannot be negative.
        count2th = ComboBox2.Items.Count

        If count2th <> 0 Then
            For jjj = 0 To count2th - 1

                strTempFile2th = ComboBox2.Items(jjj).ToString
                destinationFile2th = Form2.ComboBox2.Items(jjj).ToString


                If System.IO.File.Exists(destinationFile2th) Then
                    My.Computer.FileSystem.DeleteFile(destinationFile2th)
                    My.Computer.FileSystem.CopyFile(strTempFile2th, destinationFile2th)
                Else
                    My.Computer.FileSystem.CopyFile(strTempFile2th, destinationFile2th)
                End If


                strTempFile2th = ""
                destinationFile2th = ""
            Next

        End If


    End Sub

    ''' <summary>
    ''' Removes 51 scratch files from the working folder: temp10.out through temp47.out, temp51.out
    ''' through temp60.out, and tempShear.out, tempControlPoints.out and tempPMCurve.out. Each one
    ''' is checked before deletion, so files that were never written are skipped without error.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim tempFile10th, tempFile11th, tempFile12th, tempFile13th, tempFile14th, tempFile15th As String
        Dim tempFile16th, tempFile17th, tempFile18th, tempFile19th, tempFile20th, tempFile21th As String
        Dim tempFile22th, tempFile23th, tempFile24th, tempFile25th, tempFile26th, tempFile27th As String
        Dim tempFile28th, tempFile29th, tempFile30th, tempFile31th, tempFile32th, tempFile33th As String
        Dim tempFile34th, tempFile35th, tempFile36th, tempFile37th, tempFile38th, tempFile39th As String
        Dim tempFile40th, tempFile41th, tempFile42th, tempFile43th, tempFile44th, tempFile45th As String
        Dim tempFile46th, tempFile47th, tempFileShear, tempFileControlPoints, tempFilePMCurve As String


        Dim strTempFile1st, strTempFile2nd, strTempFile3rd, strTempFile4th, strTempFile5th, strTempFile6th, strTempFile7th, strTempFile8th, strTempFile9th, strTempFile10th As String
        Dim outputPath As String

        ' This is the same folder that runFORTRAN passed to the external program.
        outputPath = Dialog17.DirectoryTextBox.Text

        ' In this group the name number matches the file number, so tempFile10th is temp10.out.
        tempFile10th = outputPath & "\temp10.out"
        tempFile11th = outputPath & "\temp11.out"
        tempFile12th = outputPath & "\temp12.out"
        tempFile13th = outputPath & "\temp13.out"
        tempFile14th = outputPath & "\temp14.out"
        tempFile15th = outputPath & "\temp15.out"
        tempFile16th = outputPath & "\temp16.out"
        tempFile17th = outputPath & "\temp17.out"
        tempFile18th = outputPath & "\temp18.out"
        tempFile19th = outputPath & "\temp19.out"
        tempFile20th = outputPath & "\temp20.out"
        tempFile21th = outputPath & "\temp21.out"
        tempFile22th = outputPath & "\temp22.out"
        tempFile23th = outputPath & "\temp23.out"
        tempFile24th = outputPath & "\temp24.out"
        tempFile25th = outputPath & "\temp25.out"
        tempFile26th = outputPath & "\temp26.out"
        tempFile27th = outputPath & "\temp27.out"
        tempFile28th = outputPath & "\temp28.out"
        tempFile29th = outputPath & "\temp29.out"
        tempFile30th = outputPath & "\temp30.out"
        tempFile31th = outputPath & "\temp31.out"
        tempFile32th = outputPath & "\temp32.out"
        tempFile33th = outputPath & "\temp33.out"
        tempFile34th = outputPath & "\temp34.out"
        tempFile35th = outputPath & "\temp35.out"
        tempFile36th = outputPath & "\temp36.out"
        tempFile37th = outputPath & "\temp37.out"
        tempFile38th = outputPath & "\temp38.out"
        tempFile39th = outputPath & "\temp39.out"
        tempFile40th = outputPath & "\temp40.out"
        tempFile41th = outputPath & "\temp41.out"
        tempFile42th = outputPath & "\temp42.out"
        tempFile43th = outputPath & "\temp43.out"
        tempFile44th = outputPath & "\temp44.out"
        tempFile45th = outputPath & "\temp45.out"
        tempFile46th = outputPath & "\temp46.out"
        tempFile47th = outputPath & "\temp47.out"


        ' These three files have fixed names rather than numbers.
        tempFileShear = outputPath & "\tempShear.out"
        tempFileControlPoints = outputPath & "\tempControlPoints.out"
        tempFilePMCurve = outputPath & "\tempPMCurve.out"

        ' In this group the name does not match the file number: strTempFileN is temp(50+N).out.
        ' For example, strTempFile1st is temp51.out and strTempFile10th is temp60.out.
        strTempFile1st = outputPath & "\temp51.out"
        strTempFile2nd = outputPath & "\temp52.out"
        strTempFile3rd = outputPath & "\temp53.out"
        strTempFile4th = outputPath & "\temp54.out"
        strTempFile5th = outputPath & "\temp55.out"
        strTempFile6th = outputPath & "\temp56.out"
        strTempFile7th = outputPath & "\temp57.out"
        strTempFile8th = outputPath & "\temp58.out"
        strTempFile9th = outputPath & "\temp59.out"
        strTempFile10th = outputPath & "\temp60.out"

        ' The Exists check avoids the exception that DeleteFile raises for a missing file. Since
        ' the files do not depend on each other, the order of these blocks does not matter.
        If System.IO.File.Exists(strTempFile1st) Then
            My.Computer.FileSystem.DeleteFile(strTempFile1st)
        End If

        If System.IO.File.Exists(strTempFile2nd) Then
            My.Computer.FileSystem.DeleteFile(strTempFile2nd)
        End If

        If System.IO.File.Exists(strTempFile3rd) Then
            My.Computer.FileSystem.DeleteFile(strTempFile3rd)
        End If

        If System.IO.File.Exists(strTempFile4th) Then
            My.Computer.FileSystem.DeleteFile(strTempFile4th)
        End If

        If System.IO.File.Exists(strTempFile5th) Then
            My.Computer.FileSystem.DeleteFile(strTempFile5th)
        End If

        If System.IO.File.Exists(strTempFile6th) Then
            My.Computer.FileSystem.DeleteFile(strTempFile6th)
        End If

        If System.IO.File.Exists(strTempFile7th) Then
            My.Computer.FileSystem.DeleteFile(strTempFile7th)
        End If

        If System.IO.File.Exists(strTempFile8th) Then
            My.Computer.FileSystem.DeleteFile(strTempFile8th)
        End If

        If System.IO.File.Exists(strTempFile9th) Then
            My.Computer.FileSystem.DeleteFile(strTempFile9th)
        End If

        If System.IO.File.Exists(strTempFile10th) Then
            My.Computer.FileSystem.DeleteFile(strTempFile10th)
        End If

        ' The numbered group temp10 to temp47 starts here.
        If System.IO.File.Exists(tempFile10th) Then
            My.Computer.FileSystem.DeleteFile(tempFile10th)
        End If

        If System.IO.File.Exists(tempFile11th) Then
            My.Computer.FileSystem.DeleteFile(tempFile11th)
        End If

        If System.IO.File.Exists(tempFile12th) Then
            My.Computer.FileSystem.DeleteFile(tempFile12th)
        End If

        If System.IO.File.Exists(tempFile13th) Then
            My.Computer.FileSystem.DeleteFile(tempFile13th)
        End If


        If System.IO.File.Exists(tempFile14th) Then
            My.Computer.FileSystem.DeleteFile(tempFile14th)
        End If

        If System.IO.File.Exists(tempFile15th) Then
            My.Computer.FileSystem.DeleteFile(tempFile15th)
        End If

        If System.IO.File.Exists(tempFile16th) Then
            My.Computer.FileSystem.DeleteFile(tempFile16th)
        End If

        If System.IO.File.Exists(tempFile17th) Then
            My.Computer.FileSystem.DeleteFile(tempFile17th)
        End If

        If System.IO.File.Exists(tempFile18th) Then
            My.Computer.FileSystem.DeleteFile(tempFile18th)
        End If

        If System.IO.File.Exists(tempFile19th) Then
            My.Computer.FileSystem.DeleteFile(tempFile19th)
        End If

        If System.IO.File.Exists(tempFile20th) Then
            My.Computer.FileSystem.DeleteFile(tempFile20th)
        End If

        If System.IO.File.Exists(tempFile21th) Then
            My.Computer.FileSystem.DeleteFile(tempFile21th)
        End If

        If System.IO.File.Exists(tempFile22th) Then
            My.Computer.FileSystem.DeleteFile(tempFile22th)
        End If

        If System.IO.File.Exists(tempFile23th) Then
            My.Computer.FileSystem.DeleteFile(tempFile23th)
        End If

        If System.IO.File.Exists(tempFile24th) Then
            My.Computer.FileSystem.DeleteFile(tempFile24th)
        End If

        If System.IO.File.Exists(tempFile25th) Then
            My.Computer.FileSystem.DeleteFile(tempFile25th)
        End If

        If System.IO.File.Exists(tempFile26th) Then
            My.Computer.FileSystem.DeleteFile(tempFile26th)
        End If

        If System.IO.File.Exists(tempFile27th) Then
            My.Computer.FileSystem.DeleteFile(tempFile27th)
        End If

        If System.IO.File.Exists(tempFile28th) Then
            My.Computer.FileSystem.DeleteFile(tempFile28th)
        End If

        If System.IO.File.Exists(tempFile29th) Then
            My.Computer.FileSystem.DeleteFile(tempFile29th)
        End If

        If System.IO.File.Exists(tempFile30th) Then
            My.Computer.FileSystem.DeleteFile(tempFile30th)
        End If

        If System.IO.File.Exists(tempFile31th) Then
            My.Computer.FileSystem.DeleteFile(tempFile31th)
        End If

        If System.IO.File.Exists(tempFile32th) Then
            My.Computer.FileSystem.DeleteFile(tempFile32th)
        End If

        If System.IO.File.Exists(tempFile33th) Then
            My.Computer.FileSystem.DeleteFile(tempFile33th)
        End If

        If System.IO.File.Exists(tempFile34th) Then
            My.Computer.FileSystem.DeleteFile(tempFile34th)
        End If

        If System.IO.File.Exists(tempFile35th) Then
            My.Computer.FileSystem.DeleteFile(tempFile35th)
        End If

        If System.IO.File.Exists(tempFile36th) Then
            My.Computer.FileSystem.DeleteFile(tempFile36th)
        End If

        If System.IO.File.Exists(tempFile37th) Then
            My.Computer.FileSystem.DeleteFile(tempFile37th)
        End If

        If System.IO.File.Exists(tempFile38th) Then
            My.Computer.FileSystem.DeleteFile(tempFile38th)
        End If

        If System.IO.File.Exists(tempFile39th) Then
            My.Computer.FileSystem.DeleteFile(tempFile39th)
        End If


        If System.IO.File.Exists(tempFile40th) Then
            My.Computer.FileSystem.DeleteFile(tempFile40th)
        End If

        If System.IO.File.Exists(tempFile41th) Then
            My.Computer.FileSystem.DeleteFile(tempFile41th)
        End If

        If System.IO.File.Exists(tempFile42th) Then
            My.Computer.FileSystem.DeleteFile(tempFile42th)
        End If

        If System.IO.File.Exists(tempFile43th) Then
            My.Computer.FileSystem.DeleteFile(tempFile43th)
        End If

        If System.IO.File.Exists(tempFile44th) Then
            My.Computer.FileSystem.DeleteFile(tempFile44th)
        End If

        If System.IO.File.Exists(tempFile45th) Then
            My.Computer.FileSystem.DeleteFile(tempFile45th)
        End If


        If System.IO.File.Exists(tempFile46th) Then
            My.Computer.FileSystem.DeleteFile(tempFile46th)
        End If

        If System.IO.File.Exists(tempFile47th) Then
            My.Computer.FileSystem.DeleteFile(tempFile47th)
        End If

        ' The three fixed-name files are removed last.
        If System.IO.File.Exists(tempFileShear) Then
            My.Computer.FileSystem.DeleteFile(tempFileShear)
        End If

        If System.IO.File.Exists(tempFileControlPoints) Then
            My.Computer.FileSystem.DeleteFile(tempFileControlPoints)
        End If

        If System.IO.File.Exists(tempFilePMCurve) Then
            My.Computer.FileSystem.DeleteFile(tempFilePMCurve)
        End If


    End Sub

#End Region

End Class
