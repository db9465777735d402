' Runs an external solver for the current model and shows its result. runFORTRAN builds file names
' from the directory in Dialog17 and this form's title, starts the executable beside the
' application, types three answers into it with SendKeys and waits for it to exit. It then hides
' this form, opens OutputText inside the Struct window and fills its list from the output file.
' Next, tempFileCopy copies the paths in this form's two combo boxes onto the paths at the same
' index in Form2, and tempFileDelete clears scratch files from the same directory.
Partial Public Class BCFix3CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each item's text is a source file path, and tempFileCopy copies item j here onto the path in
    ''' item j of Form2.ComboBox2.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds source paths paired by index with Form2.ComboBox1, and the item count here sets how
    ''' many pairs tempFileCopy copies.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Works on the UI thread, so the form stays unresponsive until the external process exits.
    ''' Both file names come from the form title: with directory C:\Work and title Beam, the solver
    ''' is given Beam.dat and BeamOut.dat, and the result is read from C:\Work\BeamOut.dat.
    ''' </summary>
    Private Sub runFORTRAN()
        Dim inputfile, inputfileName, outputfile, outputfileName As String
        Dim directoryName = Dialog17.DirectoryTextBox.Text
        Dim title = Me.Text
        inputfile = directoryName & "\" & title & ".dat"
        ' Only bare file names are typed into the solver, because the directory is entered as its
        ' own answer first.
        inputfileName = title & ".dat"
        outputfileName = title & "Out.dat"
        outputfile = directoryName & "\" & title & "Out.dat"

        Dim strFilePath As String = outputfile
        ' Removing an earlier output first means a run that writes nothing leaves no file, so the
        ' read below falls into the Catch instead of showing an old result.
        If System.IO.File.Exists(strFilePath) = True Then My.Computer.FileSystem.DeleteFile(outputfile)

        Dim newProcess As System.Diagnostics.Process
        ' The executable is looked up in the application's own folder, not in the data directory.
        newProcess = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\INRESB3D.exe")
        ' SendKeys types into whichever window is active, so this pause gives the new process time
        ' to open and take focus. The answers go in the order directory, input name, output name,
        ' each followed by Enter.
        System.Threading.Thread.Sleep(500)
        SendKeys.SendWait(directoryName & "{ENTER}" & inputfileName & "{ENTER}" & outputfileName & "{ENTER}")
        ' Blocks until the solver exits, so the output file is finished before it is read.
        newProcess.WaitForExit()
        newProcess.Dispose()
        System.Threading.Thread.Sleep(500)
        ' This form is hidden, and OutputText becomes a child of the Struct MDI container, with
        ' the output path shown in its caption and in TextBox1.
        Me.Hide()
        OutputText.MdiParent = Struct
        OutputText.Show()
        OutputText.Text = outputfile
        OutputText.TextBox1.Text = outputfile

        Try
            ' Any exception here, including a missing output file, ends in the same message. If
            ' the file cannot be opened the list is not cleared and keeps its earlier lines; a
            ' failure partway through leaves the lines added so far.
            Using sr As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(outputfile)
                OutputText.ListBox1.Items.Clear()
                Do While Not sr.EndOfStream
                    OutputText.ListBox1.Items.Add(sr.ReadLine)
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")

        End Try
        ' Copying and cleanup sit after the Try block, so they run whether or not the output could
        ' be read, and the copy always runs before the delete.
        tempFileCopy()
        tempFileDelete()
    End Sub

    ''' <summary>
    ''' Copies each ComboBox1 item path onto the Form2.ComboBox1 path at the same index, then does
    ''' the same for the ComboBox2 pairs. Form2's lists must hold at least as many items as this
    ''' form's, or Items.Item throws for the missing index. A missing source file makes CopyFile
    ''' throw, and nothing here catches it.
    ''' </summary>
    Private Sub tempFileCopy()
        ' An empty list gives n = 0, and the first pass is skipped entirely.
        Dim n As Integer = ComboBox1.Items.Count
        If n > 0 Then
            Dim file1Path As String
            Dim file2Path As String
            For i = 0 To n - 1 Step 1
                file1Path = ComboBox1.Items.Item(i).ToString
                file2Path = Form2.ComboBox1.Items.Item(i).ToString
                ' CopyFile without an overwrite argument throws when the target already exists, so
                ' an existing target is deleted first; both branches end in the same copy.
                If System.IO.File.Exists(file2Path) = True Then
                    My.Computer.FileSystem.DeleteFile(file2Path)
                    My.Computer.FileSystem.CopyFile(file1Path, file2Path)
                Else
                    My.Computer.FileSystem.CopyFile(file1Path, file2Path)
                End If
                file1Path = ""
                file2Path = ""
            Next
        End If
        ' The second pass walks ComboBox2 in the same way and is skipped when that list is empty.
        Dim m As Integer
        m = ComboBox2.Items.Count
        If Not m = 0 Then
            Dim file1Path As String
            Dim file2Path As String
            For j = 0 To m - 1 Step 1
                file1Path = ComboBox2.Items.Item(j).ToString
                file2Path = Form2.ComboBox2.Items.Item(j).ToString
                If System.IO.File.Exists(file2Path) = True Then
                    My.Computer.FileSystem.DeleteFile(file2Path)
                    My.Computer.FileSystem.CopyFile(file1Path, file2Path)
                Else
                    My.Computer.FileSystem.CopyFile(file1Path, file2Path)
                End If
                file1Path = ""
                file2Path = ""
            Next
        End If

    End Sub
    ''' <summary>
    ''' Deletes a fixed set of scratch files from the data directory: temp10.out to temp47.out,
    ''' temp51.out to temp60.out, tempShear.out, tempControlPoints.out and tempPMCurve.out, 51 files
    ''' in all. Each file is deleted only if it exists, so an absent file is skipped without error.
    ''' A file that exists but cannot be deleted makes DeleteFile throw, which stops the remaining
    ''' deletions.
    ''' </summary>
    Private Sub tempFileDelete()
        ' The directory is read again from Dialog17, so that text box must still hold the value
        ' runFORTRAN used, or the wrong folder is cleaned.
        Dim directoryName = Dialog17.DirectoryTextBox.Text
        Dim outputfile5, outputfile6, outputfile7, outputfile8, outputfile9, outputfile10, outputfile11, outputfile12, outputfile13, outputfile14, outputfile15, outputfile16, outputfile17, outputfile18, outputfile19, outputfile20, outputfile21, outputfile22, outputfile23, outputfile24, outputfile25, outputfile26, outputfile27, outputfile28, outputfile29, outputfile30, outputfile31, outputfile32, outputfile33, outputfile34, outputfile35, outputfile36, outputfile37, outputfile38, outputfile39, outputfile40, outputfile41, outputfile42, shearfile40, controlpointfile41, PMfile42, outputfile43, outputfile44, outputfile45, outputfile46, outputfile47, outputfile48, outputfile49, outputfile50, outputfile51, outputfile52 As String

        ' In this block the variable suffix is the file number minus five, so outputfile5 is
        ' temp10.out and outputfile42 is temp47.out.
        outputfile5 = directoryName & "\" & "temp10.out"
        outputfile6 = directoryName & "\" & "temp11.out"
        outputfile7 = directoryName & "\" & "temp12.out"
        outputfile8 = directoryName & "\" & "temp13.out"
        outputfile9 = directoryName & "\" & "temp14.out"
        outputfile10 = directoryName & "\" & "temp15.out"
        outputfile11 = directoryName & "\" & "temp16.out"
        outputfile12 = directoryName & "\" & "temp17.out"
        outputfile13 = directoryName & "\" & "temp18.out"
        outputfile14 = directoryName & "\" & "temp19.out"
        outputfile15 = directoryName & "\" & "temp20.out"
        outputfile16 = directoryName & "\" & "temp21.out"
        outputfile17 = directoryName & "\" & "temp22.out"
        outputfile18 = directoryName & "\" & "temp23.out"
        outputfile19 = directoryName & "\" & "temp24.out"
        outputfile20 = directoryName & "\" & "temp25.out"
        outputfile21 = directoryName & "\" & "temp26.out"
        outputfile22 = directoryName & "\" & "temp27.out"
        outputfile23 = directoryName & "\" & "temp28.out"
        outputfile24 = directoryName & "\" & "temp29.out"
        outputfile25 = directoryName & "\" & "temp30.out"
        outputfile26 = directoryName & "\" & "temp31.out"
        outputfile27 = directoryName & "\" & "temp32.out"
        outputfile28 = directoryName & "\" & "temp33.out"
        outputfile29 = directoryName & "\" & "temp34.out"
        outputfile30 = directoryName & "\" & "temp35.out"
        outputfile31 = directoryName & "\" & "temp36.out"
        outputfile32 = directoryName & "\" & "temp37.out"
        outputfile33 = directoryName & "\" & "temp38.out"
        outputfile34 = directoryName & "\" & "temp39.out"
        outputfile35 = directoryName & "\" & "temp40.out"
        outputfile36 = directoryName & "\" & "temp41.out"
        outputfile37 = directoryName & "\" & "temp42.out"
        outputfile38 = directoryName & "\" & "temp43.out"
        outputfile39 = directoryName & "\" & "temp44.out"
        outputfile40 = directoryName & "\" & "temp45.out"
        outputfile41 = directoryName & "\" & "temp46.out"
        outputfile42 = directoryName & "\" & "temp47.out"
        ' Despite their numeric suffixes, these three hold the named shear, control point and PM
        ' curve files, not temp40 to temp42.
        shearfile40 = directoryName & "\" & "tempShear.out"
        controlpointfile41 = directoryName & "\" & "tempControlPoints.out"
        PMfile42 = directoryName & "\" & "tempPMCurve.out"


        ' The second numbered range, temp51.out to temp60.out, is held in outputfile43 to
        ' outputfile52, so here the suffix is the file number minus eight.
        outputfile43 = directoryName & "\" & "temp51.out"
        outputfile44 = directoryName & "\" & "temp52.out"
        outputfile45 = directoryName & "\" & "temp53.out"
        outputfile46 = directoryName & "\" & "temp54.out"
        outputfile47 = directoryName & "\" & "temp55.out"
        outputfile48 = directoryName & "\" & "temp56.out"
        outputfile49 = directoryName & "\" & "temp57.out"
        outputfile50 = directoryName & "\" & "temp58.out"
        outputfile51 = directoryName & "\" & "temp59.out"
        outputfile52 = directoryName & "\" & "temp60.out"

        ' strFilePath is reused for each check. The temp51 to temp60 range is removed first, then
        ' temp10 to temp47, then the three named files; each deletion stands alone, so this order
        ' does not change which files end up removed.
        Dim strFilePath As String = outputfile43
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile43)
        strFilePath = outputfile44
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile44)
        strFilePath = outputfile45
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile45)
        strFilePath = outputfile46
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile46)
        strFilePath = outputfile47
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile47)
        strFilePath = outputfile48
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile48)
        strFilePath = outputfile49
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile49)
        strFilePath = outputfile50
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile50)
        strFilePath = outputfile51
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile51)
        strFilePath = outputfile52
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile52)
        ' The second pass starts here with temp10.out and walks the lower range in order up to
        ' temp47.out.
        strFilePath = outputfile5
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile5)

        strFilePath = outputfile6
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile6)
        strFilePath = outputfile7
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile7)
        strFilePath = outputfile8
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile8)
        strFilePath = outputfile9
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile9)
        strFilePath = outputfile10
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile10)
        strFilePath = outputfile11
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile11)
        strFilePath = outputfile12
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile12)
        strFilePath = outputfile13
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile13)
        strFilePath = outputfile14
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile14)
        strFilePath = outputfile15
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile15)
        strFilePath = outputfile16
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile16)
        strFilePath = outputfile17
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile17)
        strFilePath = outputfile18
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile18)
        strFilePath = outputfile19
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile19)
        strFilePath = outputfile20
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile20)
        strFilePath = outputfile21
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile21)
        strFilePath = outputfile22
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile22)
        strFilePath = outputfile23
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile23)
        strFilePath = outputfile24
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile24)
        strFilePath = outputfile25
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile25)
        strFilePath = outputfile26
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile26)
        strFilePath = outputfile27
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile27)
        strFilePath = outputfile28
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile28)
        strFilePath = outputfile29
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile29)
        strFilePath = outputfile30
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile30)
        strFilePath = outputfile31
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile31)
        strFilePath = outputfile32
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile32)
        strFilePath = outputfile33
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile33)
        strFilePath = outputfile34
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile34)
        strFilePath = outputfile35
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile35)
        strFilePath = outputfile36
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile36)
        strFilePath = outputfile37
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile37)
        strFilePath = outputfile38
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile38)
        strFilePath = outputfile39
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile39)
        strFilePath = outputfile40
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile40)
        strFilePath = outputfile41
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile41)
        strFilePath = outputfile42
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(outputfile42)
        ' The three named files are handled last with the same exists-then-delete check, and then
        ' the method returns.
        strFilePath = shearfile40
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(shearfile40)

        strFilePath = controlpointfile41
        If System.IO.File.Exists(strFilePath) = True Then _
            My.Computer.FileSystem.DeleteFile(controlpointfile41)

        strFilePath = PMfile42
        If System.IO.File.Exists(strFilePath) = True Then _
        My.Computer.FileSystem.DeleteFile(PMfile42)

    End Sub

End Class
