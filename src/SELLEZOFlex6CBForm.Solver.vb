' Runs an external solver program and shows its results, then copies and cleans up the files it
' works with. The solver's input and output file names come from this form's caption, and both it
' and the temp files live in the folder typed into Dialog17. runFORTRAN deletes any old output,
' starts the solver, types the folder and file names into it and waits for it to exit. It then
' loads the output file into OutputText inside the Struct window, copies the files listed in this
' form's two combo boxes over the paths at the same positions in Form2's combo boxes, and finally
' deletes a fixed set of temp files.
Partial Public Class SELLEZOFlex6CBForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Each item is a source file path; tempFileCopy copies item k to the path at the same index of
    ''' Form2.ComboBox2.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each item is a source file path; tempFileCopy copies item i to the path at the same index of
    ''' Form2.ComboBox1.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

#End Region

    ''' <summary>
    ''' Blocks until the solver has finished, then fills OutputText with the output, one list item
    ''' per line. The copy and delete steps run last, after the output is on screen.
    ''' </summary>
    Private Sub runFORTRAN()
        'Runs FORTRAN program INRESB3D.EXE
        Dim Ofile, ifile1, Datfile2, outfile1 As String
        ' The form's caption is the base name. For example, a caption of "Beam1" with folder
        ' "C:\Work" gives the output path "C:\Work\Beam1Out.dat", and the solver is sent
        ' "Beam1.dat" and "Beam1Out.dat".
        Dim dirName As String = Dialog17.DirectoryTextBox.Text
        Dim FileName As String = Me.Text
        Dim reader As System.IO.StreamReader

        ifile1 = dirName & "\" & FileName & ".dat"
        ' Only the bare name is typed into the solver, because the folder is sent to it as a
        ' separate answer.
        Datfile2 = FileName & ".dat"

        Dim INOUTfile As String = FileName & "Out" & ".dat"
        outfile1 = dirName & "\" & FileName & "Out" & ".dat"
        ' Deleting the last run's output means that a run which writes nothing ends in the
        ' not-found message rather than showing old results.
        If System.IO.File.Exists(outfile1) = True Then
            My.Computer.FileSystem.DeleteFile(outfile1)
        End If

        ' The executable must sit in the application's own folder; Process.Start throws if it is
        ' not there.
        Dim myProcess As Process = Process.Start(My.Application.Info.DirectoryPath & "\" & "INRESB3D.exe")
        ' SendKeys types into whatever window has focus, so the solver's window must be in front
        ' when the keys are sent. The 500 ms pause gives it time to appear. If the process does
        ' not report Responding, no keys are sent.
        If myProcess.Responding Then
            System.Threading.Thread.Sleep(500)
            ' Three answers go in a fixed order: folder, input file name, output file name, each
            ' followed by Enter. Every text is escaped first so that characters such as
            ' parentheses in a path are typed literally.
            SendKeys.SendWait(EscapeSendKeys(dirName) & "{ENTER}" & EscapeSendKeys(Datfile2) & "{ENTER}" & EscapeSendKeys(INOUTfile) & "{ENTER}")
            System.Threading.Thread.Sleep(500)
        End If
        ' This waits on the UI thread, so the form stops responding until the solver exits. The
        ' output is read only after a further five-second pause.
        myProcess.WaitForExit()
        System.Threading.Thread.Sleep(5000)
        myProcess.Close()

        ' The solver's window and this form are done with; results are shown in the OutputText
        ' child window of Struct.
        Me.Hide()   'Hide SELLEZOFlex6CBForm
        'This displays the output file
        OutputText.MdiParent = Struct
        OutputText.Show()
        ' The full output path appears both as the window title and in its text box.
        OutputText.Text = outfile1
        OutputText.TextBox1.Text = outfile1

        Try

            ' If the file is missing or cannot be read, the user is told, and the copy and
            ' delete steps below still run.
            reader = My.Computer.FileSystem.OpenTextFileReader(outfile1)

            Dim str As String
            ' Clearing first keeps lines from an earlier run from mixing with this one.
            OutputText.ListBox1.Items.Clear()
            Do Until reader.EndOfStream
                str = reader.ReadLine

                OutputText.ListBox1.Items.Add(str)

            Loop

        Catch ex As Exception
            ' Any failure to open or read lands here, not only a missing file. Lines already added
            ' before the failure stay in the list.
            MsgBox("                      File not found!                  ")
        Finally

            ' reader is still Nothing when opening the file itself failed, so Dispose is only
            ' called on a reader that was actually opened.
            If Not reader Is Nothing Then
                reader.Dispose()
            End If
        End Try

        ' Copying comes before deleting, so any temp file used as a copy source still exists when
        ' it is copied.
        tempFileCopy()
        tempFileDelete()
    End Sub

    ''' <summary>
    ''' Wraps each SendKeys special character (+ ^ % ~ ( ) { } [ ]) in braces so it is typed as
    ''' itself. For example, "C:\a(1)" becomes "C:\a{(}1{)}" and "{" becomes "{{}"; $0 stands for
    ''' the matched character.
    ''' </summary>
    Private Function EscapeSendKeys(ByVal value As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(value, "[+^%~(){}\[\]]", "{$0}")
    End Function

    ''' <summary>
    ''' Pairs the two lists by position: this form's ComboBox1 item i goes to Form2.ComboBox1 item
    ''' i, and the same for ComboBox2. For example, if item 0 here is "x.out" and Form2's item 0 is
    ''' "y.out", x.out is copied to y.out.
    ''' </summary>
    Private Sub tempFileCopy()

        Dim Count As Integer
        Dim i As Integer
        Dim Combo As String
        Dim Combo1 As String
        Dim Code2Combo As String
        Dim Code2Combo1 As String

        Dim Count1 As Integer
        Dim k As Integer
        Dim Combo2 As String
        Dim Combo3 As String
        Dim Code2Combo2 As String
        Dim Code2Combo3 As String

        ' An empty list skips the loop, so nothing is copied or deleted for it.
        Count = Me.ComboBox1.Items.Count

        If Count > 0 Then
            For i = 0 To Count - 1

                Combo = Me.ComboBox1.Items.Item(i).ToString

                ' Form2's list must have at least as many items as this one, or this index throws.
                Combo1 = Form2.ComboBox1.Items.Item(i).ToString

                ' The destination is deleted first because a two-argument CopyFile does not
                ' overwrite and throws on an existing file. If the source is missing, an existing
                ' destination is still deleted and nothing replaces it.
                If System.IO.File.Exists(Combo1) = True Then
                    My.Computer.FileSystem.DeleteFile(Combo1)
                    If System.IO.File.Exists(Combo) Then My.Computer.FileSystem.CopyFile(Combo, Combo1)
                Else
                    If System.IO.File.Exists(Combo) Then My.Computer.FileSystem.CopyFile(Combo, Combo1)
                End If
                Combo = ""
                Combo1 = ""
            Next i

        End If

        Count1 = Me.ComboBox2.Items.Count

        ' An Integer used as a condition is True when nonzero, so this acts like Count1 > 0.
        If Count1 Then
            For k = 0 To Count1 - 1

                Combo2 = Me.ComboBox2.Items.Item(k).ToString

                Combo3 = Form2.ComboBox2.Items.Item(k).ToString

                If System.IO.File.Exists(Combo3) = True Then
                    My.Computer.FileSystem.DeleteFile(Combo3)
                    If System.IO.File.Exists(Combo2) Then My.Computer.FileSystem.CopyFile(Combo2, Combo3)
                Else
                    If System.IO.File.Exists(Combo2) Then My.Computer.FileSystem.CopyFile(Combo2, Combo3)
                End If
                Combo2 = ""
                Combo3 = ""
            Next k

        End If


    End Sub

    ''' <summary>
    ''' Removes temp files from the folder in Dialog17: temp10.out to temp47.out, temp51.out to
    ''' temp60.out, tempShear.out, tempControlPoints.out and tempPMCurve.out. Each file is handled
    ''' on its own, so a missing file does not stop the rest.
    ''' </summary>
    Private Sub tempFileDelete()

        Dim tempLoc As String
        Dim FieldEnteredBy As String

        tempLoc = Dialog17.DirectoryTextBox.Text

        ' All names are joined to the folder text with "\", so a folder ending in a backslash
        ' gives a doubled separator.
        FieldEnteredBy = tempLoc + "\" + "temp10.out"
        Dim FieldEnteredBy11 As String = tempLoc + "\" + "temp11.out"
        Dim FieldEnteredBy12 As String = tempLoc + "\" + "temp12.out"
        Dim FieldEnteredBy13 As String = tempLoc + "\" + "temp13.out"
        Dim FieldEnteredBy14 As String = tempLoc + "\" + "temp14.out"
        Dim FieldEnteredBy15 As String = tempLoc + "\" + "temp15.out"
        Dim FieldEnteredBy16 As String = tempLoc + "\" + "temp16.out"
        Dim FieldEnteredBy17 As String = tempLoc + "\" + "temp17.out"
        Dim FieldEnteredBy18 As String = tempLoc + "\" + "temp18.out"
        Dim FieldEnteredBy19 As String = tempLoc + "\" + "temp19.out"
        Dim FieldEnteredBy20 As String = tempLoc + "\" + "temp20.out"
        Dim FieldEnteredBy21 As String = tempLoc + "\" + "temp21.out"
        Dim FieldEnteredBy22 As String = tempLoc + "\" + "temp22.out"
        Dim FieldEnteredBy23 As String = tempLoc + "\" + "temp23.out"
        Dim FieldEnteredBy24 As String = tempLoc + "\" + "temp24.out"
        Dim FieldEnteredBy25 As String = tempLoc + "\" + "temp25.out"
        Dim FieldEnteredBy26 As String = tempLoc + "\" + "temp26.out"
        Dim FieldEnteredBy27 As String = tempLoc + "\" + "temp27.out"
        Dim FieldEnteredBy28 As String = tempLoc + "\" + "temp28.out"
        Dim FieldEnteredBy29 As String = tempLoc + "\" + "temp29.out"
        Dim FieldEnteredBy30 As String = tempLoc + "\" + "temp30.out"
        Dim FieldEnteredBy31 As String = tempLoc + "\" + "temp31.out"
        Dim FieldEnteredBy32 As String = tempLoc + "\" + "temp32.out"
        Dim FieldEnteredBy33 As String = tempLoc + "\" + "temp33.out"
        Dim FieldEnteredBy34 As String = tempLoc + "\" + "temp34.out"
        Dim FieldEnteredBy35 As String = tempLoc + "\" + "temp35.out"
        Dim FieldEnteredBy36 As String = tempLoc + "\" + "temp36.out"
        Dim FieldEnteredBy37 As String = tempLoc + "\" + "temp37.out"
        Dim FieldEnteredBy38 As String = tempLoc + "\" + "temp38.out"
        Dim FieldEnteredBy39 As String = tempLoc + "\" + "temp39.out"
        Dim FieldEnteredBy40 As String = tempLoc + "\" + "temp40.out"
        Dim FieldEnteredBy41 As String = tempLoc + "\" + "temp41.out"
        Dim FieldEnteredBy42 As String = tempLoc + "\" + "temp42.out"
        Dim FieldEnteredBy43 As String = tempLoc + "\" + "temp43.out"
        Dim FieldEnteredBy44 As String = tempLoc + "\" + "temp44.out"
        Dim FieldEnteredBy45 As String = tempLoc + "\" + "temp45.out"
        Dim FieldEnteredBy46 As String = tempLoc + "\" + "temp46.out"
        Dim FieldEnteredBy47 As String = tempLoc + "\" + "temp47.out"
        ' Variables 48 to 50 hold named files, not temp48.out to temp50.out, so files with those
        ' numbers are never deleted.
        Dim FieldEnteredBy48 As String = tempLoc + "\" + "tempShear.out"

        Dim FieldEnteredBy49 As String = tempLoc + "\" + "tempControlPoints.out"
        Dim FieldEnteredBy50 As String = tempLoc + "\" + "tempPMCurve.out"


        Dim FieldEnteredBy51, FieldEnteredBy52, FieldEnteredBy53, FieldEnteredBy54, FieldEnteredBy55,
        FieldEnteredBy56, FieldEnteredBy57, FieldEnteredBy58, FieldEnteredBy59, FieldEnteredBy60 As String

        FieldEnteredBy51 = tempLoc + "\" + "temp51.out"
        FieldEnteredBy52 = tempLoc + "\" + "temp52.out"
        FieldEnteredBy53 = tempLoc + "\" + "temp53.out"
        FieldEnteredBy54 = tempLoc + "\" + "temp54.out"
        FieldEnteredBy55 = tempLoc + "\" + "temp55.out"
        FieldEnteredBy56 = tempLoc + "\" + "temp56.out"
        FieldEnteredBy57 = tempLoc + "\" + "temp57.out"
        FieldEnteredBy58 = tempLoc + "\" + "temp58.out"
        FieldEnteredBy59 = tempLoc + "\" + "temp59.out"
        FieldEnteredBy60 = tempLoc + "\" + "temp60.out"

        ' The Exists check is needed because DeleteFile throws on a missing file. The group 51 to
        ' 60 is deleted before 10 to 47, and the order has no effect since each deletion is
        ' independent.
        If System.IO.File.Exists(FieldEnteredBy51) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy51)
        End If
        If System.IO.File.Exists(FieldEnteredBy52) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy52)
        End If
        If System.IO.File.Exists(FieldEnteredBy53) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy53)
        End If
        If System.IO.File.Exists(FieldEnteredBy54) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy54)
        End If
        If System.IO.File.Exists(FieldEnteredBy55) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy55)
        End If
        If System.IO.File.Exists(FieldEnteredBy56) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy56)
        End If
        If System.IO.File.Exists(FieldEnteredBy57) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy57)
        End If
        If System.IO.File.Exists(FieldEnteredBy58) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy58)
        End If
        If System.IO.File.Exists(FieldEnteredBy59) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy59)
        End If
        If System.IO.File.Exists(FieldEnteredBy60) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy60)
        End If

        If System.IO.File.Exists(FieldEnteredBy) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy)
        End If
        If System.IO.File.Exists(FieldEnteredBy11) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy11)
        End If
        If System.IO.File.Exists(FieldEnteredBy12) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy12)
        End If
        If System.IO.File.Exists(FieldEnteredBy13) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy13)
        End If
        If System.IO.File.Exists(FieldEnteredBy14) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy14)
        End If
        If System.IO.File.Exists(FieldEnteredBy15) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy15)
        End If
        If System.IO.File.Exists(FieldEnteredBy16) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy16)
        End If
        If System.IO.File.Exists(FieldEnteredBy17) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy17)
        End If
        If System.IO.File.Exists(FieldEnteredBy18) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy18)
        End If
        If System.IO.File.Exists(FieldEnteredBy19) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy19)
        End If
        If System.IO.File.Exists(FieldEnteredBy20) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy20)
        End If
        If System.IO.File.Exists(FieldEnteredBy21) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy21)
        End If
        If System.IO.File.Exists(FieldEnteredBy22) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy22)
        End If
        If System.IO.File.Exists(FieldEnteredBy23) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy23)
        End If
        If System.IO.File.Exists(FieldEnteredBy24) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy24)
        End If
        If System.IO.File.Exists(FieldEnteredBy25) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy25)
        End If
        If System.IO.File.Exists(FieldEnteredBy26) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy26)
        End If
        If System.IO.File.Exists(FieldEnteredBy27) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy27)
        End If
        If System.IO.File.Exists(FieldEnteredBy28) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy28)
        End If
        If System.IO.File.Exists(FieldEnteredBy29) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy29)
        End If
        If System.IO.File.Exists(FieldEnteredBy30) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy30)
        End If
        If System.IO.File.Exists(FieldEnteredBy31) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy31)
        End If
        If System.IO.File.Exists(FieldEnteredBy32) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy32)
        End If
        If System.IO.File.Exists(FieldEnteredBy33) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy33)
        End If
        If System.IO.File.Exists(FieldEnteredBy34) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy34)
        End If
        If System.IO.File.Exists(FieldEnteredBy35) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy35)
        End If
        If System.IO.File.Exists(FieldEnteredBy36) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy36)
        End If
        If System.IO.File.Exists(FieldEnteredBy37) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy37)
        End If
        If System.IO.File.Exists(FieldEnteredBy38) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy38)
        End If
        If System.IO.File.Exists(FieldEnteredBy39) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy39)
        End If
        If System.IO.File.Exists(FieldEnteredBy40) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy40)
        End If
        If System.IO.File.Exists(FieldEnteredBy41) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy41)
        End If
        If System.IO.File.Exists(FieldEnteredBy42) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy42)
        End If
        If System.IO.File.Exists(FieldEnteredBy43) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy43)
        End If
        If System.IO.File.Exists(FieldEnteredBy44) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy44)
        End If
        If System.IO.File.Exists(FieldEnteredBy45) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy45)
        End If
        If System.IO.File.Exists(FieldEnteredBy46) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy46)
        End If
        If System.IO.File.Exists(FieldEnteredBy47) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy47)
        End If
        If System.IO.File.Exists(FieldEnteredBy48) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy48)
        End If

        ' The last two files are deleted the same way, after tempShear.out.
        If System.IO.File.Exists(FieldEnteredBy49) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy49)
        End If
        If System.IO.File.Exists(FieldEnteredBy50) = True Then
            My.Computer.FileSystem.DeleteFile(FieldEnteredBy50)
        End If

    End Sub
End Class
