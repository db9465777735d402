' Copies and clears the scratch files of a solver run. tempFileCopy walks this form's two
' combo-box lists of source paths and copies each file onto the path at the same index in Form2's
' matching combo box, replacing any file already there. tempFileDelete builds a fixed set of
' temp*.out names under the folder shown in Dialog17's DirectoryTextBox and deletes whichever of
' them exist. Neither routine keeps state of its own: both read other forms' controls at call
' time, so those controls must already hold the wanted paths and folder when the routine runs.
Imports System.IO
Partial Public Class BCFix4PHForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Pairs source and destination purely by position: item i of ComboBox1 is copied to item i of
    ''' Form2.ComboBox1, and likewise for the ComboBox2 pair. Form2's lists must hold at least as
    ''' many items as this form's, because a shorter list makes the indexed read throw. Any extra
    ''' items in Form2's lists are ignored.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim i, j, k, c As Integer
        ' With zero items the loop is skipped and nothing is copied; with 3 items, indices 0, 1
        ' and 2 are processed.
        c = ComboBox1.Items.Count
        Dim fileP, fileA As String
        If c > 0 Then
            For i = 0 To c - 1
                fileA = ComboBox1.Items(i).ToString()
                ' The destination comes from the other form's list, so reordering either list
                ' changes which file lands where.
                fileP = Form2.ComboBox1.Items(i).ToString()
                ' CopyFile without an overwrite flag throws if the destination exists, so an
                ' existing target is removed first, and both branches then make the same copy. A
                ' missing source file still throws from CopyFile, by which point the old target
                ' has already been deleted.
                If System.IO.File.Exists(fileP) Then
                    My.Computer.FileSystem.DeleteFile(fileP)
                    My.Computer.FileSystem.CopyFile(fileA, fileP)
                Else
                    My.Computer.FileSystem.CopyFile(fileA, fileP)
                End If
                fileA = ""
                fileP = ""
            Next i
        End If
        Dim fileP2, fileA2 As String
        ' The second pair of lists is handled the same way and independently of the first. An
        ' empty ComboBox2 skips this block, and the copies made by the first block remain in
        ' place.
        j = ComboBox2.Items.Count
        If Not j = 0 Then
            ' Index k runs from 0 to j - 1, so the count comes from this form's ComboBox2, not
            ' from Form2's.
            For k = 0 To j - 1
                fileA2 = ComboBox2.Items(k).ToString()
                fileP2 = Form2.ComboBox2.Items(k).ToString()
                ' This uses the same delete-then-copy order as above, because CopyFile refuses to
                ' overwrite by default.
                If System.IO.File.Exists(fileP2) Then
                    My.Computer.FileSystem.DeleteFile(fileP2)
                    My.Computer.FileSystem.CopyFile(fileA2, fileP2)
                Else
                    My.Computer.FileSystem.CopyFile(fileA2, fileP2)
                End If
                fileA2 = ""
                fileP2 = ""
            Next k
        End If
    End Sub

    ''' <summary>
    ''' Removes intermediate output files left in the working folder. Each name is checked before
    ''' deletion, so absent files are skipped without error, and calling this twice in a row gives
    ''' the same result as calling it once.
    ''' </summary>
    Private Sub tempFileDelete()
        Dim targetfile As String
        ' The folder is read from Dialog17 at call time. Each name is formed by plain
        ' concatenation, so a folder of C:\run gives C:\run\temp10.out.
        targetfile = Dialog17.DirectoryTextBox.Text
        Dim filename10, filename11, filename12, filename13, filename14, filename15, filename16, filename17, filename18, filename19, filename20, filename1s As String
        Dim filename21, filename22, filename23, filename24, filename25, filename26, filename27, filename28, filename29, filename30, filename31 As String
        Dim filename32, filename33, filename34, filename35, filename36, filename37, filename38, filename39, filename40, filename41, filename42, filename2s As String
        ' The numbered names cover temp10 to temp47 and temp51 to temp60, all with the .out
        ' extension.
        filename10 = targetfile + "\temp10.out"
        filename11 = targetfile + "\temp11.out"
        filename12 = targetfile + "\temp12.out"
        filename13 = targetfile + "\temp13.out"
        filename14 = targetfile + "\temp14.out"
        filename15 = targetfile + "\temp15.out"
        filename16 = targetfile + "\temp16.out"
        filename17 = targetfile + "\temp17.out"
        filename18 = targetfile + "\temp18.out"
        filename19 = targetfile + "\temp19.out"
        filename20 = targetfile + "\temp20.out"
        filename21 = targetfile + "\temp21.out"
        filename22 = targetfile + "\temp22.out"
        filename23 = targetfile + "\temp23.out"
        filename24 = targetfile + "\temp24.out"
        filename25 = targetfile + "\temp25.out"
        filename26 = targetfile + "\temp26.out"
        filename27 = targetfile + "\temp27.out"
        filename28 = targetfile + "\temp28.out"
        filename29 = targetfile + "\temp29.out"
        filename30 = targetfile + "\temp30.out"
        filename31 = targetfile + "\temp31.out"
        filename32 = targetfile + "\temp32.out"
        filename33 = targetfile + "\temp33.out"
        filename34 = targetfile + "\temp34.out"
        filename35 = targetfile + "\temp35.out"
        filename36 = targetfile + "\temp36.out"
        filename37 = targetfile + "\temp37.out"
        filename38 = targetfile + "\temp38.out"
        filename39 = targetfile + "\temp39.out"
        filename40 = targetfile + "\temp40.out"
        filename41 = targetfile + "\temp41.out"
        filename42 = targetfile + "\temp42.out"
        Dim filename43, filename44, filename45, filename46, filename47, filename3s As String
        filename43 = targetfile + "\temp43.out"
        filename44 = targetfile + "\temp44.out"
        filename45 = targetfile + "\temp45.out"
        filename46 = targetfile + "\temp46.out"
        filename47 = targetfile + "\temp47.out"
        ' Three named outputs are cleared alongside the numbered ones.
        filename1s = targetfile + "\tempShear.out"
        filename2s = targetfile + "\tempControlPoints.out"
        filename3s = targetfile + "\tempPMCurve.out"
        Dim filename51, filename52, filename53, filename54, filename55, filename56, filename57, filename58, filename59, filename60 As String
        filename51 = targetfile + "\temp51.out"
        filename52 = targetfile + "\temp52.out"
        filename53 = targetfile + "\temp53.out"
        filename54 = targetfile + "\temp54.out"
        filename55 = targetfile + "\temp55.out"
        filename56 = targetfile + "\temp56.out"
        filename57 = targetfile + "\temp57.out"
        filename58 = targetfile + "\temp58.out"
        filename59 = targetfile + "\temp59.out"
        filename60 = targetfile + "\temp60.out"

        ' Deletion order has no effect on the result, because each file is handled independently.
        ' A file that exists but cannot be removed, such as a locked one, makes DeleteFile throw
        ' and stops all the deletions after it.
        If System.IO.File.Exists(filename51) = True Then My.Computer.FileSystem.DeleteFile(filename51)
        If System.IO.File.Exists(filename52) = True Then My.Computer.FileSystem.DeleteFile(filename52)
        If System.IO.File.Exists(filename53) = True Then My.Computer.FileSystem.DeleteFile(filename53)
        If System.IO.File.Exists(filename54) = True Then My.Computer.FileSystem.DeleteFile(filename54)
        If System.IO.File.Exists(filename55) = True Then My.Computer.FileSystem.DeleteFile(filename55)
        If System.IO.File.Exists(filename56) = True Then My.Computer.FileSystem.DeleteFile(filename56)
        If System.IO.File.Exists(filename57) = True Then My.Computer.FileSystem.DeleteFile(filename57)
        If System.IO.File.Exists(filename58) = True Then My.Computer.FileSystem.DeleteFile(filename58)
        If System.IO.File.Exists(filename59) = True Then My.Computer.FileSystem.DeleteFile(filename59)
        If System.IO.File.Exists(filename60) = True Then My.Computer.FileSystem.DeleteFile(filename60)
        If System.IO.File.Exists(filename10) = True Then My.Computer.FileSystem.DeleteFile(filename10)
        If System.IO.File.Exists(filename11) = True Then My.Computer.FileSystem.DeleteFile(filename11)
        If System.IO.File.Exists(filename12) = True Then My.Computer.FileSystem.DeleteFile(filename12)
        If System.IO.File.Exists(filename13) = True Then My.Computer.FileSystem.DeleteFile(filename13)
        If System.IO.File.Exists(filename14) = True Then My.Computer.FileSystem.DeleteFile(filename14)
        If System.IO.File.Exists(filename15) = True Then My.Computer.FileSystem.DeleteFile(filename15)
        If System.IO.File.Exists(filename16) = True Then My.Computer.FileSystem.DeleteFile(filename16)
        If System.IO.File.Exists(filename17) = True Then My.Computer.FileSystem.DeleteFile(filename17)
        If System.IO.File.Exists(filename18) = True Then My.Computer.FileSystem.DeleteFile(filename18)
        If System.IO.File.Exists(filename19) = True Then My.Computer.FileSystem.DeleteFile(filename19)
        If System.IO.File.Exists(filename20) = True Then My.Computer.FileSystem.DeleteFile(filename20)
        If System.IO.File.Exists(filename21) = True Then My.Computer.FileSystem.DeleteFile(filename21)
        If System.IO.File.Exists(filename22) = True Then My.Computer.FileSystem.DeleteFile(filename22)
        If System.IO.File.Exists(filename23) = True Then My.Computer.FileSystem.DeleteFile(filename23)
        If System.IO.File.Exists(filename24) = True Then My.Computer.FileSystem.DeleteFile(filename24)
        If System.IO.File.Exists(filename25) = True Then My.Computer.FileSystem.DeleteFile(filename25)
        If System.IO.File.Exists(filename26) = True Then My.Computer.FileSystem.DeleteFile(filename26)
        If System.IO.File.Exists(filename27) = True Then My.Computer.FileSystem.DeleteFile(filename27)
        If System.IO.File.Exists(filename28) = True Then My.Computer.FileSystem.DeleteFile(filename28)
        If System.IO.File.Exists(filename29) = True Then My.Computer.FileSystem.DeleteFile(filename29)
        If System.IO.File.Exists(filename30) = True Then My.Computer.FileSystem.DeleteFile(filename30)
        If System.IO.File.Exists(filename31) = True Then My.Computer.FileSystem.DeleteFile(filename31)
        If System.IO.File.Exists(filename32) = True Then My.Computer.FileSystem.DeleteFile(filename32)
        If System.IO.File.Exists(filename33) = True Then My.Computer.FileSystem.DeleteFile(filename33)
        If System.IO.File.Exists(filename34) = True Then My.Computer.FileSystem.DeleteFile(filename34)
        If System.IO.File.Exists(filename35) = True Then My.Computer.FileSystem.DeleteFile(filename35)
        If System.IO.File.Exists(filename36) = True Then My.Computer.FileSystem.DeleteFile(filename36)
        If System.IO.File.Exists(filename37) = True Then My.Computer.FileSystem.DeleteFile(filename37)
        If System.IO.File.Exists(filename38) = True Then My.Computer.FileSystem.DeleteFile(filename38)
        If System.IO.File.Exists(filename39) = True Then My.Computer.FileSystem.DeleteFile(filename39)
        If System.IO.File.Exists(filename40) = True Then My.Computer.FileSystem.DeleteFile(filename40)
        If System.IO.File.Exists(filename41) = True Then My.Computer.FileSystem.DeleteFile(filename41)
        If System.IO.File.Exists(filename42) = True Then My.Computer.FileSystem.DeleteFile(filename42)
        If System.IO.File.Exists(filename43) = True Then My.Computer.FileSystem.DeleteFile(filename43)
        If System.IO.File.Exists(filename44) = True Then My.Computer.FileSystem.DeleteFile(filename44)
        If System.IO.File.Exists(filename45) = True Then My.Computer.FileSystem.DeleteFile(filename45)
        If System.IO.File.Exists(filename46) = True Then My.Computer.FileSystem.DeleteFile(filename46)
        If System.IO.File.Exists(filename47) = True Then My.Computer.FileSystem.DeleteFile(filename47)
        If System.IO.File.Exists(filename1s) = True Then My.Computer.FileSystem.DeleteFile(filename1s)
        If System.IO.File.Exists(filename2s) = True Then My.Computer.FileSystem.DeleteFile(filename2s)
        If System.IO.File.Exists(filename3s) = True Then My.Computer.FileSystem.DeleteFile(filename3s)
    End Sub

End Class
