' Runs an external solver and then tidies up its working folder. runFORTRAN builds the input and
' output file names from the folder typed in Dialog17 and from this form's title, and removes any
' old output. It then starts INRESB3D.exe, types the folder and the two file names into it as
' keystrokes, and blocks until it exits. The output lines are loaded into OutputText, shown inside
' Struct. tempFileCopy then copies each path listed in this form's two combo boxes to the path at
' the same index in Form2's combo boxes, and tempFileDelete removes a fixed set of temp*.out files
' from the folder.
Partial Public Class BCFix4PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the source paths for the second copy pass in tempFileCopy; item i is copied to
    ''' Form2.ComboBox2 item i.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the source paths for the first copy pass in tempFileCopy; item i is copied to
    ''' Form2.ComboBox1 item i.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

#Region " Runs Fortran Input Program "

    ''' <summary>
    ''' Runs the whole job on the UI thread in a fixed order: start the program, type its answers,
    ''' wait for it to exit, show and read the output, then copy and delete files.
    ''' </summary>
    Private Sub runFORTRAN()

        Dim txtPath As String
        Dim inPath As String
        Dim absfName As String
        Dim txtfName As String
        Dim outfName As String
        Dim outPath As String

        ' Example: with folder C:\runs and form title Bridge1, txtfName is Bridge1.dat, outfName
        ' is Bridge1Out.dat and outPath is C:\runs\Bridge1Out.dat. The program receives only the
        ' bare file names, so they are taken relative to the folder typed first.
        txtPath = Dialog17.DirectoryTextBox.Text
        absfName = Me.Text
        inPath = txtPath & "\" & absfName & ".dat"
        txtfName = absfName & ".dat"
        outfName = absfName & "Out.dat"
        outPath = txtPath & "\" & absfName & "Out.dat"

        Dim prc As Process

        ' Removing the previous output means the read below shows only this run's result. If the
        ' program writes nothing, the open fails and the "File not found" message appears instead
        ' of stale lines.
        If (System.IO.File.Exists(outPath)) Then

            My.Computer.FileSystem.DeleteFile(outPath)
        End If

        ' The executable is looked up in the application's own folder, not in the working folder.
        prc = Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")

        ' SendKeys types into whichever window is active, so this pause gives the new program time
        ' to open its window before the keystrokes arrive.
        System.Threading.Thread.Sleep(350)

        ' The three entries are sent in this order: folder, input name, output name, each closed
        ' by Enter. The characters + ^ % ~ ( ) { } [ ] are enclosed in braces so they are typed
        ' as written.
        Dim typed = Function(t As String) System.Text.RegularExpressions.Regex.Replace(t, "[+^%~(){}[\]]", "{$0}")
        ' SendWait returns only after the keystrokes have been processed, and only then does the
        ' wait for exit begin.
        SendKeys.SendWait(typed(txtPath) & "{ENTER}" & typed(txtfName) & "{ENTER}" & typed(outfName) & "{ENTER}")
        ' The output file is read only after the program has ended, when it is fully written.
        ' Until then the form does not respond.
        prc.WaitForExit()
        ' Dispose frees only this Process object; the program has already exited at this point.
        prc.Dispose()

        ' A second short pause before the output file is opened.
        System.Threading.Thread.Sleep(350)

        ' The form is hidden rather than closed, so tempFileCopy can still read its combo box
        ' items afterwards.
        Me.Hide()

        ' MdiParent is set before Show so that the output window opens inside Struct.
        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()

        OutputText.Text = outPath ' Sets the title of the output window
        OutputText.TextBox1.Text = outPath ' Saves the path

        ' Only the open and read are guarded: any exception there shows the message, and the file
        ' copy and delete steps still run.
        Try
            Using srdInit As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(outPath)
                ' The list is cleared only after the file has opened, so a failed open leaves the
                ' previous lines in place.
                OutputText.ListBox1.Items.Clear()
                Do While Not (srdInit.EndOfStream)
                    OutputText.ListBox1.Items.Add(srdInit.ReadLine)
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ", MsgBoxStyle.OkOnly)
        End Try

        ' Copying runs before deleting, and both run whether or not the output could be read.
        tempFileCopy()
        tempFileDelete()
    End Sub

