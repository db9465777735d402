' Runs an external solver executable, types the project directory and the input and output file
' names into its console with SendKeys, waits for it to exit, then loads its output file line by
' line into a list box on an MDI child form. After a successful read, files named in this form's
' combo boxes are copied to the paths at the same index in Form2's combo boxes. A fixed set of
' temp output files is then removed from the project directory. runFORTRAN drives the whole
' sequence, and every path is built from Dialog17's directory text and this form's caption.
Imports System.IO

Partial Public Class BCFix5CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that handlers in this partial class can attach to it through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The steps run in a set order: delete the old output, start the solver, answer its prompts,
    ''' block until it exits, show and fill the output form, then copy and delete files. A
    ''' non-responding solver or an unreadable output file ends the method early, so the copy and
    ''' delete steps are skipped.
    ''' </summary>
    Private Sub runFORTRAN()
        Dim pathName, resPathName As String

        ' The directory text is used with "\" appended, so it should not end in a separator. For
        ' example, directory "D:\proj" with caption "Beam1" gives resPathName "Beam1.dat" and
        ' resFilePN "D:\proj\Beam1Out.dat".
        Dim dialog17PN As String = Dialog17.DirectoryTextBox.Text
        Dim formNamePN As String = Me.Text

        pathName = dialog17PN + "\" + formNamePN + ".dat"     'original data file
        ' Only the bare file name is typed into the solver, because the directory is sent to it as
        ' a separate answer.
        resPathName = formNamePN + ".dat"                     'data file for Fortran subroutine

        ' ========== run program ==========
        Dim resName As String = formNamePN + "Out.dat"
        Dim resFilePN As String = dialog17PN + "\" + formNamePN + "Out.dat"

        ' The previous result is removed first so that the read below cannot pick up stale output
        ' from an earlier run if the solver writes nothing.
        If IO.File.Exists(resFilePN) = True Then
            My.Computer.FileSystem.DeleteFile(resFilePN)
        End If

        System.Threading.Thread.Sleep(500)
        ' The executable is looked up next to this application, not in the project directory.
        ' Process.Start throws if the file is missing.
        Dim fortProcess As Process = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + "\" & "INRESB3D.exe") 'start Fortran program

        ' ========== input data, run ==========

        If fortProcess.Responding = True Then         'wait for input
            ' This pause gives the console time to show its first prompt before any keystrokes
            ' arrive.
            System.Threading.Thread.Sleep(500)

            ' SendWait types into whichever window has focus, so the solver console must be
            ' active. Three answers go in order, each ended by Enter: the directory, the input
            ' name and the output name. Each one is escaped so that characters such as + or ( are
            ' typed literally.
            System.Windows.Forms.SendKeys.SendWait(EscapeSendKeys(dialog17PN) + "{ENTER}" + EscapeSendKeys(resPathName) + "{ENTER}" + EscapeSendKeys(resName) + "{ENTER}") 'send data
            System.Threading.Thread.Sleep(500)
        Else
            ' If the solver is not responding, it is killed and released, and the user is asked to
            ' retry. Nothing is shown in the output form.
            fortProcess.Kill()
            fortProcess.Close()
            Dim ret As MsgBoxResult = MsgBox("                      Please click 'Execute' button and try again!                  ", _
            MsgBoxStyle.Information) : Return
        End If

        ' WaitForExit has no timeout and runs on the UI thread, so the form stays frozen until the
        ' solver ends.
        fortProcess.WaitForExit()   ' Wait until the fortran programm closes
        ' A further fixed pause follows before the output file is opened.
        System.Threading.Thread.Sleep(2500)    'wait for the res file to open
        fortProcess.Close()         ' Release the process resources

        ' This form is hidden, and OutputText is shown as an MDI child of Struct, with the output
        ' path in both its caption and its text box.
        Me.Hide()                          ' Hide Form
        OutputText.MdiParent = Struct
        OutputText.Show()               ' Display Form (MDI mode)
        OutputText.Text = resFilePN    ' path name for the output

        OutputText.TextBox1.Text = resFilePN
        '================================================================
        Try
            ' If the output file is missing or cannot be read, the list is cleared, a message is
            ' shown and the method returns before the copy and delete steps below.
            Using outputData As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(resFilePN)

                ' The list is cleared first so that lines from an earlier run do not stay above
                ' the new ones.
                OutputText.ListBox1.Items.Clear()      'Clear ListBox content

                ' Each line of the file becomes one list item in file order. An empty file leaves
                ' the list empty.
                While outputData.EndOfStream = False
                    OutputText.ListBox1.Items.Add(outputData.ReadLine)
                End While
            End Using
        Catch ex As Exception
            OutputText.ListBox1.Items.Clear()
            MsgBox("The result file could not be read: " + ex.Message, MsgBoxStyle.Exclamation) : Return
        End Try

        'Copy and delete temp files

        tempFileCopy()
        ' Copying runs before deleting. If a copy throws, the exception leaves runFORTRAN, and
        ' none of the temp files are deleted.
        tempFileDelete()
    End Sub

    ''' <summary>
    ''' Puts braces around each character that SendKeys treats as special, so it is typed literally.
    ''' </summary>
    Private Function EscapeSendKeys(ByVal value As String) As String
        ' The pattern matches any one of + ^ % ~ ( ) { } [ ], and $0 puts the matched character
        ' inside braces. For example, "a+b(c)" becomes "a{+}b{(}c{)}".
        Return System.Text.RegularExpressions.Regex.Replace(value, "[+^%~(){}\[\]]", "{$0}")
    End Function

    ''' <summary>
    ''' Item n of this form's ComboBox1 is the source path, and item n of Form2.ComboBox1 is the
    ''' destination. The same pairing is then done for the two ComboBox2 lists. Form2's lists need
    ''' at least as many items as this form's, or the index lookup throws.
    ''' </summary>
    Private Sub tempFileCopy()

        Dim temp As String
        Dim tempForm As String

        Dim countCB1 As Integer = ComboBox1.Items.Count
        ' An empty list copies nothing.
        If countCB1 > 0 Then
            For n As Integer = 0 To (countCB1 - 1)
                temp = ComboBox1.Items(n).ToString
                tempForm = Form2.ComboBox1.Items(n).ToString

                ' An existing destination is deleted first because CopyFile without the overwrite
                ' flag throws when the target already exists. A missing source file still throws
                ' here and stops the remaining copies.
                If IO.File.Exists(tempForm) = True Then
                    My.Computer.FileSystem.DeleteFile(tempForm)
                    My.Computer.FileSystem.CopyFile(temp, tempForm)
                Else
                    My.Computer.FileSystem.CopyFile(temp, tempForm)
                End If

                temp = ""
                tempForm = ""
            Next n
        End If

        Dim tempExist As String
        Dim tempFormExist As String

        Dim countCB2 As Integer = ComboBox2.Items.Count
        ' The second pass follows the same rule as the first, using the two ComboBox2 lists.
        If countCB2 <> 0 Then
            For n As Integer = 0 To (countCB2 - 1)
                tempExist = ComboBox2.Items(n).ToString
                tempFormExist = Form2.ComboBox2.Items(n).ToString

                If IO.File.Exists(tempFormExist) = True Then
                    My.Computer.FileSystem.DeleteFile(tempFormExist)
                    My.Computer.FileSystem.CopyFile(tempExist, tempFormExist)
                Else
                    My.Computer.FileSystem.CopyFile(tempExist, tempFormExist)
                End If

                tempExist = ""
                tempFormExist = ""
            Next n
        End If

    End Sub

    ''' <summary>
    ''' Deletes 51 fixed files from the directory in Dialog17. These are temp10 to temp47, temp51 to
    ''' temp60, and the shear, control-point and PM-curve files. Each file is checked before it is
    ''' deleted, so missing files are skipped and a repeated call does nothing.
    ''' </summary>
    Private Sub tempFileDelete()

        '' ========== Delete temp files from the project directory ==========

        Dim filePath As String = Dialog17.DirectoryTextBox.Text
        Dim pathName10, pathName11, pathName12, pathName13, pathName14, pathName15, pathName16, pathName17, pathName18, pathName19 As String
        Dim pathName20, pathName21, pathName22, pathName23, pathName24, pathName25, pathName26, pathName27, pathName28, pathName29 As String
        Dim pathName30, pathName31, pathName32, pathName33, pathName34, pathName35 As String
        Dim pathName36, pathName37, pathName38, pathName39, pathName40, pathName41, pathName42, pathName43, pathName44, pathName45, pathName46, pathName47 As String
        Dim pathNameSH As String

        ' The directory is read again at call time, so it must still match the one runFORTRAN used
        ' when the solver wrote these files.
        pathName10 = filePath + "\" + "temp10.out"   'path for the temp file
        pathName11 = filePath + "\" + "temp11.out"
        pathName12 = filePath + "\" + "temp12.out"
        pathName13 = filePath + "\" + "temp13.out"
        pathName14 = filePath + "\" + "temp14.out"
        pathName15 = filePath + "\" + "temp15.out"
        pathName16 = filePath + "\" + "temp16.out"
        pathName17 = filePath + "\" + "temp17.out"
        pathName18 = filePath + "\" + "temp18.out"
        pathName19 = filePath + "\" + "temp19.out"

        pathName20 = filePath + "\" + "temp20.out"
        pathName21 = filePath + "\" + "temp21.out"
        pathName22 = filePath + "\" + "temp22.out"
        pathName23 = filePath + "\" + "temp23.out"
        pathName24 = filePath + "\" + "temp24.out"
        pathName25 = filePath + "\" + "temp25.out"
        pathName26 = filePath + "\" + "temp26.out"
        pathName27 = filePath + "\" + "temp27.out"
        pathName28 = filePath + "\" + "temp28.out"
        pathName29 = filePath + "\" + "temp29.out"

        pathName30 = filePath + "\" + "temp30.out"
        pathName31 = filePath + "\" + "temp31.out"
        pathName32 = filePath + "\" + "temp32.out"
        pathName33 = filePath + "\" + "temp33.out"
        pathName34 = filePath + "\" + "temp34.out"
        pathName35 = filePath + "\" + "temp35.out"
        pathName36 = filePath + "\" + "temp36.out"
        pathName37 = filePath + "\" + "temp37.out"
        pathName38 = filePath + "\" + "temp38.out"
        pathName39 = filePath + "\" + "temp39.out"

        pathName40 = filePath + "\" + "temp40.out"
        pathName41 = filePath + "\" + "temp41.out"
        pathName42 = filePath + "\" + "temp42.out"
        pathName43 = filePath + "\" + "temp43.out"
        pathName44 = filePath + "\" + "temp44.out"
        pathName45 = filePath + "\" + "temp45.out"
        pathName46 = filePath + "\" + "temp46.out"
        pathName47 = filePath + "\" + "temp47.out"

        pathNameSH = filePath + "\" + "tempShear.out"
        Dim pathNameCP As String = filePath + "\" + "tempControlPoints.out"
        Dim pathNamePMC As String = filePath + "\" + "tempPMCurve.out"

        Dim pathName51, pathName52, pathName53, pathName54, pathName55 As String
        Dim pathName56, pathName57, pathName58, pathName59, pathName60 As String

        pathName51 = filePath + "\" + "temp51.out"
        pathName52 = filePath + "\" + "temp52.out"
        pathName53 = filePath + "\" + "temp53.out"
        pathName54 = filePath + "\" + "temp54.out"
        pathName55 = filePath + "\" + "temp55.out"
        pathName56 = filePath + "\" + "temp56.out"
        pathName57 = filePath + "\" + "temp57.out"
        pathName58 = filePath + "\" + "temp58.out"
        pathName59 = filePath + "\" + "temp59.out"
        pathName60 = filePath + "\" + "temp60.out"

        ' The temp51 to temp60 files are removed first. A delete that throws, for example on a
        ' locked file, stops the method, and every file after it is left in place.
        If IO.File.Exists(pathName51) = True Then
            My.Computer.FileSystem.DeleteFile(pathName51)
        End If
        If IO.File.Exists(pathName52) = True Then
            My.Computer.FileSystem.DeleteFile(pathName52)
        End If
        If IO.File.Exists(pathName53) = True Then
            My.Computer.FileSystem.DeleteFile(pathName53)
        End If
        If IO.File.Exists(pathName54) = True Then
            My.Computer.FileSystem.DeleteFile(pathName54)
        End If
        If IO.File.Exists(pathName55) = True Then
            My.Computer.FileSystem.DeleteFile(pathName55)
        End If

        If IO.File.Exists(pathName56) = True Then
            My.Computer.FileSystem.DeleteFile(pathName56)
        End If
        If IO.File.Exists(pathName57) = True Then
            My.Computer.FileSystem.DeleteFile(pathName57)
        End If
        If IO.File.Exists(pathName58) = True Then
            My.Computer.FileSystem.DeleteFile(pathName58)
        End If
        If IO.File.Exists(pathName59) = True Then
            My.Computer.FileSystem.DeleteFile(pathName59)
        End If
        If IO.File.Exists(pathName60) = True Then
            My.Computer.FileSystem.DeleteFile(pathName60)
        End If
        ' ================================================================
        If IO.File.Exists(pathName10) = True Then
            My.Computer.FileSystem.DeleteFile(pathName10)
        End If
        If IO.File.Exists(pathName11) = True Then
            My.Computer.FileSystem.DeleteFile(pathName11)
        End If
        If IO.File.Exists(pathName12) = True Then
            My.Computer.FileSystem.DeleteFile(pathName12)
        End If
        If IO.File.Exists(pathName13) = True Then
            My.Computer.FileSystem.DeleteFile(pathName13)
        End If
        If IO.File.Exists(pathName14) = True Then
            My.Computer.FileSystem.DeleteFile(pathName14)
        End If

        If IO.File.Exists(pathName15) = True Then
            My.Computer.FileSystem.DeleteFile(pathName15)
        End If
        If IO.File.Exists(pathName16) = True Then
            My.Computer.FileSystem.DeleteFile(pathName16)
        End If
        If IO.File.Exists(pathName17) = True Then
            My.Computer.FileSystem.DeleteFile(pathName17)
        End If
        If IO.File.Exists(pathName18) = True Then
            My.Computer.FileSystem.DeleteFile(pathName18)
        End If
        If IO.File.Exists(pathName19) = True Then
            My.Computer.FileSystem.DeleteFile(pathName19)
        End If

        If IO.File.Exists(pathName20) = True Then
            My.Computer.FileSystem.DeleteFile(pathName20)
        End If
        If IO.File.Exists(pathName21) = True Then
            My.Computer.FileSystem.DeleteFile(pathName21)
        End If
        If IO.File.Exists(pathName22) = True Then
            My.Computer.FileSystem.DeleteFile(pathName22)
        End If
        If IO.File.Exists(pathName23) = True Then
            My.Computer.FileSystem.DeleteFile(pathName23)
        End If
        If IO.File.Exists(pathName24) = True Then
            My.Computer.FileSystem.DeleteFile(pathName24)
        End If

        If IO.File.Exists(pathName25) = True Then
            My.Computer.FileSystem.DeleteFile(pathName25)
        End If
        If IO.File.Exists(pathName26) = True Then
            My.Computer.FileSystem.DeleteFile(pathName26)
        End If
        If IO.File.Exists(pathName27) = True Then
            My.Computer.FileSystem.DeleteFile(pathName27)
        End If
        If IO.File.Exists(pathName28) = True Then
            My.Computer.FileSystem.DeleteFile(pathName28)
        End If
        If IO.File.Exists(pathName29) = True Then
            My.Computer.FileSystem.DeleteFile(pathName29)
        End If

        If IO.File.Exists(pathName30) = True Then
            My.Computer.FileSystem.DeleteFile(pathName30)
        End If
        If IO.File.Exists(pathName31) = True Then
            My.Computer.FileSystem.DeleteFile(pathName31)
        End If
        If IO.File.Exists(pathName32) = True Then
            My.Computer.FileSystem.DeleteFile(pathName32)
        End If
        If IO.File.Exists(pathName33) = True Then
            My.Computer.FileSystem.DeleteFile(pathName33)
        End If
        If IO.File.Exists(pathName34) = True Then
            My.Computer.FileSystem.DeleteFile(pathName34)
        End If
        If IO.File.Exists(pathName35) = True Then
            My.Computer.FileSystem.DeleteFile(pathName35)
        End If

        If IO.File.Exists(pathName36) = True Then
            My.Computer.FileSystem.DeleteFile(pathName36)
        End If
        If IO.File.Exists(pathName37) = True Then
            My.Computer.FileSystem.DeleteFile(pathName37)
        End If
        If IO.File.Exists(pathName38) = True Then
            My.Computer.FileSystem.DeleteFile(pathName38)
        End If
        If IO.File.Exists(pathName39) = True Then
            My.Computer.FileSystem.DeleteFile(pathName39)
        End If
        If IO.File.Exists(pathName40) = True Then
            My.Computer.FileSystem.DeleteFile(pathName40)
        End If
        If IO.File.Exists(pathName41) = True Then
            My.Computer.FileSystem.DeleteFile(pathName41)
        End If
        If IO.File.Exists(pathName42) = True Then
            My.Computer.FileSystem.DeleteFile(pathName42)
        End If
        If IO.File.Exists(pathName43) = True Then
            My.Computer.FileSystem.DeleteFile(pathName43)
        End If
        If IO.File.Exists(pathName44) = True Then
            My.Computer.FileSystem.DeleteFile(pathName44)
        End If
        If IO.File.Exists(pathName45) = True Then
            My.Computer.FileSystem.DeleteFile(pathName45)
        End If
        If IO.File.Exists(pathName46) = True Then
            My.Computer.FileSystem.DeleteFile(pathName46)
        End If
        If IO.File.Exists(pathName47) = True Then
            My.Computer.FileSystem.DeleteFile(pathName47)
        End If
        ' The three named files are removed last, after all the numbered ones.
        If IO.File.Exists(pathNameSH) = True Then
            My.Computer.FileSystem.DeleteFile(pathNameSH)
        End If
        If IO.File.Exists(pathNameCP) = True Then
            My.Computer.FileSystem.DeleteFile(pathNameCP)
        End If
        If IO.File.Exists(pathNamePMC) = True Then
            My.Computer.FileSystem.DeleteFile(pathNamePMC)
        End If

    End Sub

End Class
