' Runs the external program INRESB3D.exe on this form's input file, then shows the program's
' output and tidies the working directory. runFORTRAN builds the input and output file names from
' the directory in Dialog17 and from this form's title, and deletes any earlier output. It then
' starts the program, types the three answers into it with SendKeys, and waits for the program to
' exit. Next it lists the output file's lines in OutputText. Finally it calls tempFileCopy and
' then tempFileDelete, in that order.
Partial Public Class SELLEZOFix6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With directory C:\work and form title Beam1, the input is Beam1.dat, the output name is
    ''' Beam1Out.dat, and the full output path is C:\work\Beam1Out.dat. The program is given the
    ''' directory and the two bare names, not the full paths.
    ''' </summary>
    Private Sub runFORTRAN()
        Dim path As String = Dialog17.DirectoryTextBox.Text
        Dim filename As String = Me.Text
        Dim pathfilename As String = path & "\" & filename & ".dat"
        Dim filenameDat As String = filename & ".dat"
        Dim filenameOut As String = filename & "Out" & ".dat"
        Dim pathfilenameOut As String = path & "\" & filename & "Out" & ".dat"
        ' Removing the earlier output means that, if the program writes nothing, the read below
        ' fails and is reported rather than showing an older run's results.
        If System.IO.File.Exists(pathfilenameOut) = True Then
            My.Computer.FileSystem.DeleteFile(pathfilenameOut)
        End If
        ' The executable must sit in the application's own directory, because no other location is
        ' tried.
        Dim appIn As Process = Process.Start(My.Application.Info.DirectoryPath & "\" & "INRESB3D.exe")
        ' Responding is checked only once. If it is False, no keys are typed at all, but
        ' WaitForExit below still waits until the program ends.
        If appIn.Responding = True Then
            ' SendKeys types into whichever window has focus. The half-second pause gives the new
            ' console time to appear and take focus before the first keystroke arrives.
            System.Threading.Thread.Sleep(500)
            ' The program receives three answers, each ended by Enter and in this order:
            ' directory, input file name, output file name. Each answer is escaped so that its
            ' characters are typed literally.
            System.Windows.Forms.SendKeys.SendWait(EscapeSendKeys(path) & "{ENTER}" & EscapeSendKeys(filenameDat) & "{ENTER}" & EscapeSendKeys(filenameOut) & "{ENTER}")
            System.Threading.Thread.Sleep(500)
        End If
        ' This call blocks the UI thread until the program exits, so the form does not repaint
        ' while the solver runs. The five-second sleep then adds a further fixed delay before the
        ' output file is opened.
        appIn.WaitForExit()
        System.Threading.Thread.Sleep(5000)
        ' Close only releases this Process object. The program has already exited by this point.
        appIn.Close()
        ' This form is only hidden, not closed, so its combo box lists are still available to
        ' tempFileCopy below.
        Me.Hide()

        ' Both OutputText's title and its text box show the full output path.
        OutputText.MdiParent = Struct
        OutputText.Show()
        OutputText.Text = pathfilenameOut
        OutputText.TextBox1.Text = pathfilenameOut
        ' A read failure is reported. The list is cleared first, so it never keeps lines from an
        ' earlier run.
        OutputText.ListBox1.Items.Clear()
        ' The Using block closes the reader even when a ReadLine throws, so the output file is not
        ' left open.
        Try
            Using TheFile As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(pathfilenameOut)
                Do While Not TheFile.EndOfStream
                    OutputText.ListBox1.Items.Add(TheFile.ReadLine())
                Loop
            End Using
        Catch ex As Exception
            MsgBox("The output file could not be read: " & pathfilenameOut & vbCrLf & ex.Message)
        End Try
        ' The copy and the cleanup run whether or not the output could be read.
        tempFileCopy()
        tempFileDelete()
    End Sub
    ''' <summary>
    ''' Each SendKeys special character + ^ % ~ ( ) { } [ ] is wrapped in braces, where $0 is the
    ''' matched character. For example, a+b(1) becomes a{+}b{(}1{)}. Other characters pass through
    ''' unchanged.
    ''' </summary>
    Private Shared Function EscapeSendKeys(ByVal text As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(text, "[+^%~(){}\[\]]", "{$0}")
    End Function
    ''' <summary>
    ''' Items are paired by index: entry n in this form's ComboBox1 is copied to entry n in
    ''' Form2.ComboBox1, and the same holds for the two ComboBox2 lists. Form2's lists must have at
    ''' least as many items as this form's lists, or the indexing throws.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim c1 As Integer = ComboBox1.Items.Count
        If c1 > 0 Then
            For index As Integer = 0 To ComboBox1.Items.Count - 1
                Dim item1 As String = ComboBox1.Items(index).ToString
                Dim item2 As String = Form2.ComboBox1.Items(index).ToString

                ' CopyFile without its overwrite argument throws if the destination exists, so an
                ' existing target is deleted first. A missing source file makes CopyFile throw,
                ' and that exception is not caught here.
                If System.IO.File.Exists(item2) Then
                    My.Computer.FileSystem.DeleteFile(item2)
                    My.Computer.FileSystem.CopyFile(item1, item2)
                Else
                    My.Computer.FileSystem.CopyFile(item1, item2)
                End If
                item1 = ""
                item2 = ""
            Next
        End If
        ' This loop uses the same delete-then-copy rule, pairing this form's ComboBox2 with
        ' Form2.ComboBox2. An empty list skips the loop, so copies from ComboBox1 still happen.
        Dim c2 As Integer = ComboBox2.Items.Count
        If c2 <> 0 Then
            For index As Integer = 0 To ComboBox2.Items.Count - 1
                Dim item3 As String = ComboBox2.Items(index).ToString
                Dim item4 As String = Form2.ComboBox2.Items(index).ToString

                If System.IO.File.Exists(item4) Then
                    My.Computer.FileSystem.DeleteFile(item4)
                    My.Computer.FileSystem.CopyFile(item3, item4)
                Else
                    My.Computer.FileSystem.CopyFile(item3, item4)
                End If
                item3 = ""
                item4 = ""
            Next
        End If
    End Sub
    ''' <summary>
    ''' The temporary files are built from the same directory that runFORTRAN used. They are temp10
    ''' to temp47, tempShear, tempControlPoints, tempPMCurve and temp51 to temp60, all with the
    ''' extension .out. Each file is deleted only if it exists, so a missing file is skipped without
    ''' error.
    ''' </summary>
    Private Sub tempFileDelete()

        Dim path As String = Dialog17.DirectoryTextBox.Text
        Dim TempFileNo10 As String = path & "\" & "temp10.out"
        Dim TempFileNo11 As String = path & "\" & "temp11.out"
        Dim TempFileNo12 As String = path & "\" & "temp12.out"
        Dim TempFileNo13 As String = path & "\" & "temp13.out"
        Dim TempFileNo14 As String = path & "\" & "temp14.out"
        Dim TempFileNo15 As String = path & "\" & "temp15.out"
        Dim TempFileNo16 As String = path & "\" & "temp16.out"
        Dim TempFileNo17 As String = path & "\" & "temp17.out"
        Dim TempFileNo18 As String = path & "\" & "temp18.out"
        Dim TempFileNo19 As String = path & "\" & "temp19.out"
        Dim TempFileNo20 As String = path & "\" & "temp20.out"
        Dim TempFileNo21 As String = path & "\" & "temp21.out"
        Dim TempFileNo22 As String = path & "\" & "temp22.out"
        Dim TempFileNo23 As String = path & "\" & "temp23.out"
        Dim TempFileNo24 As String = path & "\" & "temp24.out"
        Dim TempFileNo25 As String = path & "\" & "temp25.out"
        Dim TempFileNo26 As String = path & "\" & "temp26.out"
        Dim TempFileNo27 As String = path & "\" & "temp27.out"
        Dim TempFileNo28 As String = path & "\" & "temp28.out"
        Dim TempFileNo29 As String = path & "\" & "temp29.out"
        Dim TempFileNo30 As String = path & "\" & "temp30.out"
        Dim TempFileNo31 As String = path & "\" & "temp31.out"
        Dim TempFileNo32 As String = path & "\" & "temp32.out"
        Dim TempFileNo33 As String = path & "\" & "temp33.out"
        Dim TempFileNo34 As String = path & "\" & "temp34.out"
        Dim TempFileNo35 As String = path & "\" & "temp35.out"
        Dim TempFileNo36 As String = path & "\" & "temp36.out"
        Dim TempFileNo37 As String = path & "\" & "temp37.out"
        Dim TempFileNo38 As String = path & "\" & "temp38.out"
        Dim TempFileNo39 As String = path & "\" & "temp39.out"
        Dim TempFileNo40 As String = path & "\" & "temp40.out"
        Dim TempFileNo41 As String = path & "\" & "temp41.out"
        Dim TempFileNo42 As String = path & "\" & "temp42.out"
        Dim TempFileNo43 As String = path & "\" & "temp43.out"
        Dim TempFileNo44 As String = path & "\" & "temp44.out"
        Dim TempFileNo45 As String = path & "\" & "temp45.out"
        Dim TempFileNo46 As String = path & "\" & "temp46.out"
        Dim TempFileNo47 As String = path & "\" & "temp47.out"
        Dim TempFileNoShear As String = path & "\" & "tempShear.out"
        Dim TempFileNoControlPts As String = path & "\" & "tempControlPoints.out"
        Dim TempFileNoPMcurve As String = path & "\" & "tempPMCurve.out"

        Dim TempFileNo51 As String = path & "\" & "temp51.out"
        Dim TempFileNo52 As String = path & "\" & "temp52.out"
        Dim TempFileNo53 As String = path & "\" & "temp53.out"
        Dim TempFileNo54 As String = path & "\" & "temp54.out"
        Dim TempFileNo55 As String = path & "\" & "temp55.out"
        Dim TempFileNo56 As String = path & "\" & "temp56.out"
        Dim TempFileNo57 As String = path & "\" & "temp57.out"
        Dim TempFileNo58 As String = path & "\" & "temp58.out"
        Dim TempFileNo59 As String = path & "\" & "temp59.out"
        Dim TempFileNo60 As String = path & "\" & "temp60.out"
        ' The files temp51 to temp60 are deleted first, then temp10 to temp47 and the three named
        ' files. Each deletion stands alone, so the order does not change the result.
        If System.IO.File.Exists(TempFileNo51) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo51)
        End If
        If System.IO.File.Exists(TempFileNo52) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo52)
        End If
        If System.IO.File.Exists(TempFileNo53) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo53)
        End If
        If System.IO.File.Exists(TempFileNo54) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo54)
        End If
        If System.IO.File.Exists(TempFileNo55) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo55)
        End If
        If System.IO.File.Exists(TempFileNo56) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo56)
        End If
        If System.IO.File.Exists(TempFileNo57) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo57)
        End If
        If System.IO.File.Exists(TempFileNo58) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo58)
        End If
        If System.IO.File.Exists(TempFileNo59) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo59)
        End If
        If System.IO.File.Exists(TempFileNo60) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo60)
        End If

        ' If a file exists but cannot be deleted, for example because it is locked, DeleteFile
        ' throws and none of the later files are removed.
        If System.IO.File.Exists(TempFileNo10) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo10)
        End If
        If System.IO.File.Exists(TempFileNo11) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo11)
        End If
        If System.IO.File.Exists(TempFileNo12) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo12)
        End If
        If System.IO.File.Exists(TempFileNo13) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo13)
        End If
        If System.IO.File.Exists(TempFileNo14) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo14)
        End If
        If System.IO.File.Exists(TempFileNo15) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo15)
        End If
        If System.IO.File.Exists(TempFileNo16) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo16)
        End If
        If System.IO.File.Exists(TempFileNo17) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo17)
        End If
        If System.IO.File.Exists(TempFileNo18) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo18)
        End If
        If System.IO.File.Exists(TempFileNo19) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo19)
        End If
        If System.IO.File.Exists(TempFileNo20) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo20)
        End If
        If System.IO.File.Exists(TempFileNo21) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo21)
        End If
        If System.IO.File.Exists(TempFileNo22) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo22)
        End If
        If System.IO.File.Exists(TempFileNo23) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo23)
        End If
        If System.IO.File.Exists(TempFileNo24) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo24)
        End If
        If System.IO.File.Exists(TempFileNo25) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo25)
        End If
        If System.IO.File.Exists(TempFileNo26) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo26)
        End If
        If System.IO.File.Exists(TempFileNo27) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo27)
        End If
        If System.IO.File.Exists(TempFileNo28) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo28)
        End If
        If System.IO.File.Exists(TempFileNo29) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo29)
        End If
        If System.IO.File.Exists(TempFileNo30) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo30)
        End If
        If System.IO.File.Exists(TempFileNo31) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo31)
        End If
        If System.IO.File.Exists(TempFileNo32) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo32)
        End If
        If System.IO.File.Exists(TempFileNo33) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo33)
        End If
        If System.IO.File.Exists(TempFileNo34) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo34)
        End If
        If System.IO.File.Exists(TempFileNo35) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo35)
        End If
        If System.IO.File.Exists(TempFileNo36) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo36)
        End If
        If System.IO.File.Exists(TempFileNo37) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo37)
        End If
        If System.IO.File.Exists(TempFileNo38) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo38)
        End If
        If System.IO.File.Exists(TempFileNo39) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo39)
        End If
        If System.IO.File.Exists(TempFileNo40) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo40)
        End If
        If System.IO.File.Exists(TempFileNo41) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo41)
        End If
        If System.IO.File.Exists(TempFileNo42) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo42)
        End If
        If System.IO.File.Exists(TempFileNo43) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo43)
        End If
        If System.IO.File.Exists(TempFileNo44) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo44)
        End If
        If System.IO.File.Exists(TempFileNo45) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo45)
        End If
        If System.IO.File.Exists(TempFileNo46) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo46)
        End If
        If System.IO.File.Exists(TempFileNo47) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNo47)
        End If
        ' The three named files are checked last, under the same rule that a file is deleted only
        ' when it exists.
        If System.IO.File.Exists(TempFileNoShear) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNoShear)
        End If
        If System.IO.File.Exists(TempFileNoControlPts) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNoControlPts)
        End If
        If System.IO.File.Exists(TempFileNoPMcurve) = True Then
            My.Computer.FileSystem.DeleteFile(TempFileNoPMcurve)
        End If


    End Sub

End Class
