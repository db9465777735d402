' Runs the external solver INRESB3D.exe from the application folder on a .dat input file named
' after this form's caption, in the directory held by Dialog17.DirectoryTextBox, and answers its
' three prompts with simulated keystrokes. It then waits for the solver to exit and loads the
' output file line by line into OutputText, which is shown as an MDI child of Struct. After that
' it copies each file listed in this form's two combo boxes over the file at the same index in
' Form2's combo boxes. Last, it deletes a fixed set of .out scratch files from the same directory.
' runFORTRAN drives the whole sequence, and the two helpers run only after the output has been
' loaded. Dialog17.DirectoryTextBox is read by both runFORTRAN and tempFileDelete, so its value
' must stay the same for the whole run.
Option Strict On
Imports System.IO

Partial Public Class SELLEZOFix4PDHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both combo boxes hold file paths as items, and tempFileCopy uses each item's ToString as a
    ''' source path.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    Private Sub runFORTRAN()
        Dim Directory As String = Dialog17.DirectoryTextBox.Text
        Dim FileName As String = Me.Text
        ' Example: directory "C:\work" and caption "beam" give the input "C:\work\beam.dat" and
        ' the output "C:\work\beamOut.dat". The solver is sent the bare file names and the
        ' directory separately, while the full output path is used for reading back.
        Dim InputFilePath As String = Directory + "\" + FileName + ".dat"
        Dim InputFileName As String = FileName + ".dat"
        Dim OutputFileName As String = FileName + "Out.dat"
        Dim OutputFilePath As String = Directory + "\" + FileName + "Out.dat"

        ' Removing the previous output first means any file read back below can only have been
        ' written by this run.
        If File.Exists(OutputFilePath) Then
            My.Computer.FileSystem.DeleteFile(OutputFilePath)
        End If

        Dim solverProcess As Process = Process.Start(My.Application.Info.DirectoryPath + "\INRESB3D.exe")
        System.Threading.Thread.Sleep(350)
        ' The solver window must have focus when these keys are sent, because SendKeys types into
        ' whatever window is active. The 350 ms pause above gives it time to open. The three
        ' answers go in this order: directory, input file name, output file name, each followed by
        ' Enter.
        ' + ^ % ~ ( ) { } [ ] are SendKeys codes, so they are sent in braces to be typed as they are.
        SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(Directory & vbLf & InputFileName & vbLf & OutputFileName & vbLf, "[+^%~(){}\[\]]", "{$0}").Replace(vbLf, "{ENTER}"))

        ' This blocks the UI thread until the solver closes, so the output file is read only after
        ' the solver has finished with it.
        solverProcess.WaitForExit()
        solverProcess.Dispose()
        System.Threading.Thread.Sleep(350)
        ' MdiParent is set before Show so that the output window opens inside Struct rather than
        ' as a separate top-level form.
        Me.Hide()
        OutputText.MdiParent = Struct
        OutputText.TextBox3.Text = "steel"
        OutputText.Show()
        ' The caption and TextBox1 both show the full output path.
        OutputText.Text = OutputFilePath
        OutputText.TextBox1.Text = OutputFilePath
        ' Any exception from opening or reading the file, not only a missing file, ends in the
        ' same message box. Lines added before the error stay in the list, and the copy and delete
        ' steps below still run.
        Try
            Using sr As StreamReader = My.Computer.FileSystem.OpenTextFileReader(OutputFilePath)
                ' The list is cleared only after the reader has opened, so if opening fails the
                ' list keeps its earlier contents.
                OutputText.ListBox1.Items.Clear()
                Do While Not sr.EndOfStream
                    OutputText.ListBox1.Items.Add(sr.ReadLine())
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try
        ' Copying comes before deleting. Both steps run whether or not the output was read, and
        ' any exception they throw reaches the caller of runFORTRAN.
        tempFileCopy()
        tempFileDelete()
    End Sub

    ''' <summary>
    ''' Precondition: each Form2 combo box must have at least as many items as the matching combo
    ''' box here, or the indexed read throws. Every source file must also exist, or CopyFile throws.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim i As Integer
        Dim fname1 As String
        Dim fname2 As String
        'Copies the files from the drop down list to the matching file in the Form2 drop down list so that
        'all of the files are updated. The index is the item in the drop down list and is the same for both forms across all
        'of the drop down lists
        Dim index As Integer
        Dim numItems As Integer = Me.ComboBox1.Items.Count
        ' Count is never negative, so this test works the same as the "<> 0" test used for the
        ' second list. An empty list copies nothing.
        If numItems > 0 Then
            For index = 0 To numItems - 1
                fname1 = Me.ComboBox1.Items.Item(index).ToString
                fname2 = Form2.ComboBox1.Items.Item(index).ToString
                If File.Exists(fname2) Then
                    ' CopyFile without an overwrite flag throws if the destination exists, so an
                    ' existing target is deleted first and then replaced.
                    My.Computer.FileSystem.DeleteFile(fname2)
                    My.Computer.FileSystem.CopyFile(fname1, fname2)
                Else
                    My.Computer.FileSystem.CopyFile(fname1, fname2)
                End If
                fname1 = ""
                fname2 = ""
            Next
        End If
        Dim numItems2 As Integer = Me.ComboBox2.Items.Count
        If numItems2 <> 0 Then
            ' Same index pairing as the first loop. Item n here is copied to item n in
            ' Form2.ComboBox2.
            For index = 0 To numItems2 - 1
                fname1 = Me.ComboBox2.Items.Item(index).ToString
                fname2 = Form2.ComboBox2.Items.Item(index).ToString
                If File.Exists(fname2) Then
                    My.Computer.FileSystem.DeleteFile(fname2)
                    My.Computer.FileSystem.CopyFile(fname1, fname2)
                Else
                    My.Computer.FileSystem.CopyFile(fname1, fname2)
                End If
                fname1 = ""
                fname2 = ""
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds 51 paths in the solver directory: temp10 to temp47, tempShear, tempControlPoints,
    ''' tempPMCurve, and temp51 to temp60, all with the .out extension. The directory is read again
    ''' from Dialog17, so it must still match the one runFORTRAN used.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim directory As String = Dialog17.DirectoryTextBox.Text
        Dim FileName = directory + "\temp10.out"
        Dim FileName2 = directory + "\temp11.out"
        Dim FileName3 = directory + "\temp12.out"
        Dim FileName4 = directory + "\temp13.out"
        Dim FileName5 = directory + "\temp14.out"
        Dim FileName6 = directory + "\temp15.out"
        Dim FileName7 = directory + "\temp16.out"
        Dim FileName8 = directory + "\temp17.out"
        Dim FileName9 = directory + "\temp18.out"
        Dim FileName10 = directory + "\temp19.out"
        Dim FileName11 = directory + "\temp20.out"
        Dim FileName12 = directory + "\temp21.out"
        Dim FileName13 = directory + "\temp22.out"
        Dim FileName14 = directory + "\temp23.out"
        Dim FileName15 = directory + "\temp24.out"
        Dim FileName16 = directory + "\temp25.out"
        Dim FileName17 = directory + "\temp26.out"
        Dim FileName18 = directory + "\temp27.out"
        Dim FileName19 = directory + "\temp28.out"
        Dim FileName20 = directory + "\temp29.out"
        Dim FileName21 = directory + "\temp30.out"
        Dim FileName22 = directory + "\temp31.out"
        Dim FileName23 = directory + "\temp32.out"
        Dim FileName24 = directory + "\temp33.out"
        Dim FileName25 = directory + "\temp34.out"
        Dim FileName26 = directory + "\temp35.out"
        Dim FileName27 = directory + "\temp36.out"
        Dim FileName28 = directory + "\temp37.out"
        Dim FileName29 = directory + "\temp38.out"
        Dim FileName30 = directory + "\temp39.out"
        Dim FileName31 = directory + "\temp40.out"
        Dim FileName32 = directory + "\temp41.out"
        Dim FileName33 = directory + "\temp42.out"
        Dim FileName34 = directory + "\temp43.out"
        Dim FileName35 = directory + "\temp44.out"
        Dim FileName36 = directory + "\temp45.out"
        Dim FileName37 = directory + "\temp46.out"
        Dim FileName38 = directory + "\temp47.out"
        Dim FileName39 = directory + "\tempShear.out"
        Dim FileName40 = directory + "\tempControlPoints.out"
        Dim FileName41 = directory + "\tempPMCurve.out"
        Dim FileName42 = directory + "\temp51.out"
        Dim FileName43 = directory + "\temp52.out"
        Dim FileName44 = directory + "\temp53.out"
        Dim FileName45 = directory + "\temp54.out"
        Dim FileName46 = directory + "\temp55.out"
        Dim FileName47 = directory + "\temp56.out"
        Dim FileName48 = directory + "\temp57.out"
        Dim FileName49 = directory + "\temp58.out"
        Dim FileName50 = directory + "\temp59.out"
        Dim FileName51 = directory + "\temp60.out"

        ' Each path is checked before deleting, so a file that is absent is simply skipped. The
        ' deletions do not depend on each other, but if one throws, every file after it in this
        ' order is left in place.
        If File.Exists(FileName42) Then
            My.Computer.FileSystem.DeleteFile(FileName42)
        End If
        If File.Exists(FileName43) Then
            My.Computer.FileSystem.DeleteFile(FileName43)
        End If
        If File.Exists(FileName44) Then
            My.Computer.FileSystem.DeleteFile(FileName44)
        End If
        If File.Exists(FileName45) Then
            My.Computer.FileSystem.DeleteFile(FileName45)
        End If
        If File.Exists(FileName46) Then
            My.Computer.FileSystem.DeleteFile(FileName46)
        End If
        If File.Exists(FileName47) Then
            My.Computer.FileSystem.DeleteFile(FileName47)
        End If
        If File.Exists(FileName48) Then
            My.Computer.FileSystem.DeleteFile(FileName48)
        End If
        If File.Exists(FileName49) Then
            My.Computer.FileSystem.DeleteFile(FileName49)
        End If
        If File.Exists(FileName50) Then
            My.Computer.FileSystem.DeleteFile(FileName50)
        End If
        If File.Exists(FileName51) Then
            My.Computer.FileSystem.DeleteFile(FileName51)
        End If


        ' The temp10 to temp47 group is removed after the temp51 to temp60 group.
        If File.Exists(FileName) Then
            My.Computer.FileSystem.DeleteFile(FileName)
        End If
        If File.Exists(FileName2) Then
            My.Computer.FileSystem.DeleteFile(FileName2)
        End If
        If File.Exists(FileName3) Then
            My.Computer.FileSystem.DeleteFile(FileName3)
        End If
        If File.Exists(FileName4) Then
            My.Computer.FileSystem.DeleteFile(FileName4)
        End If
        If File.Exists(FileName5) Then
            My.Computer.FileSystem.DeleteFile(FileName5)
        End If
        If File.Exists(FileName6) Then
            My.Computer.FileSystem.DeleteFile(FileName6)
        End If
        If File.Exists(FileName7) Then
            My.Computer.FileSystem.DeleteFile(FileName7)
        End If
        If File.Exists(FileName8) Then
            My.Computer.FileSystem.DeleteFile(FileName8)
        End If
        If File.Exists(FileName9) Then
            My.Computer.FileSystem.DeleteFile(FileName9)
        End If
        If File.Exists(FileName10) Then
            My.Computer.FileSystem.DeleteFile(FileName10)
        End If
        If File.Exists(FileName11) Then
            My.Computer.FileSystem.DeleteFile(FileName11)
        End If
        If File.Exists(FileName12) Then
            My.Computer.FileSystem.DeleteFile(FileName12)
        End If
        If File.Exists(FileName13) Then
            My.Computer.FileSystem.DeleteFile(FileName13)
        End If
        If File.Exists(FileName14) Then
            My.Computer.FileSystem.DeleteFile(FileName14)
        End If
        If File.Exists(FileName15) Then
            My.Computer.FileSystem.DeleteFile(FileName15)
        End If
        If File.Exists(FileName16) Then
            My.Computer.FileSystem.DeleteFile(FileName16)
        End If
        If File.Exists(FileName17) Then
            My.Computer.FileSystem.DeleteFile(FileName17)
        End If
        If File.Exists(FileName18) Then
            My.Computer.FileSystem.DeleteFile(FileName18)
        End If
        If File.Exists(FileName19) Then
            My.Computer.FileSystem.DeleteFile(FileName19)
        End If
        If File.Exists(FileName20) Then
            My.Computer.FileSystem.DeleteFile(FileName20)
        End If
        If File.Exists(FileName21) Then
            My.Computer.FileSystem.DeleteFile(FileName21)
        End If
        If File.Exists(FileName22) Then
            My.Computer.FileSystem.DeleteFile(FileName22)
        End If
        If File.Exists(FileName23) Then
            My.Computer.FileSystem.DeleteFile(FileName23)
        End If
        If File.Exists(FileName24) Then
            My.Computer.FileSystem.DeleteFile(FileName24)
        End If
        If File.Exists(FileName25) Then
            My.Computer.FileSystem.DeleteFile(FileName25)
        End If
        If File.Exists(FileName26) Then
            My.Computer.FileSystem.DeleteFile(FileName26)
        End If
        If File.Exists(FileName27) Then
            My.Computer.FileSystem.DeleteFile(FileName27)
        End If
        If File.Exists(FileName28) Then
            My.Computer.FileSystem.DeleteFile(FileName28)
        End If
        If File.Exists(FileName29) Then
            My.Computer.FileSystem.DeleteFile(FileName29)
        End If
        If File.Exists(FileName30) Then
            My.Computer.FileSystem.DeleteFile(FileName30)
        End If
        If File.Exists(FileName31) Then
            My.Computer.FileSystem.DeleteFile(FileName31)
        End If
        If File.Exists(FileName32) Then
            My.Computer.FileSystem.DeleteFile(FileName32)
        End If
        If File.Exists(FileName33) Then
            My.Computer.FileSystem.DeleteFile(FileName33)
        End If
        If File.Exists(FileName34) Then
            My.Computer.FileSystem.DeleteFile(FileName34)
        End If
        If File.Exists(FileName35) Then
            My.Computer.FileSystem.DeleteFile(FileName35)
        End If
        If File.Exists(FileName36) Then
            My.Computer.FileSystem.DeleteFile(FileName36)
        End If
        If File.Exists(FileName37) Then
            My.Computer.FileSystem.DeleteFile(FileName37)
        End If
        If File.Exists(FileName38) Then
            My.Computer.FileSystem.DeleteFile(FileName38)
        End If
        ' These three named files are deleted last.
        If File.Exists(FileName39) Then
            My.Computer.FileSystem.DeleteFile(FileName39)
        End If
        If File.Exists(FileName40) Then
            My.Computer.FileSystem.DeleteFile(FileName40)
        End If
        If File.Exists(FileName41) Then
            My.Computer.FileSystem.DeleteFile(FileName41)
        End If
    End Sub

End Class
