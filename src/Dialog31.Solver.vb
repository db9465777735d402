Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Owc11
Imports System.Windows.Forms
Imports System.Data.OleDb
Partial Public Class Dialog31
    Inherits System.Windows.Forms.Form

#Region "FORTRAN code"

    ''' <summary>
    ''' Runs the solver on PMCurve1.dat and writes PMCurve1Out.dat. The answers are typed into the
    ''' solver's console, not passed as arguments, so they must match its prompt order: folder, then
    ''' input file name, then output file name.
    ''' </summary>
    Private Sub runFORTRAN1()
        ' The three answers are built as plain strings and sent in one SendKeys call below. Only
        ' folderPath is escaped there, because the two file names are fixed literals with no
        ' SendKeys special characters in them.
        Dim folderPath As String
        Dim inputName As String
        Dim outputName As String

        ' My.Application.Info.DirectoryPath is the folder of the running application, so PMCurve
        ' is a subfolder beside the program. The same folder string is rebuilt in runFORTRAN7,
        ' both tempFileDelete methods and readTempShear, so moving the folder means changing every
        ' one of them.
        folderPath = My.Application.Info.DirectoryPath & "\" & "PMCurve"
        ' Bare file names with no folder part. The folder reaches the solver as its own first
        ' answer. Neither .dat name is in the tempFileDelete set, so the input and output files
        ' survive a cleanup.
        inputName = "PMCurve1.dat"
        ' runFORTRAN7 writes PMCurve7Out.dat instead, so after both runs the two output files sit
        ' side by side in PMCurve and neither overwrites the other.
        outputName = "PMCurve1Out.dat"
        ' Proc is kept only so the method can wait for the solver to end and then release the
        ' handle. No output is read from it.
        Dim Proc As Process
        ' Process.Start gets only the executable path, with no arguments and no working directory.
        ' If PMCurve.exe is missing, Process.Start throws here, before any keys are sent or any
        ' wait begins.
        Proc = Process.Start(My.Application.Info.DirectoryPath & "\PMCurve\PMCurve.exe")
        ' SendWait types into whichever window is active. The pause gives the new solver window
        ' time to take focus. If another window is in front when the keys go out, the answers land
        ' there and the solver keeps waiting.
        Threading.Thread.Sleep(500)
        ' Each answer ends with {ENTER}. With Enter after the folder, then after the input name,
        ' then after the output name, the solver gets exactly three lines.
        SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(folderPath, "[+^%~(){}\[\]]", "{$0}") & "{ENTER}" & inputName & "{ENTER}" & outputName & "{ENTER}")
        ' This blocks the UI thread until the solver closes. If a prompt was never answered, the
        ' dialog hangs here.
        Proc.WaitForExit()
        ' The solver has already exited at this point. Close only releases the resources the
        ' Process object holds and ends nothing.
        Proc.Close()
        ' A further half-second passes after the solver exits, so the method returns about one
        ' second later than the solver's own run time: 500 ms before typing and 500 ms here.
        Threading.Thread.Sleep(500)
    End Sub

    ''' <summary>
    ''' Same as runFORTRAN1, except for the input file (PMCurve7.dat) and the output file
    ''' (PMCurve7Out.dat).
    ''' </summary>
    Private Sub runFORTRAN7()
        ' Locals mirror runFORTRAN1. Only inputName and outputName get different values.
        Dim folderPath As String
        Dim inputName As String
        Dim outputName As String

        ' Same PMCurve folder as runFORTRAN1, so both runs share the same scratch files, and
        ' tempFileDelete1 or tempFileDelete7 clears what either run leaves.
        folderPath = My.Application.Info.DirectoryPath & "\" & "PMCurve"
        ' Nothing in this method writes PMCurve7.dat. The name is only passed on to the solver as
        ' its second answer.
        inputName = "PMCurve7.dat"
        outputName = "PMCurve7Out.dat"
        Dim Proc As Process
        ' This starts the same PMCurve.exe as runFORTRAN1. Only the typed file names tell the two
        ' runs apart.
        Proc = Process.Start(My.Application.Info.DirectoryPath & "\PMCurve\PMCurve.exe")
        Threading.Thread.Sleep(500)
        ' Regex.Replace wraps each of + ^ % ~ ( ) { } [ ] in braces, because SendKeys otherwise
        ' reads them as modifier keys or grouping. For example, a folder "C:\A+B\PMCurve" is sent
        ' as "C:\A{+}B\PMCurve", so the solver receives the literal path.
        SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(folderPath, "[+^%~(){}\[\]]", "{$0}") & "{ENTER}" & inputName & "{ENTER}" & outputName & "{ENTER}")
        ' No timeout is given, so the return depends only on the solver process ending.
        Proc.WaitForExit()
        Proc.Close()
        ' Same trailing half-second pause as runFORTRAN1, after the process handle is released.
        Threading.Thread.Sleep(500)
    End Sub

    ''' <summary>
    ''' Removes the solver's scratch files from the PMCurve folder. The set is temp10 to temp47,
    ''' temp51 to temp60, tempShear, tempControlPoints and tempPMCurve. tempShear.out is in the set,
    ''' so this must not run between a solver run and readTempShear, or there is nothing left to
    ''' read.
    ''' </summary>
    Private Sub tempFileDelete1()
        ' Fifty-one path strings plus path0. Each holds one full file path under PMCurve and is
        ' used once, in a check-then-delete pair below.
        Dim path0 As String
        Dim path1 As String
        Dim path2 As String
        Dim path3 As String
        Dim path4 As String
        Dim path5 As String
        Dim path6 As String
        Dim path7 As String
        Dim path8 As String
        Dim path9 As String
        Dim path10 As String
        Dim path11 As String
        Dim path12 As String
        Dim path13 As String
        Dim path14 As String
        Dim path15 As String
        Dim path16 As String
        Dim path17 As String
        Dim path18 As String
        Dim path19 As String
        Dim path20 As String
        Dim path21 As String
        Dim path22 As String
        Dim path23 As String
        Dim path24 As String
        Dim path25 As String
        Dim path26 As String
        Dim path27 As String
        Dim path28 As String
        Dim path29 As String
        Dim path30 As String
        Dim path31 As String
        Dim path32 As String
        Dim path33 As String
        Dim path34 As String
        Dim path35 As String
        Dim path36 As String
        Dim path37 As String
        Dim path38 As String
        Dim path39 As String
        Dim path40 As String
        Dim path41 As String
        Dim path42 As String
        Dim path43 As String
        Dim path44 As String
        Dim path45 As String
        Dim path46 As String
        Dim path47 As String
        Dim path48 As String
        Dim path49 As String
        Dim path50 As String
        Dim path51 As String
        ' fileExists is reused for every file. Its value is only meaningful right after its own
        ' Exists call, before the matching DeleteFile.
        Dim fileExists As Boolean

        ' Each pathN for N from 1 to 38 names tempM.out with M = N + 9, for example path1 to
        ' temp10.out and path38 to temp47.out. path42 to path51 name temp51.out to temp60.out.
        path0 = My.Application.Info.DirectoryPath & "\" & "PMCurve"
        path1 = path0 & "\" & "temp10.out"
        path2 = path0 & "\" & "temp11.out"
        path3 = path0 & "\" & "temp12.out"
        path4 = path0 & "\" & "temp13.out"
        path5 = path0 & "\" & "temp14.out"
        path6 = path0 & "\" & "temp15.out"
        path7 = path0 & "\" & "temp16.out"
        path8 = path0 & "\" & "temp17.out"
        path9 = path0 & "\" & "temp18.out"
        path10 = path0 & "\" & "temp19.out"
        path11 = path0 & "\" & "temp20.out"
        path12 = path0 & "\" & "temp21.out"
        path13 = path0 & "\" & "temp22.out"
        path14 = path0 & "\" & "temp23.out"
        path15 = path0 & "\" & "temp24.out"
        path16 = path0 & "\" & "temp25.out"
        path17 = path0 & "\" & "temp26.out"
        path18 = path0 & "\" & "temp27.out"
        path19 = path0 & "\" & "temp28.out"
        path20 = path0 & "\" & "temp29.out"
        path21 = path0 & "\" & "temp30.out"
        path22 = path0 & "\" & "temp31.out"
        path23 = path0 & "\" & "temp32.out"
        path24 = path0 & "\" & "temp33.out"
        path25 = path0 & "\" & "temp34.out"
        path26 = path0 & "\" & "temp35.out"
        path27 = path0 & "\" & "temp36.out"
        path28 = path0 & "\" & "temp37.out"
        path29 = path0 & "\" & "temp38.out"
        path30 = path0 & "\" & "temp39.out"
        path31 = path0 & "\" & "temp40.out"
        path32 = path0 & "\" & "temp41.out"
        path33 = path0 & "\" & "temp42.out"
        path34 = path0 & "\" & "temp43.out"
        path35 = path0 & "\" & "temp44.out"
        path36 = path0 & "\" & "temp45.out"
        path37 = path0 & "\" & "temp46.out"
        path38 = path0 & "\" & "temp47.out"
        ' path39 to path41 break the numbered pattern and name the three fixed files. No path
        ' names temp48.out to temp50.out, so files with those names are never removed here.
        path39 = path0 & "\" & "tempShear.out"
        path40 = path0 & "\" & "tempControlPoints.out"
        path41 = path0 & "\" & "tempPMCurve.out"
        ' path42 to path51 are listed after the named files but deleted before everything else
        ' below.
        path42 = path0 & "\" & "temp51.out"
        path43 = path0 & "\" & "temp52.out"
        path44 = path0 & "\" & "temp53.out"
        path45 = path0 & "\" & "temp54.out"
        path46 = path0 & "\" & "temp55.out"
        path47 = path0 & "\" & "temp56.out"
        path48 = path0 & "\" & "temp57.out"
        path49 = path0 & "\" & "temp58.out"
        path50 = path0 & "\" & "temp59.out"
        path51 = path0 & "\" & "temp60.out"

        ' Deletion order is temp51 to temp60 first, then temp10 to temp47, then the three named
        ' files. Missing files are skipped. If DeleteFile throws on a file that exists but cannot
        ' be deleted, the files after it in this order stay in place.
        fileExists = IO.File.Exists(path42)
        ' IO.File.Exists returns False rather than throwing for an empty, invalid or inaccessible
        ' path, so a file that cannot be checked is treated as missing and simply skipped.
        If fileExists = True Then
            ' Called with only a path, DeleteFile removes the file permanently rather than sending
            ' it to the Recycle Bin, and shows no confirmation first.
            My.Computer.FileSystem.DeleteFile(path42)
        End If
        ' The numbered group runs in ascending order, temp51 up to temp60, each with the same
        ' check-then-delete pair.
        fileExists = IO.File.Exists(path43)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path43)
        End If
        fileExists = IO.File.Exists(path44)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path44)
        End If
        fileExists = IO.File.Exists(path45)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path45)
        End If
        fileExists = IO.File.Exists(path46)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path46)
        End If
        fileExists = IO.File.Exists(path47)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path47)
        End If
        fileExists = IO.File.Exists(path48)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path48)
        End If
        fileExists = IO.File.Exists(path49)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path49)
        End If
        fileExists = IO.File.Exists(path50)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path50)
        End If
        fileExists = IO.File.Exists(path51)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path51)
        End If


        ' Second group: path1 to path38, that is, temp10.out up to temp47.out in ascending order.
        fileExists = IO.File.Exists(path1)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path1)
        End If
        fileExists = IO.File.Exists(path2)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path2)
        End If
        fileExists = IO.File.Exists(path3)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path3)
        End If

        ' Still in the first numbered run: temp13.out onward. The blank lines here only split the
        ' list and change nothing in the order.
        fileExists = IO.File.Exists(path4)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path4)
        End If
        fileExists = IO.File.Exists(path5)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path5)
        End If
        fileExists = IO.File.Exists(path6)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path6)
        End If
        fileExists = IO.File.Exists(path7)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path7)
        End If
        fileExists = IO.File.Exists(path8)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path8)
        End If

        ' Continues with temp18.out. Order matters only when a delete throws, because every file
        ' after that point is left in place.
        fileExists = IO.File.Exists(path9)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path9)
        End If
        fileExists = IO.File.Exists(path10)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path10)
        End If
        fileExists = IO.File.Exists(path11)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path11)
        End If
        fileExists = IO.File.Exists(path12)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path12)
        End If
        fileExists = IO.File.Exists(path13)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path13)
        End If
        fileExists = IO.File.Exists(path14)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path14)
        End If

        ' temp24.out to temp30.out follow, same pattern.
        fileExists = IO.File.Exists(path15)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path15)
        End If
        fileExists = IO.File.Exists(path16)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path16)
        End If
        fileExists = IO.File.Exists(path17)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path17)
        End If
        fileExists = IO.File.Exists(path18)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path18)
        End If
        fileExists = IO.File.Exists(path19)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path19)
        End If
        fileExists = IO.File.Exists(path20)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path20)
        End If
        fileExists = IO.File.Exists(path21)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path21)
        End If


        ' temp31.out to temp38.out follow, same pattern.
        fileExists = IO.File.Exists(path22)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path22)
        End If
        fileExists = IO.File.Exists(path23)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path23)
        End If
        fileExists = IO.File.Exists(path24)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path24)
        End If
        fileExists = IO.File.Exists(path25)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path25)
        End If
        fileExists = IO.File.Exists(path26)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path26)
        End If
        fileExists = IO.File.Exists(path27)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path27)
        End If
        fileExists = IO.File.Exists(path28)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path28)
        End If
        fileExists = IO.File.Exists(path29)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path29)
        End If

        ' temp39.out to temp47.out close the numbered range before the three named files.
        fileExists = IO.File.Exists(path30)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path30)
        End If
        fileExists = IO.File.Exists(path31)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path31)
        End If
        fileExists = IO.File.Exists(path32)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path32)
        End If
        fileExists = IO.File.Exists(path33)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path33)
        End If
        fileExists = IO.File.Exists(path34)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path34)
        End If
        fileExists = IO.File.Exists(path35)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path35)
        End If
        fileExists = IO.File.Exists(path36)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path36)
        End If
        fileExists = IO.File.Exists(path37)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path37)
        End If
        fileExists = IO.File.Exists(path38)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path38)
        End If
        ' The three named files go last, after every numbered file, so tempShear.out is removed
        ' only once all the numbered deletes have succeeded.
        fileExists = IO.File.Exists(path39)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path39)
        End If
        ' tempControlPoints.out is handled exactly like the numbered files: skipped if absent,
        ' deleted permanently if present.
        fileExists = IO.File.Exists(path40)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path40)
        End If
        ' tempPMCurve.out is the final file in the order. Reaching the end of the method means
        ' every listed file that existed is gone.
        fileExists = IO.File.Exists(path41)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path41)
        End If
    End Sub

    ''' <summary>
    ''' Same file list and order as tempFileDelete1, so either one clears the same set.
    ''' </summary>
    Private Sub tempFileDelete7()
        ' Locals and paths match tempFileDelete1 one for one. A change to the file set has to be
        ' made in both methods, or they stop clearing the same files.
        Dim path0 As String
        Dim path1 As String
        Dim path2 As String
        Dim path3 As String
        Dim path4 As String
        Dim path5 As String
        Dim path6 As String
        Dim path7 As String
        Dim path8 As String
        Dim path9 As String
        Dim path10 As String
        Dim path11 As String
        Dim path12 As String
        Dim path13 As String
        Dim path14 As String
        Dim path15 As String
        Dim path16 As String
        Dim path17 As String
        Dim path18 As String
        Dim path19 As String
        Dim path20 As String
        Dim path21 As String
        Dim path22 As String
        Dim path23 As String
        Dim path24 As String
        Dim path25 As String
        Dim path26 As String
        Dim path27 As String
        Dim path28 As String
        Dim path29 As String
        Dim path30 As String
        Dim path31 As String
        Dim path32 As String
        Dim path33 As String
        Dim path34 As String
        Dim path35 As String
        Dim path36 As String
        Dim path37 As String
        Dim path38 As String
        Dim path39 As String
        Dim path40 As String
        Dim path41 As String
        Dim path42 As String
        Dim path43 As String
        Dim path44 As String
        Dim path45 As String
        Dim path46 As String
        Dim path47 As String
        Dim path48 As String
        Dim path49 As String
        Dim path50 As String
        Dim path51 As String
        ' Same single flag reused for every check, as in tempFileDelete1.
        Dim fileExists As Boolean

        ' Same PMCurve folder under the application directory as the solver runs use.
        path0 = My.Application.Info.DirectoryPath & "\" & "PMCurve"
        ' path1 to path38 again map to temp10.out to temp47.out. The offset of 9 is the same as in
        ' tempFileDelete1.
        path1 = path0 & "\" & "temp10.out"
        path2 = path0 & "\" & "temp11.out"
        path3 = path0 & "\" & "temp12.out"
        path4 = path0 & "\" & "temp13.out"
        path5 = path0 & "\" & "temp14.out"
        path6 = path0 & "\" & "temp15.out"
        path7 = path0 & "\" & "temp16.out"
        path8 = path0 & "\" & "temp17.out"
        path9 = path0 & "\" & "temp18.out"
        path10 = path0 & "\" & "temp19.out"
        path11 = path0 & "\" & "temp20.out"
        path12 = path0 & "\" & "temp21.out"
        path13 = path0 & "\" & "temp22.out"
        path14 = path0 & "\" & "temp23.out"
        path15 = path0 & "\" & "temp24.out"
        path16 = path0 & "\" & "temp25.out"
        path17 = path0 & "\" & "temp26.out"
        path18 = path0 & "\" & "temp27.out"
        path19 = path0 & "\" & "temp28.out"
        path20 = path0 & "\" & "temp29.out"
        path21 = path0 & "\" & "temp30.out"
        path22 = path0 & "\" & "temp31.out"
        path23 = path0 & "\" & "temp32.out"
        path24 = path0 & "\" & "temp33.out"
        path25 = path0 & "\" & "temp34.out"
        path26 = path0 & "\" & "temp35.out"
        path27 = path0 & "\" & "temp36.out"
        path28 = path0 & "\" & "temp37.out"
        path29 = path0 & "\" & "temp38.out"
        path30 = path0 & "\" & "temp39.out"
        path31 = path0 & "\" & "temp40.out"
        path32 = path0 & "\" & "temp41.out"
        path33 = path0 & "\" & "temp42.out"
        path34 = path0 & "\" & "temp43.out"
        path35 = path0 & "\" & "temp44.out"
        path36 = path0 & "\" & "temp45.out"
        path37 = path0 & "\" & "temp46.out"
        path38 = path0 & "\" & "temp47.out"
        ' The three named files hold the same slots, path39 to path41, as in tempFileDelete1.
        path39 = path0 & "\" & "tempShear.out"
        path40 = path0 & "\" & "tempControlPoints.out"
        path41 = path0 & "\" & "tempPMCurve.out"
        ' temp51.out to temp60.out again occupy path42 to path51, and temp48 to temp50 are again
        ' absent.
        path42 = path0 & "\" & "temp51.out"
        path43 = path0 & "\" & "temp52.out"
        path44 = path0 & "\" & "temp53.out"
        path45 = path0 & "\" & "temp54.out"
        path46 = path0 & "\" & "temp55.out"
        path47 = path0 & "\" & "temp56.out"
        path48 = path0 & "\" & "temp57.out"
        path49 = path0 & "\" & "temp58.out"
        path50 = path0 & "\" & "temp59.out"
        path51 = path0 & "\" & "temp60.out"

        ' The deletion order matches tempFileDelete1: temp51 to temp60 first.
        fileExists = IO.File.Exists(path42)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path42)
        End If
        fileExists = IO.File.Exists(path43)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path43)
        End If
        fileExists = IO.File.Exists(path44)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path44)
        End If
        fileExists = IO.File.Exists(path45)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path45)
        End If
        fileExists = IO.File.Exists(path46)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path46)
        End If
        fileExists = IO.File.Exists(path47)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path47)
        End If
        fileExists = IO.File.Exists(path48)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path48)
        End If
        fileExists = IO.File.Exists(path49)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path49)
        End If
        fileExists = IO.File.Exists(path50)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path50)
        End If
        fileExists = IO.File.Exists(path51)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path51)
        End If


        ' Then temp10.out to temp47.out in ascending order.
        fileExists = IO.File.Exists(path1)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path1)
        End If
        fileExists = IO.File.Exists(path2)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path2)
        End If
        fileExists = IO.File.Exists(path3)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path3)
        End If

        fileExists = IO.File.Exists(path4)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path4)
        End If
        fileExists = IO.File.Exists(path5)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path5)
        End If
        fileExists = IO.File.Exists(path6)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path6)
        End If
        fileExists = IO.File.Exists(path7)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path7)
        End If
        fileExists = IO.File.Exists(path8)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path8)
        End If

        fileExists = IO.File.Exists(path9)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path9)
        End If
        fileExists = IO.File.Exists(path10)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path10)
        End If
        fileExists = IO.File.Exists(path11)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path11)
        End If
        fileExists = IO.File.Exists(path12)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path12)
        End If
        fileExists = IO.File.Exists(path13)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path13)
        End If
        fileExists = IO.File.Exists(path14)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path14)
        End If

        fileExists = IO.File.Exists(path15)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path15)
        End If
        fileExists = IO.File.Exists(path16)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path16)
        End If
        fileExists = IO.File.Exists(path17)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path17)
        End If
        fileExists = IO.File.Exists(path18)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path18)
        End If
        fileExists = IO.File.Exists(path19)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path19)
        End If
        fileExists = IO.File.Exists(path20)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path20)
        End If
        fileExists = IO.File.Exists(path21)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path21)
        End If


        ' temp31.out onward, unchanged from tempFileDelete1.
        fileExists = IO.File.Exists(path22)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path22)
        End If
        fileExists = IO.File.Exists(path23)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path23)
        End If
        fileExists = IO.File.Exists(path24)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path24)
        End If
        fileExists = IO.File.Exists(path25)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path25)
        End If
        fileExists = IO.File.Exists(path26)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path26)
        End If
        fileExists = IO.File.Exists(path27)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path27)
        End If
        fileExists = IO.File.Exists(path28)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path28)
        End If
        fileExists = IO.File.Exists(path29)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path29)
        End If

        ' temp39.out to temp47.out, then the named files.
        fileExists = IO.File.Exists(path30)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path30)
        End If
        fileExists = IO.File.Exists(path31)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path31)
        End If
        fileExists = IO.File.Exists(path32)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path32)
        End If
        fileExists = IO.File.Exists(path33)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path33)
        End If
        fileExists = IO.File.Exists(path34)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path34)
        End If
        fileExists = IO.File.Exists(path35)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path35)
        End If
        fileExists = IO.File.Exists(path36)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path36)
        End If
        fileExists = IO.File.Exists(path37)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path37)
        End If
        fileExists = IO.File.Exists(path38)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path38)
        End If
        ' tempShear.out is removed here, so readTempShear must run before this method if its
        ' results are wanted.
        fileExists = IO.File.Exists(path39)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path39)
        End If
        fileExists = IO.File.Exists(path40)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path40)
        End If
        ' Last delete in the order, as in tempFileDelete1.
        fileExists = IO.File.Exists(path41)
        If fileExists = True Then
            My.Computer.FileSystem.DeleteFile(path41)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Reads the shear results from tempShear.out into Dialog39, then works out the inclination
    ''' angle. If the file does not exist, Dialog39 is left as it was.
    ''' </summary>
    Private Sub readTempShear()
        ' path0 and path are built the same way as in the other methods, so this reads the
        ' tempShear.out that the solver runs leave in PMCurve.
        Dim path0 As String
        Dim path As String
        Dim fileInfo0 As System.IO.FileInfo
        Dim textFile1 As System.IO.StreamReader
        Dim inputString As String
        Dim returnString As String
        ' ii holds the 1-based position of the first "=" in the current result line. A value of 0
        ' means there is no "=".
        Dim ii As Integer
        ' strIndex holds a position as text. The marker test below converts it back with CDbl.
        Dim strIndex As String
        Dim strResult1 As String
        Dim strResult2 As String
        Dim strResult3 As String
        Dim strResult4 As String
        Dim strOutput As String
        ' aaa holds the angle in degrees as a Double. Atan keeps it between −90 and 90 inclusive,
        ' or NaN.
        Dim aaa As Double

        path0 = My.Application.Info.DirectoryPath & "\" & "PMCurve"
        path = path0 & "\" & "tempShear.out"
        ' FileInfo takes its Exists value when first read. A file that cannot be accessed also
        ' reports False, and the method then does nothing at all.
        fileInfo0 = New System.IO.FileInfo(path)
        Dim fileExists As Boolean
        fileExists = fileInfo0.Exists
        If fileExists = True Then
            ' StreamReader opens the file with its default encoding detection: UTF-8 unless a
            ' byte-order mark says otherwise.
            textFile1 = New System.IO.StreamReader(path)
            ' All result strings start empty. A file with no "MAT. NO." line therefore writes
            ' empty text to VCI, VCF and VS, and C falls back to TextBox1.
            strIndex = ""
            returnString = ""
            strResult3 = ""
            strResult2 = ""
            strResult4 = ""
            strResult1 = ""
            strOutput = ""
            ' ii starts at 0 and is overwritten for every result line inside the marker block.
            ii = 0
            ' The outer loop tests one line at a time. The inner For consumes the eight lines
            ' after each marker, so those lines are never checked for a marker themselves.
            Do Until textFile1.EndOfStream
                ' EndOfStream was just False, so this ReadLine always returns a line. Inside the
                ' For loop below no such check is made.
                inputString = textFile1.ReadLine()
                ' IndexOf returns -1 when the marker is absent and 0 when it starts the line.
                strIndex = inputString.IndexOf("MAT. NO.")
                ' strIndex is a String, so the Integer from IndexOf is turned into text here and
                ' CDbl turns it back into a number.
                If CDbl(strIndex) >= 0 Then
                    ' Each marker must be followed by at least eight more lines. At end of file
                    ' ReadLine returns Nothing, and .Trim on it throws. If several markers appear,
                    ' the values from the last block win.
                    For i = 1 To 8
                        inputString = textFile1.ReadLine().Trim
                        ' InStr is 1-based and gives the first "=". If there is no "=", it returns
                        ' 0 and the whole trimmed line is kept.
                        ii = InStr(inputString, "=", CompareMethod.Text)
                        ' For "Vc = 123.4", ii = 4 and Len = 10, so Right takes 6 characters, "
                        ' 123.4", which trims to "123.4".
                        returnString = Microsoft.VisualBasic.Right(inputString, Len(inputString) - ii).Trim
                        If i = 1 Then strResult3 = returnString
                        If i = 2 Then strResult2 = returnString
                        If i = 4 Then strResult4 = returnString
                        If i = 8 Then strResult1 = returnString
                    Next i
                End If
            Loop
            ' The reader is closed before any dialog box is touched. Every later step works from
            ' the four saved strings and this form's own text boxes.
            textFile1.Close()
            ' VCI, VCF and VS get the raw text after "=", with no number formatting. C, below, is
            ' always shown with two decimals.
            Dialog39.VCITextBox.Text = strResult3
            ' These three assignments run whenever the file exists, even with no marker found. Any
            ' earlier values in the VCI, VCF and VS boxes are then replaced by empty text.
            Dialog39.VCFTextBox.Text = strResult2
            Dialog39.VSTextBox.Text = strResult4
            ' strFType ends up holding C's displayed text. The empty assignment is overwritten
            ' before the value is used.
            Dim strFType As String
            strFType = ""
            ' Val parses the leading number and returns 0 for empty or non-numeric text. So a
            ' missing 8th-line value, or one that is exactly 0, falls back to TextBox1.
            If Val(strResult1) <> 0 Then Dialog39.CTextBox.Text = String.Format("{0:0.00}", Val(strResult1))
            ' Exactly one of these two lines applies. In the fallback, C is TextBox1 rounded to
            ' two decimals, so for a TextBox1 of 48 the box shows "48.00", the numerator below is
            ' 0, and the angle comes out 0.00, or NaN if L is also 0.
            If Val(strResult1) = 0 Then Dialog39.CTextBox.Text = String.Format("{0:0.00}", Val(TextBox1.Text))
            ' The angle takes C from the formatted text, so it uses the value rounded to two
            ' decimals, not the full value read from the file.
            strFType = Dialog39.CTextBox.Text
            ' fType is the field set by findType. The four names listed select the single-L
            ' formula, and any other value of fType, including one that findType never changed,
            ' takes the 2 × L branch. Or evaluates all four comparisons, which only costs time.
            If fType = "BCFix1CB" Or fType = "BCFlex1CB" Or fType = "SELLEZOFix1CB" Or fType = "SELLEZOFlex1CB" Then
                ' Angle in degrees = atan((TextBox1 − C) / L) × 180 / π. With TextBox1 = 500, C =
                ' 200 and L = 300, this is atan(1) = 45.00. If C is larger than TextBox1, the
                ' angle is negative.
                aaa = Math.Atan((Val(TextBox1.Text) - Val(strFType)) / Val(LTextBox.Text)) * 180 / Math.PI
            Else
                ' Same as above, but over 2 × L. With TextBox1 = 500, C = 200 and L = 300, this is
                ' atan(300 / 600) = 26.57.
                aaa = Math.Atan((Val(TextBox1.Text) - Val(strFType)) / (2 * Val(LTextBox.Text))) * 180 / Math.PI
            End If
            ' Double division by a zero L gives ±Infinity, which Atan turns into ±90.00. If the
            ' numerator is also 0, the result is NaN and the box shows "NaN".
            Dialog39.ALFATextBox.Text = String.Format("{0:0.00}", aaa)
        End If
    End Sub

End Class
