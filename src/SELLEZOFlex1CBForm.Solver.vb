' Runs an external solver, INRESB3D.exe from the application folder, by typing the inputs
' directory, the input file name and the output file name into its console with SendKeys, then
' waits for it to exit. The output file it writes is read line by line into the list on the
' OutputText form, shown as an MDI child of Struct. After that, working files listed in this
' form's combo boxes are copied to the paths at the same positions in Form2's combo boxes, and a
' fixed set of temp*.out intermediates is deleted from the inputs directory. All paths come from
' two shared values: Dialog17.DirectoryTextBox.Text as the directory and this form's Text as the
' base file name.
Option Strict On
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports System.Threading
Imports System.IO

Partial Public Class SELLEZOFlex1CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each item's text is a source file path that tempFileCopy copies to the path at the same
    ''' index in Form2.ComboBox2.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Each item's text is a source file path that tempFileCopy copies to the path at the same
    ''' index in Form2.ComboBox1.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Runs the whole cycle in order: clear the old output, run the solver, display the result,
    ''' copy working files, delete intermediates. It blocks the UI thread until the solver closes.
    ''' </summary>
    Private Sub runFORTRAN()

        Dim InputsDirectory As String = Dialog17.DirectoryTextBox.Text
        Dim FileName As String = Me.Text
        ' For example, directory C:\Runs and form text Beam1 give C:\Runs\Beam1.dat.
        Dim InputFile As String = (InputsDirectory + "\" + FileName + ".dat")
        ' The solver is given the directory and the bare name separately, so only the name with
        ' its extension, Beam1.dat in the example, is typed into it.
        Dim InputFile2 As String = FileName + ".dat"

        'Execute Programs from Instruct 
        Dim Flex1CBFR As Process
        ' The solver is told to write Beam1Out.dat in the example, relative to the directory typed
        ' before it.
        Dim OutputFile As String = (FileName + "Out.dat")
        ' The full path of that same output, C:\Runs\Beam1Out.dat, is what gets read and displayed
        ' after the run.
        Dim DisplayText As String = (InputsDirectory + "\" + FileName + "Out.dat")
        ' Check to see if Output file already exists, if it does delete it 
        If System.IO.File.Exists(DisplayText) = True Then
            ' The previous output is removed before the run so that, if the solver writes nothing,
            ' the open below fails instead of showing a result from an earlier run.
            My.Computer.FileSystem.DeleteFile(DisplayText)
        End If
        '   Start the process 
        Flex1CBFR = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + "\INRESB3D.exe")
        '   Pause the program to all program to catch up 
        System.Threading.Thread.Sleep(500)
        '   Set input file name in FORTRAN and enter necessary ENTERS
        SendKeys.SendWait(EscapeSendKeys(InputsDirectory) + "{ENTER}" + EscapeSendKeys(InputFile2) + "{ENTER}" + EscapeSendKeys(OutputFile) + "{ENTER}")
        '   Tell procces to wait for FORTRAN to be completed
        Flex1CBFR.WaitForExit()
        ' The exit code is not read, so whether the run produced output is only found out when the
        ' output file is opened below.
        Flex1CBFR.Dispose()
        '   Pause the program to allow FORTRAN to catch up 
        System.Threading.Thread.Sleep(500)

        'Popup box to display output.dat text file

        Me.Hide()
        ' This form is hidden first and the output form is attached to the Struct MDI parent
        ' before it is shown.
        OutputText.MdiParent = Struct
        OutputText.Show()
        ' The caption and the text box both show the full output path, not just the file name.
        OutputText.Text = DisplayText
        OutputText.TextBox1.Text = DisplayText
        ' Any exception while opening or reading, not only a missing file, gives the same message,
        ' and the copy and delete steps after the Try still run.
        Try
            Using objReader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(DisplayText)
                'Clear anything in ListBox1
                OutputText.ListBox1.Items.Clear()
                ' One list item is added per line until EndOfStream; an empty file leaves the list
                ' empty after the Clear.
                Do While Not objReader.EndOfStream
                    OutputText.ListBox1.Items.Add(objReader.ReadLine)
                Loop
            End Using
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try
        ' Copying runs before the temp file cleanup, after the output has been displayed.
        tempFileCopy()
        tempFileDelete()

    End Sub 'End of Sub to execute FORTRAN

    ' Encloses each character that SendKeys treats as a key code in braces so it is typed literally.
    Private Function EscapeSendKeys(ByVal text As String) As String
        ' Each of + ^ % ~ ( ) { } [ ] is wrapped in braces and other characters, such as
        ' backslashes, pass through unchanged. For example C:\Runs (a) becomes C:\Runs {(}a{)},
        ' and a lone { becomes {{}.
        Return System.Text.RegularExpressions.Regex.Replace(text, "[+^%~(){}\[\]]", "{$0}")
    End Function


    ''' <summary>
    ''' Copies each working file to its destination by index. Item i of ComboBox1 is copied to item
    ''' i of Form2.ComboBox1, and ComboBox2 pairs with Form2.ComboBox2 the same way. Form2's lists
    ''' must have at least as many items as this form's, or the item lookup throws. A missing source
    ''' file is not copied.
    ''' </summary>
    Private Sub tempFileCopy()

        Dim int As Integer
        int = ComboBox1.Items.Count
        Dim i, x As Integer
        Dim p As String
        Dim q As String
        ' An empty ComboBox1 skips the first loop entirely; ComboBox2 is still processed below.
        If int > 0 Then
            For i = 0 To (int - 1)
                p = ComboBox1.Items.Item(i).ToString()
                q = Form2.ComboBox1.Items.Item(i).ToString()
                ' The destination is deleted first because CopyFile without an overwrite flag
                ' throws when the target already exists. If the source is missing, the old
                ' destination is still deleted and nothing replaces it.
                If System.IO.File.Exists(q) = True Then
                    My.Computer.FileSystem.DeleteFile(q)
                    If System.IO.File.Exists(p) Then My.Computer.FileSystem.CopyFile(p, q)
                Else
                    If System.IO.File.Exists(p) Then My.Computer.FileSystem.CopyFile(p, q)
                End If
                p = ""
                q = ""
            Next
        End If

        ' The second list is handled on its own, so the two lists can hold different numbers of
        ' items.
        x = ComboBox2.Items.Count
        If x <> 0 Then
            Dim y As Integer
            Dim z As String
            Dim zz As String
            For y = 0 To (x - 1)
                z = ComboBox2.Items.Item(y).ToString()
                zz = Form2.ComboBox2.Items.Item(y).ToString()
                ' Same rule as the first loop: an existing destination is removed even when its
                ' source file does not exist.
                If System.IO.File.Exists(zz) = True Then
                    My.Computer.FileSystem.DeleteFile(zz)
                    If System.IO.File.Exists(z) Then My.Computer.FileSystem.CopyFile(z, zz)
                Else
                    If System.IO.File.Exists(z) Then My.Computer.FileSystem.CopyFile(z, zz)
                End If
                z = ""
                zz = ""
            Next
        End If

    End Sub

    ''' <summary>
    ''' Deletes 51 fixed intermediates from the inputs directory: temp10 to temp47, temp51 to
    ''' temp60, and tempShear, tempControlPoints and tempPMCurve, all with the .out extension.
    ''' temp48 to temp50 are not part of the set. Each file is checked for existence first, so
    ''' missing files are skipped silently. A file held open elsewhere would make DeleteFile throw,
    ''' and nothing here catches it.
    ''' </summary>
    Private Sub tempFileDelete()
        'Delete intermediary output files created during process - Recall
        Dim InputsDirectory As String = Dialog17.DirectoryTextBox.Text
        Dim temp10File As String = (InputsDirectory + "\temp10.out")
        Dim temp11File As String = (InputsDirectory + "\temp11.out")
        Dim temp12File As String = (InputsDirectory + "\temp12.out")
        Dim temp13File As String = (InputsDirectory + "\temp13.out")
        Dim temp14File As String = (InputsDirectory + "\temp14.out")
        Dim temp15File As String = (InputsDirectory + "\temp15.out")
        Dim temp16File As String = (InputsDirectory + "\temp16.out")
        Dim temp17File As String = (InputsDirectory + "\temp17.out")
        Dim temp18File As String = (InputsDirectory + "\temp18.out")
        Dim temp19File As String = (InputsDirectory + "\temp19.out")
        Dim temp20File As String = (InputsDirectory + "\temp20.out")
        Dim temp21File As String = (InputsDirectory + "\temp21.out")
        Dim temp22File As String = (InputsDirectory + "\temp22.out")
        Dim temp23File As String = (InputsDirectory + "\temp23.out")
        Dim temp24File As String = (InputsDirectory + "\temp24.out")
        Dim temp25File As String = (InputsDirectory + "\temp25.out")
        Dim temp26File As String = (InputsDirectory + "\temp26.out")
        Dim temp27File As String = (InputsDirectory + "\temp27.out")
        Dim temp28File As String = (InputsDirectory + "\temp28.out")
        Dim temp29File As String = (InputsDirectory + "\temp29.out")
        Dim temp30File As String = (InputsDirectory + "\temp30.out")
        Dim temp31File As String = (InputsDirectory + "\temp31.out")
        Dim temp32File As String = (InputsDirectory + "\temp32.out")
        Dim temp33File As String = (InputsDirectory + "\temp33.out")
        Dim temp34File As String = (InputsDirectory + "\temp34.out")
        Dim temp35File As String = (InputsDirectory + "\temp35.out")
        Dim temp36File As String = (InputsDirectory + "\temp36.out")
        Dim temp37File As String = (InputsDirectory + "\temp37.out")
        Dim temp38File As String = (InputsDirectory + "\temp38.out")
        Dim temp39File As String = (InputsDirectory + "\temp39.out")
        Dim temp40File As String = (InputsDirectory + "\temp40.out")
        Dim temp41File As String = (InputsDirectory + "\temp41.out")
        Dim temp42File As String = (InputsDirectory + "\temp42.out")
        Dim temp43File As String = (InputsDirectory + "\temp43.out")
        Dim temp44File As String = (InputsDirectory + "\temp44.out")
        Dim temp45File As String = (InputsDirectory + "\temp45.out")
        Dim temp46File As String = (InputsDirectory + "\temp46.out")
        Dim temp47File As String = (InputsDirectory + "\temp47.out")
        Dim tempShearFile As String = (InputsDirectory + "\tempShear.out")
        Dim tempControlPointsFile As String = (InputsDirectory + "\tempControlPoints.out")
        Dim tempPMCurveFile As String = (InputsDirectory + "\tempPMCurve.out")

        ' This group, temp51 to temp60, is declared together and then assigned, and it is deleted
        ' before the temp10 to temp47 group.
        Dim temp51File, temp52File, temp53File, temp54File, temp55File, temp56File, temp57File, temp58File, temp59File, temp60File As String
        temp51File = (InputsDirectory + "\temp51.out")
        temp52File = (InputsDirectory + "\temp52.out")
        temp53File = (InputsDirectory + "\temp53.out")
        temp54File = (InputsDirectory + "\temp54.out")
        temp55File = (InputsDirectory + "\temp55.out")
        temp56File = (InputsDirectory + "\temp56.out")
        temp57File = (InputsDirectory + "\temp57.out")
        temp58File = (InputsDirectory + "\temp58.out")
        temp59File = (InputsDirectory + "\temp59.out")
        temp60File = (InputsDirectory + "\temp60.out")

        ' Deletion order has no dependency between files; each check and delete stands alone.
        If System.IO.File.Exists(temp51File) = True Then
            My.Computer.FileSystem.DeleteFile(temp51File)
        End If
        If System.IO.File.Exists(temp52File) = True Then
            My.Computer.FileSystem.DeleteFile(temp52File)
        End If
        If System.IO.File.Exists(temp53File) = True Then
            My.Computer.FileSystem.DeleteFile(temp53File)
        End If
        If System.IO.File.Exists(temp54File) = True Then
            My.Computer.FileSystem.DeleteFile(temp54File)
        End If
        If System.IO.File.Exists(temp55File) = True Then
            My.Computer.FileSystem.DeleteFile(temp55File)
        End If
        If System.IO.File.Exists(temp56File) = True Then
            My.Computer.FileSystem.DeleteFile(temp56File)
        End If
        If System.IO.File.Exists(temp57File) = True Then
            My.Computer.FileSystem.DeleteFile(temp57File)
        End If
        If System.IO.File.Exists(temp58File) = True Then
            My.Computer.FileSystem.DeleteFile(temp58File)
        End If
        If System.IO.File.Exists(temp59File) = True Then
            My.Computer.FileSystem.DeleteFile(temp59File)
        End If
        If System.IO.File.Exists(temp60File) = True Then
            My.Computer.FileSystem.DeleteFile(temp60File)
        End If

        ' The temp10 to temp47 group follows, one existence check and delete per file.
        If System.IO.File.Exists(temp10File) = True Then
            My.Computer.FileSystem.DeleteFile(temp10File)
        End If
        If System.IO.File.Exists(temp11File) = True Then
            My.Computer.FileSystem.DeleteFile(temp11File)
        End If
        If System.IO.File.Exists(temp12File) = True Then
            My.Computer.FileSystem.DeleteFile(temp12File)
        End If
        If System.IO.File.Exists(temp13File) = True Then
            My.Computer.FileSystem.DeleteFile(temp13File)
        End If
        If System.IO.File.Exists(temp14File) = True Then
            My.Computer.FileSystem.DeleteFile(temp14File)
        End If
        If System.IO.File.Exists(temp15File) = True Then
            My.Computer.FileSystem.DeleteFile(temp15File)
        End If
        If System.IO.File.Exists(temp16File) = True Then
            My.Computer.FileSystem.DeleteFile(temp16File)
        End If
        If System.IO.File.Exists(temp17File) = True Then
            My.Computer.FileSystem.DeleteFile(temp17File)
        End If
        If System.IO.File.Exists(temp18File) = True Then
            My.Computer.FileSystem.DeleteFile(temp18File)
        End If
        If System.IO.File.Exists(temp19File) = True Then
            My.Computer.FileSystem.DeleteFile(temp19File)
        End If
        If System.IO.File.Exists(temp20File) = True Then
            My.Computer.FileSystem.DeleteFile(temp20File)
        End If
        If System.IO.File.Exists(temp21File) = True Then
            My.Computer.FileSystem.DeleteFile(temp21File)
        End If
        If System.IO.File.Exists(temp22File) = True Then
            My.Computer.FileSystem.DeleteFile(temp22File)
        End If
        If System.IO.File.Exists(temp23File) = True Then
            My.Computer.FileSystem.DeleteFile(temp23File)
        End If
        If System.IO.File.Exists(temp24File) = True Then
            My.Computer.FileSystem.DeleteFile(temp24File)
        End If
        If System.IO.File.Exists(temp25File) = True Then
            My.Computer.FileSystem.DeleteFile(temp25File)
        End If
        If System.IO.File.Exists(temp26File) = True Then
            My.Computer.FileSystem.DeleteFile(temp26File)
        End If
        If System.IO.File.Exists(temp27File) = True Then
            My.Computer.FileSystem.DeleteFile(temp27File)
        End If
        If System.IO.File.Exists(temp28File) = True Then
            My.Computer.FileSystem.DeleteFile(temp28File)
        End If
        If System.IO.File.Exists(temp29File) = True Then
            My.Computer.FileSystem.DeleteFile(temp29File)
        End If
        If System.IO.File.Exists(temp30File) = True Then
            My.Computer.FileSystem.DeleteFile(temp30File)
        End If
        If System.IO.File.Exists(temp31File) = True Then
            My.Computer.FileSystem.DeleteFile(temp31File)
        End If
        If System.IO.File.Exists(temp32File) = True Then
            My.Computer.FileSystem.DeleteFile(temp32File)
        End If
        If System.IO.File.Exists(temp33File) = True Then
            My.Computer.FileSystem.DeleteFile(temp33File)
        End If
        If System.IO.File.Exists(temp34File) = True Then
            My.Computer.FileSystem.DeleteFile(temp34File)
        End If
        If System.IO.File.Exists(temp35File) = True Then
            My.Computer.FileSystem.DeleteFile(temp35File)
        End If
        If System.IO.File.Exists(temp36File) = True Then
            My.Computer.FileSystem.DeleteFile(temp36File)
        End If
        If System.IO.File.Exists(temp37File) = True Then
            My.Computer.FileSystem.DeleteFile(temp37File)
        End If
        If System.IO.File.Exists(temp38File) = True Then
            My.Computer.FileSystem.DeleteFile(temp38File)
        End If
        If System.IO.File.Exists(temp39File) = True Then
            My.Computer.FileSystem.DeleteFile(temp39File)
        End If
        If System.IO.File.Exists(temp40File) = True Then
            My.Computer.FileSystem.DeleteFile(temp40File)
        End If
        If System.IO.File.Exists(temp41File) = True Then
            My.Computer.FileSystem.DeleteFile(temp41File)
        End If
        If System.IO.File.Exists(temp42File) = True Then
            My.Computer.FileSystem.DeleteFile(temp42File)
        End If
        If System.IO.File.Exists(temp43File) = True Then
            My.Computer.FileSystem.DeleteFile(temp43File)
        End If
        If System.IO.File.Exists(temp44File) = True Then
            My.Computer.FileSystem.DeleteFile(temp44File)
        End If
        If System.IO.File.Exists(temp45File) = True Then
            My.Computer.FileSystem.DeleteFile(temp45File)
        End If
        If System.IO.File.Exists(temp46File) = True Then
            My.Computer.FileSystem.DeleteFile(temp46File)
        End If
        If System.IO.File.Exists(temp47File) = True Then
            My.Computer.FileSystem.DeleteFile(temp47File)
        End If
        ' The three named intermediates are removed last, with the same existence check as the
        ' numbered files.
        If System.IO.File.Exists(tempShearFile) = True Then
            My.Computer.FileSystem.DeleteFile(tempShearFile)
        End If
        If System.IO.File.Exists(tempControlPointsFile) = True Then
            My.Computer.FileSystem.DeleteFile(tempControlPointsFile)
        End If
        If System.IO.File.Exists(tempPMCurveFile) = True Then
            My.Computer.FileSystem.DeleteFile(tempPMCurveFile)
        End If
    End Sub

End Class
