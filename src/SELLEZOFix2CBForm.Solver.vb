' Runs an external executable on the current model, shows its output, then moves and cleans up its
' scratch files. The working directory comes from Dialog17.DirectoryTextBox.Text and the base file
' name from this form's caption, and tempFileDelete uses the same directory. runFORTRAN starts the
' program and types the directory, input name and output name into it as keystrokes. It waits for
' the program to exit, then loads the output file line by line into OutputText, which is shown
' inside Struct. It then calls tempFileCopy and tempFileDelete in that order, so files are copied
' before the scratch files are deleted.
Partial Public Class SELLEZOFix2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every name is built from the directory text and the caption; for example, directory C:\work
    ''' and caption Beam1 give the input name Beam1.dat, the output name Beam1Out.dat and the result
    ''' path C:\work\Beam1Out.dat.
    ''' </summary>
    Private Sub runFORTRAN()
        Dim filetext2, filetext3 As String
        Dim filedir As String = Dialog17.DirectoryTextBox.Text
        Dim bfile As String = Me.Text
        filetext2 = filedir + "\" + bfile + ".dat"
        filetext3 = bfile + ".dat"
        Dim phandle As Process
        Dim filename As String = bfile + "Out.dat"
        Dim filetext4 As String = filedir + "\" + bfile + "Out.dat"

        ' Deleting the previous result first means an old output cannot be shown as if it were
        ' new; if the program writes nothing, the read below falls into the "File not found!"
        ' branch.
        If System.IO.File.Exists(filetext4) = True Then
            My.Computer.FileSystem.DeleteFile(filetext4)
        End If

        ' The executable is looked up in the application's own folder. The half-second pause gives
        ' its window time to appear, because SendKeys types into whatever window is in the
        ' foreground. If the program is not active yet, the keystrokes go to another window. The
        ' program receives the directory, then the input file name without its directory, then the
        ' output name, each ending with Enter.
        phandle = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + "\INRESB3D.exe")
        System.Threading.Thread.Sleep(500)
        ' Respond to all keystrokes at once with this command:
        System.Windows.Forms.SendKeys.SendWait(EscapeSendKeys(filedir) + "{ENTER}" + EscapeSendKeys(filetext3) + "{ENTER}" + EscapeSendKeys(filename) + "{ENTER}")
        ' Wait for the application to exit.
        phandle.WaitForExit()
        ' WaitForExit blocks this UI thread until the program closes, so the form cannot respond
        ' while the program runs; the handle is released as soon as the wait ends.
        phandle.Dispose()
        System.Threading.Thread.Sleep(500) 'Wait so file I/O finishes 500 = 0.5 seconds
        ' This form is hidden and OutputText is shown as a child of the Struct MDI window. The
        ' full output path goes into both its caption and TextBox1.
        Me.Hide()
        OutputText.MdiParent = Struct
        OutputText.Show()
        OutputText.Text = filetext4
        OutputText.TextBox1.Text = filetext4

        ' A missing file or folder gives the "File not found!" message; any other error shows its
        ' own message. The list is cleared before the file is opened, so if opening fails the list
        ' is left empty.
        OutputText.ListBox1.Items.Clear()
        Try

            Using MyReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(filetext4)

                ' Each line of the file becomes one list item, in file order; an empty file leaves
                ' the list empty and shows no message.
                Do Until MyReader.EndOfStream = True
                    OutputText.ListBox1.Items.Add(MyReader.ReadLine)
                Loop

            End Using

        Catch ex As Exception
            ' Both exception types cover a missing output file, for example when the program
            ' failed before writing it or the directory text is wrong.
            If TypeOf ex Is System.IO.FileNotFoundException OrElse TypeOf ex Is System.IO.DirectoryNotFoundException Then
                MsgBox("                      File not found!                  ")
            Else
                MsgBox(ex.Message)
            End If
        End Try

        ' Neither call is inside the Try above, so a failed copy or delete raises an error out of
        ' this method. A failure in tempFileCopy also means tempFileDelete never runs and the
        ' scratch files stay in the directory.
        tempFileCopy() 'copy all temp files to the form 2 box
        tempFileDelete()
    End Sub

    ''' <summary>
    ''' Wraps each character that SendKeys treats as special in braces so it is typed literally; for
    ''' example "C:\run(1)+a" becomes "C:\run{(}1{)}{+}a". Without this, a folder name with
    ''' parentheses or a plus sign would be sent as key codes.
    ''' </summary>
    Private Shared Function EscapeSendKeys(ByVal s As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(s, "[+^%~(){}\[\]]", "{$0}")
    End Function

    ''' <summary>
    ''' Pairs item i of this form's ComboBox1 with item i of Form2.ComboBox1 and copies the first
    ''' path to the second, then does the same for the two ComboBox2 lists. Item text is used as a
    ''' full file path. The Form2 lists must hold at least as many items as this form's lists, or
    ''' the index lookup throws. Empty lists copy nothing.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim fileDir As String
        Dim fileDir2 As String
        Dim mcount As Integer = ComboBox1.Items.Count
        If mcount > 0 Then
            Dim i1 As Integer
            For i1 = 0 To mcount - 1
                fileDir = ComboBox1.Items.Item(i1).ToString
                fileDir2 = Form2.ComboBox1.Items.Item(i1).ToString

                ' The existing target is deleted first because CopyFile without the overwrite flag
                ' throws when the destination exists; both branches end in the same copy. A
                ' missing source file throws from CopyFile.
                If System.IO.File.Exists(fileDir2) = True Then
                    My.Computer.FileSystem.DeleteFile(fileDir2)
                    My.Computer.FileSystem.CopyFile(fileDir, fileDir2)
                Else
                    My.Computer.FileSystem.CopyFile(fileDir, fileDir2)
                End If

                fileDir = ""
                fileDir2 = ""
            Next
        End If 'mcount>0
        Dim fileDir3 As String
        Dim fileDir4 As String
        Dim mcount2 As Integer = ComboBox2.Items.Count
        ' Count cannot be negative, so this test acts the same as the "> 0" test used for
        ' ComboBox1.
        If mcount2 <> 0 Then
            Dim i2 As Integer
            For i2 = 0 To mcount2 - 1
                fileDir3 = ComboBox2.Items.Item(i2).ToString
                fileDir4 = Form2.ComboBox2.Items.Item(i2).ToString

                ' Same delete-then-copy rule as the first loop, applied to the ComboBox2 pairs.
                If System.IO.File.Exists(fileDir4) = True Then
                    My.Computer.FileSystem.DeleteFile(fileDir4)
                    My.Computer.FileSystem.CopyFile(fileDir3, fileDir4)
                Else
                    My.Computer.FileSystem.CopyFile(fileDir3, fileDir4)
                End If

                fileDir3 = ""
                fileDir4 = ""
            Next
        End If 'mcount2<>0
    End Sub
    ''' <summary>
    ''' Deletes a fixed set of scratch files from the working directory: temp10 to temp47, temp51 to
    ''' temp60, tempShear, tempControlPoints and tempPMCurve, all with the .out extension. Each
    ''' delete is guarded by an existence check, so absent files are skipped silently.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim filedir As String = Dialog17.DirectoryTextBox.Text

        ' The names are joined to the directory with a single backslash, in the same way as the
        ' paths in runFORTRAN, so both methods address the same folder.
        Dim filetext1 As String = filedir + "\" + "temp10.out"
        Dim filetext2 As String = filedir + "\" + "temp11.out"
        Dim filetext3 As String = filedir + "\" + "temp12.out"
        Dim filetext4 As String = filedir + "\" + "temp13.out"
        Dim filetext5 As String = filedir + "\" + "temp14.out"
        Dim filetext6 As String = filedir + "\" + "temp15.out"
        Dim filetext7 As String = filedir + "\" + "temp16.out"
        Dim filetext8 As String = filedir + "\" + "temp17.out"
        Dim filetext9 As String = filedir + "\" + "temp18.out"
        Dim filetext10 As String = filedir + "\" + "temp19.out"
        Dim filetext11 As String = filedir + "\" + "temp20.out"
        Dim filetext12 As String = filedir + "\" + "temp21.out"
        Dim filetext13 As String = filedir + "\" + "temp22.out"
        Dim filetext14 As String = filedir + "\" + "temp23.out"
        Dim filetext15 As String = filedir + "\" + "temp24.out"
        Dim filetext16 As String = filedir + "\" + "temp25.out"
        Dim filetext17 As String = filedir + "\" + "temp26.out"
        Dim filetext18 As String = filedir + "\" + "temp27.out"
        Dim filetext19 As String = filedir + "\" + "temp28.out"
        Dim filetext20 As String = filedir + "\" + "temp29.out"
        Dim filetext21 As String = filedir + "\" + "temp30.out"
        Dim filetext22 As String = filedir + "\" + "temp31.out"
        Dim filetext23 As String = filedir + "\" + "temp32.out"
        Dim filetext24 As String = filedir + "\" + "temp33.out"
        Dim filetext25 As String = filedir + "\" + "temp34.out"
        Dim filetext26 As String = filedir + "\" + "temp35.out"
        Dim filetext27 As String = filedir + "\" + "temp36.out"
        Dim filetext28 As String = filedir + "\" + "temp37.out"
        Dim filetext29 As String = filedir + "\" + "temp38.out"
        Dim filetext30 As String = filedir + "\" + "temp39.out"
        Dim filetext31 As String = filedir + "\" + "temp40.out"
        Dim filetext32 As String = filedir + "\" + "temp41.out"
        Dim filetext33 As String = filedir + "\" + "temp42.out"
        Dim filetext34 As String = filedir + "\" + "temp43.out"
        Dim filetext35 As String = filedir + "\" + "temp44.out"
        Dim filetext36 As String = filedir + "\" + "temp45.out"
        Dim filetext37 As String = filedir + "\" + "temp46.out"
        Dim filetext38 As String = filedir + "\" + "temp47.out"
        Dim filetext39 As String = filedir + "\" + "tempShear.out"
        Dim filetext51 As String = filedir + "\" + "tempControlPoints.out"
        Dim filetext52 As String = filedir + "\" + "tempPMCurve.out"
        Dim filetext40, filetext41, filetext42, filetext43, filetext44 As String
        Dim filetext45, filetext46, filetext47, filetext48, filetext49 As String

        filetext40 = filedir + "\" + "temp51.out"
        filetext41 = filedir + "\" + "temp52.out"
        filetext42 = filedir + "\" + "temp53.out"
        filetext43 = filedir + "\" + "temp54.out"
        filetext44 = filedir + "\" + "temp55.out"
        filetext45 = filedir + "\" + "temp56.out"
        filetext46 = filedir + "\" + "temp57.out"
        filetext47 = filedir + "\" + "temp58.out"
        filetext48 = filedir + "\" + "temp59.out"
        filetext49 = filedir + "\" + "temp60.out"

        ' The temp51 to temp60 group is removed first, then temp10 to temp47, tempShear and the
        ' last two. If a delete throws, for example on a file still held open, every file after it
        ' in this order is left in place.
        If System.IO.File.Exists(filetext40) = True Then
            My.Computer.FileSystem.DeleteFile(filetext40)
        End If
        If System.IO.File.Exists(filetext41) = True Then
            My.Computer.FileSystem.DeleteFile(filetext41)
        End If
        If System.IO.File.Exists(filetext42) = True Then
            My.Computer.FileSystem.DeleteFile(filetext42)
        End If
        If System.IO.File.Exists(filetext43) = True Then
            My.Computer.FileSystem.DeleteFile(filetext43)
        End If
        If System.IO.File.Exists(filetext44) = True Then
            My.Computer.FileSystem.DeleteFile(filetext44)
        End If
        If System.IO.File.Exists(filetext45) = True Then
            My.Computer.FileSystem.DeleteFile(filetext45)
        End If
        If System.IO.File.Exists(filetext46) = True Then
            My.Computer.FileSystem.DeleteFile(filetext46)
        End If
        If System.IO.File.Exists(filetext47) = True Then
            My.Computer.FileSystem.DeleteFile(filetext47)
        End If
        If System.IO.File.Exists(filetext48) = True Then
            My.Computer.FileSystem.DeleteFile(filetext48)
        End If
        If System.IO.File.Exists(filetext49) = True Then
            My.Computer.FileSystem.DeleteFile(filetext49)
        End If

        If System.IO.File.Exists(filetext1) = True Then
            My.Computer.FileSystem.DeleteFile(filetext1)
        End If
        If System.IO.File.Exists(filetext2) = True Then
            My.Computer.FileSystem.DeleteFile(filetext2)
        End If
        If System.IO.File.Exists(filetext3) = True Then
            My.Computer.FileSystem.DeleteFile(filetext3)
        End If
        If System.IO.File.Exists(filetext4) = True Then
            My.Computer.FileSystem.DeleteFile(filetext4)
        End If
        If System.IO.File.Exists(filetext5) = True Then
            My.Computer.FileSystem.DeleteFile(filetext5)
        End If
        If System.IO.File.Exists(filetext6) = True Then
            My.Computer.FileSystem.DeleteFile(filetext6)
        End If
        If System.IO.File.Exists(filetext7) = True Then
            My.Computer.FileSystem.DeleteFile(filetext7)
        End If
        If System.IO.File.Exists(filetext8) = True Then
            My.Computer.FileSystem.DeleteFile(filetext8)
        End If
        If System.IO.File.Exists(filetext9) = True Then
            My.Computer.FileSystem.DeleteFile(filetext9)
        End If
        If System.IO.File.Exists(filetext10) = True Then
            My.Computer.FileSystem.DeleteFile(filetext10)
        End If
        If System.IO.File.Exists(filetext11) = True Then
            My.Computer.FileSystem.DeleteFile(filetext11)
        End If
        If System.IO.File.Exists(filetext12) = True Then
            My.Computer.FileSystem.DeleteFile(filetext12)
        End If
        If System.IO.File.Exists(filetext13) = True Then
            My.Computer.FileSystem.DeleteFile(filetext13)
        End If
        If System.IO.File.Exists(filetext14) = True Then
            My.Computer.FileSystem.DeleteFile(filetext14)
        End If
        If System.IO.File.Exists(filetext15) = True Then
            My.Computer.FileSystem.DeleteFile(filetext15)
        End If
        If System.IO.File.Exists(filetext16) = True Then
            My.Computer.FileSystem.DeleteFile(filetext16)
        End If
        If System.IO.File.Exists(filetext17) = True Then
            My.Computer.FileSystem.DeleteFile(filetext17)
        End If
        If System.IO.File.Exists(filetext18) = True Then
            My.Computer.FileSystem.DeleteFile(filetext18)
        End If
        If System.IO.File.Exists(filetext19) = True Then
            My.Computer.FileSystem.DeleteFile(filetext19)
        End If
        If System.IO.File.Exists(filetext20) = True Then
            My.Computer.FileSystem.DeleteFile(filetext20)
        End If
        If System.IO.File.Exists(filetext21) = True Then
            My.Computer.FileSystem.DeleteFile(filetext21)
        End If
        If System.IO.File.Exists(filetext22) = True Then
            My.Computer.FileSystem.DeleteFile(filetext22)
        End If
        If System.IO.File.Exists(filetext23) = True Then
            My.Computer.FileSystem.DeleteFile(filetext23)
        End If
        If System.IO.File.Exists(filetext24) = True Then
            My.Computer.FileSystem.DeleteFile(filetext24)
        End If
        If System.IO.File.Exists(filetext25) = True Then
            My.Computer.FileSystem.DeleteFile(filetext25)
        End If
        If System.IO.File.Exists(filetext26) = True Then
            My.Computer.FileSystem.DeleteFile(filetext26)
        End If
        If System.IO.File.Exists(filetext27) = True Then
            My.Computer.FileSystem.DeleteFile(filetext27)
        End If
        If System.IO.File.Exists(filetext28) = True Then
            My.Computer.FileSystem.DeleteFile(filetext28)
        End If
        If System.IO.File.Exists(filetext29) = True Then
            My.Computer.FileSystem.DeleteFile(filetext29)
        End If
        If System.IO.File.Exists(filetext30) = True Then
            My.Computer.FileSystem.DeleteFile(filetext30)
        End If
        If System.IO.File.Exists(filetext31) = True Then
            My.Computer.FileSystem.DeleteFile(filetext31)
        End If
        If System.IO.File.Exists(filetext32) = True Then
            My.Computer.FileSystem.DeleteFile(filetext32)
        End If
        If System.IO.File.Exists(filetext33) = True Then
            My.Computer.FileSystem.DeleteFile(filetext33)
        End If
        If System.IO.File.Exists(filetext34) = True Then
            My.Computer.FileSystem.DeleteFile(filetext34)
        End If
        If System.IO.File.Exists(filetext35) = True Then
            My.Computer.FileSystem.DeleteFile(filetext35)
        End If
        If System.IO.File.Exists(filetext36) = True Then
            My.Computer.FileSystem.DeleteFile(filetext36)
        End If
        If System.IO.File.Exists(filetext37) = True Then
            My.Computer.FileSystem.DeleteFile(filetext37)
        End If
        If System.IO.File.Exists(filetext38) = True Then
            My.Computer.FileSystem.DeleteFile(filetext38)
        End If
        If System.IO.File.Exists(filetext39) = True Then
            My.Computer.FileSystem.DeleteFile(filetext39)
        End If

        ' These two files sit after the numbered groups, so they are removed only if every earlier
        ' delete succeeded.
        If System.IO.File.Exists(filetext51) = True Then
            My.Computer.FileSystem.DeleteFile(filetext51)
        End If
        If System.IO.File.Exists(filetext52) = True Then
            My.Computer.FileSystem.DeleteFile(filetext52)
        End If
    End Sub
End Class