#End Region

    ''' <summary>
    ''' Pairs files by index: this form's ComboBox1 item i goes to Form2.ComboBox1 item i, and the
    ''' same for ComboBox2. Form2's lists must have an item at every index used here. Item text is
    ''' used as a full file path.
    ''' </summary>
    Private Sub tempFileCopy()

        ' With no items the first pass is skipped, and the method goes straight on to the second
        ' list.
        Dim numberOfBases As Integer = Me.ComboBox1.Items.Count

        If numberOfBases > 0 Then

            For i As Integer = 0 To numberOfBases - 1

                Dim sourceFilePath As String = ComboBox1.Items(i).ToString
                Dim destinationFilePath As String = _
                        Form2.ComboBox1.Items(i).ToString

                ' CopyFile with two arguments does not overwrite, so an existing destination is
                ' deleted first. The copy itself is the same in both branches.
                If (System.IO.File.Exists(destinationFilePath)) Then
                    My.Computer.FileSystem.DeleteFile(destinationFilePath)
                    My.Computer.FileSystem.CopyFile(sourceFilePath, _
                                               destinationFilePath)
                Else
                    My.Computer.FileSystem.CopyFile(sourceFilePath, _
                                               destinationFilePath)
                End If

                sourceFilePath = ""
                destinationFilePath = ""

            Next

        End If

        ' An empty second list ends the method; this has the same effect as running the loop zero
        ' times.
        Dim numberOfPiers As Integer = Me.ComboBox2.Items.Count
        If (numberOfPiers = 0) Then

            Exit Sub

        End If

        For i As Integer = 0 To numberOfPiers - 1

            ' Same rule as the first pass: the source and destination are taken from the same
            ' index i in the two lists.
            Dim sourceFilePath As String = ComboBox2.Items(i).ToString
            Dim destinationFilePath As String = _
                    Form2.ComboBox2.Items(i).ToString

            If (System.IO.File.Exists(destinationFilePath)) Then
                My.Computer.FileSystem.DeleteFile(destinationFilePath)
                My.Computer.FileSystem.CopyFile(sourceFilePath, _
                                           destinationFilePath)
            Else
                My.Computer.FileSystem.CopyFile(sourceFilePath, _
                                           destinationFilePath)
            End If

            sourceFilePath = ""
            destinationFilePath = ""

        Next
    End Sub
    ''' <summary>
    ''' Deletes a fixed set of names from the working folder: temp10 to temp47, temp51 to temp60,
    ''' tempShear, tempControlPoints and tempPMCurve, all with the .out extension. A name that is
    ''' not present is skipped.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim pdhPath As String

        ' Reads the same Dialog17 folder text as runFORTRAN, so it cleans the folder that the
        ' program was told to use.
        pdhPath = Dialog17.DirectoryTextBox.Text
        Dim temp10Path As String = pdhPath & "\" & "temp10.out"
        Dim temp11Path As String = pdhPath & "\" & "temp11.out"
        Dim temp12Path As String = pdhPath & "\" & "temp12.out"
        Dim temp13Path As String = pdhPath & "\" & "temp13.out"
        Dim temp14Path As String = pdhPath & "\" & "temp14.out"
        Dim temp15Path As String = pdhPath & "\" & "temp15.out"
        Dim temp16Path As String = pdhPath & "\" & "temp16.out"
        Dim temp17Path As String = pdhPath & "\" & "temp17.out"
        Dim temp18Path As String = pdhPath & "\" & "temp18.out"
        Dim temp19Path As String = pdhPath & "\" & "temp19.out"
        Dim temp20Path As String = pdhPath & "\" & "temp20.out"
        Dim temp21Path As String = pdhPath & "\" & "temp21.out"
        Dim temp22Path As String = pdhPath & "\" & "temp22.out"
        Dim temp23Path As String = pdhPath & "\" & "temp23.out"
        Dim temp24Path As String = pdhPath & "\" & "temp24.out"
        Dim temp25Path As String = pdhPath & "\" & "temp25.out"
        Dim temp26Path As String = pdhPath & "\" & "temp26.out"
        Dim temp27Path As String = pdhPath & "\" & "temp27.out"
        Dim temp28Path As String = pdhPath & "\" & "temp28.out"
        Dim temp29Path As String = pdhPath & "\" & "temp29.out"
        Dim temp30Path As String = pdhPath & "\" & "temp30.out"
        Dim temp31Path As String = pdhPath & "\" & "temp31.out"
        Dim temp32Path As String = pdhPath & "\" & "temp32.out"
        Dim temp33Path As String = pdhPath & "\" & "temp33.out"
        Dim temp34Path As String = pdhPath & "\" & "temp34.out"
        Dim temp35Path As String = pdhPath & "\" & "temp35.out"
        Dim temp36Path As String = pdhPath & "\" & "temp36.out"
        Dim temp37Path As String = pdhPath & "\" & "temp37.out"
        Dim temp38Path As String = pdhPath & "\" & "temp38.out"
        Dim temp39Path As String = pdhPath & "\" & "temp39.out"
        Dim temp40Path As String = pdhPath & "\" & "temp40.out"
        Dim temp41Path As String = pdhPath & "\" & "temp41.out"
        Dim temp42Path As String = pdhPath & "\" & "temp42.out"
        Dim temp43Path As String = pdhPath & "\" & "temp43.out"
        Dim temp44Path As String = pdhPath & "\" & "temp44.out"
        Dim temp45Path As String = pdhPath & "\" & "temp45.out"
        Dim temp46Path As String = pdhPath & "\" & "temp46.out"
        Dim temp47Path As String = pdhPath & "\" & "temp47.out"

        Dim tempShearPath As String = pdhPath & "\" & "tempShear.out"
        Dim tempControlPointsPath As String = pdhPath & "\" & "tempControlPoints.out"
        Dim tempPMCurvePath As String = pdhPath & "\" & "tempPMCurve.out"

        Dim temp51Path As String = pdhPath & "\" & "temp51.out"
        Dim temp52Path As String = pdhPath & "\" & "temp52.out"
        Dim temp53Path As String = pdhPath & "\" & "temp53.out"
        Dim temp54Path As String = pdhPath & "\" & "temp54.out"
        Dim temp55Path As String = pdhPath & "\" & "temp55.out"
        Dim temp56Path As String = pdhPath & "\" & "temp56.out"
        Dim temp57Path As String = pdhPath & "\" & "temp57.out"
        Dim temp58Path As String = pdhPath & "\" & "temp58.out"
        Dim temp59Path As String = pdhPath & "\" & "temp59.out"
        Dim temp60Path As String = pdhPath & "\" & "temp60.out"

        ' The Exists check comes first because DeleteFile raises an error for a missing file. The
        ' temp51 to temp60 group is removed before the lower numbers.
        If (System.IO.File.Exists(temp51Path)) Then
            My.Computer.FileSystem.DeleteFile(temp51Path)
        End If
        If (System.IO.File.Exists(temp52Path)) Then
            My.Computer.FileSystem.DeleteFile(temp52Path)
        End If
        If (System.IO.File.Exists(temp53Path)) Then
            My.Computer.FileSystem.DeleteFile(temp53Path)
        End If
        If (System.IO.File.Exists(temp54Path)) Then
            My.Computer.FileSystem.DeleteFile(temp54Path)
        End If
        If (System.IO.File.Exists(temp55Path)) Then
            My.Computer.FileSystem.DeleteFile(temp55Path)
        End If
        If (System.IO.File.Exists(temp56Path)) Then
            My.Computer.FileSystem.DeleteFile(temp56Path)
        End If
        If (System.IO.File.Exists(temp57Path)) Then
            My.Computer.FileSystem.DeleteFile(temp57Path)
        End If
        If (System.IO.File.Exists(temp58Path)) Then
            My.Computer.FileSystem.DeleteFile(temp58Path)
        End If
        If (System.IO.File.Exists(temp59Path)) Then
            My.Computer.FileSystem.DeleteFile(temp59Path)
        End If
        If (System.IO.File.Exists(temp60Path)) Then
            My.Computer.FileSystem.DeleteFile(temp60Path)
        End If

        ' Second group: temp10 to temp47, each handled with the same exists-then-delete check.
        If (System.IO.File.Exists(temp10Path)) Then
            My.Computer.FileSystem.DeleteFile(temp10Path)
        End If
        If (System.IO.File.Exists(temp11Path)) Then
            My.Computer.FileSystem.DeleteFile(temp11Path)
        End If
        If (System.IO.File.Exists(temp12Path)) Then
            My.Computer.FileSystem.DeleteFile(temp12Path)
        End If
        If (System.IO.File.Exists(temp13Path)) Then
            My.Computer.FileSystem.DeleteFile(temp13Path)
        End If
        If (System.IO.File.Exists(temp14Path)) Then
            My.Computer.FileSystem.DeleteFile(temp14Path)
        End If
        If (System.IO.File.Exists(temp15Path)) Then
            My.Computer.FileSystem.DeleteFile(temp15Path)
        End If
        If (System.IO.File.Exists(temp16Path)) Then
            My.Computer.FileSystem.DeleteFile(temp16Path)
        End If
        If (System.IO.File.Exists(temp17Path)) Then
            My.Computer.FileSystem.DeleteFile(temp17Path)
        End If
        If (System.IO.File.Exists(temp18Path)) Then
            My.Computer.FileSystem.DeleteFile(temp18Path)
        End If
        If (System.IO.File.Exists(temp19Path)) Then
            My.Computer.FileSystem.DeleteFile(temp19Path)
        End If
        If (System.IO.File.Exists(temp20Path)) Then
            My.Computer.FileSystem.DeleteFile(temp20Path)
        End If
        If (System.IO.File.Exists(temp21Path)) Then
            My.Computer.FileSystem.DeleteFile(temp21Path)
        End If
        If (System.IO.File.Exists(temp22Path)) Then
            My.Computer.FileSystem.DeleteFile(temp22Path)
        End If
        If (System.IO.File.Exists(temp23Path)) Then
            My.Computer.FileSystem.DeleteFile(temp23Path)
        End If
        If (System.IO.File.Exists(temp24Path)) Then
            My.Computer.FileSystem.DeleteFile(temp24Path)
        End If
        If (System.IO.File.Exists(temp25Path)) Then
            My.Computer.FileSystem.DeleteFile(temp25Path)
        End If
        If (System.IO.File.Exists(temp26Path)) Then
            My.Computer.FileSystem.DeleteFile(temp26Path)
        End If
        If (System.IO.File.Exists(temp27Path)) Then
            My.Computer.FileSystem.DeleteFile(temp27Path)
        End If
        If (System.IO.File.Exists(temp28Path)) Then
            My.Computer.FileSystem.DeleteFile(temp28Path)
        End If
        If (System.IO.File.Exists(temp29Path)) Then
            My.Computer.FileSystem.DeleteFile(temp29Path)
        End If
        If (System.IO.File.Exists(temp30Path)) Then
            My.Computer.FileSystem.DeleteFile(temp30Path)
        End If
        If (System.IO.File.Exists(temp31Path)) Then
            My.Computer.FileSystem.DeleteFile(temp31Path)
        End If
        If (System.IO.File.Exists(temp32Path)) Then
            My.Computer.FileSystem.DeleteFile(temp32Path)
        End If
        If (System.IO.File.Exists(temp33Path)) Then
            My.Computer.FileSystem.DeleteFile(temp33Path)
        End If
        If (System.IO.File.Exists(temp34Path)) Then
            My.Computer.FileSystem.DeleteFile(temp34Path)
        End If
        If (System.IO.File.Exists(temp35Path)) Then
            My.Computer.FileSystem.DeleteFile(temp35Path)
        End If
        If (System.IO.File.Exists(temp36Path)) Then
            My.Computer.FileSystem.DeleteFile(temp36Path)
        End If
        If (System.IO.File.Exists(temp37Path)) Then
            My.Computer.FileSystem.DeleteFile(temp37Path)
        End If
        If (System.IO.File.Exists(temp38Path)) Then
            My.Computer.FileSystem.DeleteFile(temp38Path)
        End If
        If (System.IO.File.Exists(temp39Path)) Then
            My.Computer.FileSystem.DeleteFile(temp39Path)
        End If
        If (System.IO.File.Exists(temp40Path)) Then
            My.Computer.FileSystem.DeleteFile(temp40Path)
        End If
        If (System.IO.File.Exists(temp41Path)) Then
            My.Computer.FileSystem.DeleteFile(temp41Path)
        End If
        If (System.IO.File.Exists(temp42Path)) Then
            My.Computer.FileSystem.DeleteFile(temp42Path)
        End If
        If (System.IO.File.Exists(temp43Path)) Then
            My.Computer.FileSystem.DeleteFile(temp43Path)
        End If
        If (System.IO.File.Exists(temp44Path)) Then
            My.Computer.FileSystem.DeleteFile(temp44Path)
        End If
        If (System.IO.File.Exists(temp45Path)) Then
            My.Computer.FileSystem.DeleteFile(temp45Path)
        End If
        If (System.IO.File.Exists(temp46Path)) Then
            My.Computer.FileSystem.DeleteFile(temp46Path)
        End If
        If (System.IO.File.Exists(temp47Path)) Then
            My.Computer.FileSystem.DeleteFile(temp47Path)
        End If

        ' The three named files are removed last, with the same check.
        If (System.IO.File.Exists(tempShearPath)) Then
            My.Computer.FileSystem.DeleteFile(tempShearPath)
        End If
        If (System.IO.File.Exists(tempControlPointsPath)) Then
            My.Computer.FileSystem.DeleteFile(tempControlPointsPath)
        End If
        If (System.IO.File.Exists(tempPMCurvePath)) Then
            My.Computer.FileSystem.DeleteFile(tempPMCurvePath)
        End If
    End Sub

End Class
