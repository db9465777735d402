' Drives an external console program, PMCurve.exe in the PMCurve folder under the application
' directory, and handles the files around it for this dialog. The runFORTRAN routines start the
' program and type the folder, input file name and output file name into it as keystrokes, then
' block until it exits. The tempFileDelete routines remove the fixed set of .out files left in
' that folder, and readTempShear reads values from tempShear.out into Dialog39's text boxes and
' computes an angle from them. All of these routines build their paths from
' My.Application.Info.DirectoryPath & "\PMCurve", so they all work on the same folder.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class Dialog36
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs PMCurve.exe on PMCurve1.dat and has it write PMCurve1Out.dat in the PMCurve folder, and
	''' returns only after the process has ended. The calling thread, and so this form, stays
	''' blocked for the whole run.
	''' </summary>
	Private Sub runFORTRAN1()
		
		' This is typed as text, so characters in the folder path that SendKeys treats as special,
		' such as + ^ % ~ parentheses or braces, are put in braces before sending.
		Dim fPath As String = My.Application.Info.DirectoryPath & "\PMCurve"
		' These are the bare file names. They are typed after the folder path, each answer
		' followed by Enter, so they must not contain SendKeys special characters, which these two
		' literals do not.
		Dim f1 As String = "PMCurve1.dat"
		Dim f2 As String = "PMCurve1Out.dat"
		
		Dim proc As System.Diagnostics.Process
		' The program gets no command-line arguments. All of its input arrives as keystrokes,
		' which SendKeys delivers to whichever window has focus, so the new console window has to
		' be in front when the keys are sent.
		proc = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\PMCurve\PMCurve.exe") 'starting shell or whatever
		System.Threading.Thread.Sleep(500)  ' wait
		
		' send_keys appear to go through all at once so as to create illusion
		' of non-compliant input devices.   It can't tell when the other guy
		' catches up.  So the default must be 500 milliseconds or so.
		SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(fPath, "[+^%~(){}\[\]]", "{$0}") & "{ENTER}" & f1 & "{ENTER}" & f2 & "{ENTER}")
		' If you combine two SendKeys.Sendwait instructions Windows
		' may not necessarily send these two sets of keystrokes in the right order.
		
		'Stall until FORTRAN is done
		proc.WaitForExit()
		' Dispose releases the Process handle only. The program has already exited at this point.
		proc.Dispose()
		' Adds a further half-second pause after the program ends and before control returns to
		' the caller.
		System.Threading.Thread.Sleep(500)
		
	End Sub
	
	''' <summary>
	''' Same sequence as runFORTRAN1, except that it uses PMCurve7.dat as input and PMCurve7Out.dat
	''' as output.
	''' </summary>
	Private Sub runFORTRAN7()
		
		' The folder path is escaped the same way as in runFORTRAN1 before it is sent. For
		' example, "C:\App (x86)\PMCurve" is sent as "C:\App {(}x86{)}\PMCurve", because $0 wraps
		' each matched character in braces.
		Dim fPath As String = My.Application.Info.DirectoryPath & "\PMCurve"
		Dim f1 As String = "PMCurve7.dat"
		Dim f2 As String = "PMCurve7Out.dat"
		
		Dim proc As System.Diagnostics.Process
		' The same executable as in runFORTRAN1. Only the typed file names tell the two runs
		' apart.
		proc = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\PMCurve\PMCurve.exe") 'starting shell or whatever
		System.Threading.Thread.Sleep(500)  ' wait
		
		' send_keys appear to go through all at once so as to create illusion
		' of non-compliant input devices.   It can't tell when the other guy
		' catches up.  So the default must be 500 milliseconds or so.
		SendKeys.SendWait(System.Text.RegularExpressions.Regex.Replace(fPath, "[+^%~(){}\[\]]", "{$0}") & "{ENTER}" & f1 & "{ENTER}" & f2 & "{ENTER}")
		' If you combine two SendKeys.Sendwait instructions Windows
		' may not necessarily send these two sets of keystrokes in the right order.
		
		'Stall until FORTRAN is done
		proc.WaitForExit()
		proc.Dispose()
		System.Threading.Thread.Sleep(500)
		
	End Sub
	
	''' <summary>
	''' Deletes every known temporary .out file in the PMCurve folder: temp10 to temp47, temp51 to
	''' temp60, tempShear, tempControlPoints and tempPMCurve. Files that are absent are skipped.
	''' There is no Try block, so if a file exists but cannot be deleted (for example, it is still
	''' open), the exception goes back to the caller and the remaining files stay in place.
	''' </summary>
	Private Sub tempFileDelete1()
		Dim fPath As String = My.Application.Info.DirectoryPath & "\PMCurve"
		' Only the numbers 10 to 47 and 51 to 60 are covered by these names. Any other tempNN.out
		' in the folder is left alone.
		Dim tempFile10 As String = fPath & "\temp10.out"
		Dim tempFile11 As String = fPath & "\temp11.out"
		Dim tempFile12 As String = fPath & "\temp12.out"
		Dim tempFile13 As String = fPath & "\temp13.out"
		Dim tempFile14 As String = fPath & "\temp14.out"
		Dim tempFile15 As String = fPath & "\temp15.out"
		Dim tempFile16 As String = fPath & "\temp16.out"
		Dim tempFile17 As String = fPath & "\temp17.out"
		Dim tempFile18 As String = fPath & "\temp18.out"
		Dim tempFile19 As String = fPath & "\temp19.out"
		Dim tempFile20 As String = fPath & "\temp20.out"
		Dim tempFile21 As String = fPath & "\temp21.out"
		Dim tempFile22 As String = fPath & "\temp22.out"
		Dim tempFile23 As String = fPath & "\temp23.out"
		Dim tempFile24 As String = fPath & "\temp24.out"
		Dim tempFile25 As String = fPath & "\temp25.out"
		Dim tempFile26 As String = fPath & "\temp26.out"
		Dim tempFile27 As String = fPath & "\temp27.out"
		Dim tempFile28 As String = fPath & "\temp28.out"
		Dim tempFile29 As String = fPath & "\temp29.out"
		Dim tempFile30 As String = fPath & "\temp30.out"
		Dim tempFile31 As String = fPath & "\temp31.out"
		Dim tempFile32 As String = fPath & "\temp32.out"
		Dim tempFile33 As String = fPath & "\temp33.out"
		Dim tempFile34 As String = fPath & "\temp34.out"
		Dim tempFile35 As String = fPath & "\temp35.out"
		Dim tempFile36 As String = fPath & "\temp36.out"
		Dim tempFile37 As String = fPath & "\temp37.out"
		Dim tempFile38 As String = fPath & "\temp38.out"
		Dim tempFile39 As String = fPath & "\temp39.out"
		Dim tempFile40 As String = fPath & "\temp40.out"
		Dim tempFile41 As String = fPath & "\temp41.out"
		Dim tempFile42 As String = fPath & "\temp42.out"
		Dim tempFile43 As String = fPath & "\temp43.out"
		Dim tempFile44 As String = fPath & "\temp44.out"
		Dim tempFile45 As String = fPath & "\temp45.out"
		Dim tempFile46 As String = fPath & "\temp46.out"
		Dim tempFile47 As String = fPath & "\temp47.out"
		Dim tempShear As String = fPath & "\tempShear.out"
		' These ten are declared here and assigned further down. The resulting paths are the same
		' as if they had been initialized on the declaration lines.
		Dim tempFile51 As String
		Dim tempFile52 As String
		Dim tempFile53 As String
		Dim tempFile54 As String
		Dim tempFile55 As String
		Dim tempFile56 As String
		Dim tempFile57 As String
		Dim tempFile58 As String
		Dim tempFile59 As String
		Dim tempFile60 As String
		Dim tempControlPoints As String = fPath & "\tempControlPoints.out"
		Dim tempPMCurve As String = fPath & "\tempPMCurve.out"
		
		tempFile51 = fPath & "\temp51.out"
		tempFile52 = fPath & "\temp52.out"
		tempFile53 = fPath & "\temp53.out"
		tempFile54 = fPath & "\temp54.out"
		tempFile55 = fPath & "\temp55.out"
		tempFile56 = fPath & "\temp56.out"
		tempFile57 = fPath & "\temp57.out"
		tempFile58 = fPath & "\temp58.out"
		tempFile59 = fPath & "\temp59.out"
		tempFile60 = fPath & "\temp60.out"
		
		' The Exists check comes first because My.Computer.FileSystem.DeleteFile throws when the
		' file is not there. With the check, a missing file is simply passed over.
		If System.IO.File.Exists(tempFile51) Then
			My.Computer.FileSystem.DeleteFile(tempFile51)
		End If
		If System.IO.File.Exists(tempFile52) Then
			My.Computer.FileSystem.DeleteFile(tempFile52)
		End If
		If System.IO.File.Exists(tempFile53) Then
			My.Computer.FileSystem.DeleteFile(tempFile53)
		End If
		If System.IO.File.Exists(tempFile54) Then
			My.Computer.FileSystem.DeleteFile(tempFile54)
		End If
		If System.IO.File.Exists(tempFile55) Then
			My.Computer.FileSystem.DeleteFile(tempFile55)
		End If
		If System.IO.File.Exists(tempFile56) Then
			My.Computer.FileSystem.DeleteFile(tempFile56)
		End If
		If System.IO.File.Exists(tempFile57) Then
			My.Computer.FileSystem.DeleteFile(tempFile57)
		End If
		If System.IO.File.Exists(tempFile58) Then
			My.Computer.FileSystem.DeleteFile(tempFile58)
		End If
		If System.IO.File.Exists(tempFile59) Then
			My.Computer.FileSystem.DeleteFile(tempFile59)
		End If
		If System.IO.File.Exists(tempFile60) Then
			My.Computer.FileSystem.DeleteFile(tempFile60)
		End If
		
		
		' The 10 to 47 range is deleted after 51 to 60. The order does not change the outcome,
		' since each file is handled on its own.
		If System.IO.File.Exists(tempFile10) Then
			My.Computer.FileSystem.DeleteFile(tempFile10)
		End If
		If System.IO.File.Exists(tempFile11) Then
			My.Computer.FileSystem.DeleteFile(tempFile11)
		End If
		If System.IO.File.Exists(tempFile12) Then
			My.Computer.FileSystem.DeleteFile(tempFile12)
		End If
		If System.IO.File.Exists(tempFile13) Then
			My.Computer.FileSystem.DeleteFile(tempFile13)
		End If
		If System.IO.File.Exists(tempFile14) Then
			My.Computer.FileSystem.DeleteFile(tempFile14)
		End If
		If System.IO.File.Exists(tempFile15) Then
			My.Computer.FileSystem.DeleteFile(tempFile15)
		End If
		If System.IO.File.Exists(tempFile16) Then
			My.Computer.FileSystem.DeleteFile(tempFile16)
		End If
		If System.IO.File.Exists(tempFile17) Then
			My.Computer.FileSystem.DeleteFile(tempFile17)
		End If
		If System.IO.File.Exists(tempFile18) Then
			My.Computer.FileSystem.DeleteFile(tempFile18)
		End If
		If System.IO.File.Exists(tempFile19) Then
			My.Computer.FileSystem.DeleteFile(tempFile19)
		End If
		If System.IO.File.Exists(tempFile20) Then
			My.Computer.FileSystem.DeleteFile(tempFile20)
		End If
		If System.IO.File.Exists(tempFile21) Then
			My.Computer.FileSystem.DeleteFile(tempFile21)
		End If
		If System.IO.File.Exists(tempFile22) Then
			My.Computer.FileSystem.DeleteFile(tempFile22)
		End If
		If System.IO.File.Exists(tempFile23) Then
			My.Computer.FileSystem.DeleteFile(tempFile23)
		End If
		If System.IO.File.Exists(tempFile24) Then
			My.Computer.FileSystem.DeleteFile(tempFile24)
		End If
		If System.IO.File.Exists(tempFile25) Then
			My.Computer.FileSystem.DeleteFile(tempFile25)
		End If
		If System.IO.File.Exists(tempFile26) Then
			My.Computer.FileSystem.DeleteFile(tempFile26)
		End If
		If System.IO.File.Exists(tempFile27) Then
			My.Computer.FileSystem.DeleteFile(tempFile27)
		End If
		If System.IO.File.Exists(tempFile28) Then
			My.Computer.FileSystem.DeleteFile(tempFile28)
		End If
		If System.IO.File.Exists(tempFile29) Then
			My.Computer.FileSystem.DeleteFile(tempFile29)
		End If
		If System.IO.File.Exists(tempFile30) Then
			My.Computer.FileSystem.DeleteFile(tempFile30)
		End If
		If System.IO.File.Exists(tempFile31) Then
			My.Computer.FileSystem.DeleteFile(tempFile31)
		End If
		If System.IO.File.Exists(tempFile32) Then
			My.Computer.FileSystem.DeleteFile(tempFile32)
		End If
		If System.IO.File.Exists(tempFile33) Then
			My.Computer.FileSystem.DeleteFile(tempFile33)
		End If
		If System.IO.File.Exists(tempFile34) Then
			My.Computer.FileSystem.DeleteFile(tempFile34)
		End If
		If System.IO.File.Exists(tempFile35) Then
			My.Computer.FileSystem.DeleteFile(tempFile35)
		End If
		If System.IO.File.Exists(tempFile36) Then
			My.Computer.FileSystem.DeleteFile(tempFile36)
		End If
		If System.IO.File.Exists(tempFile37) Then
			My.Computer.FileSystem.DeleteFile(tempFile37)
		End If
		If System.IO.File.Exists(tempFile38) Then
			My.Computer.FileSystem.DeleteFile(tempFile38)
		End If
		If System.IO.File.Exists(tempFile39) Then
			My.Computer.FileSystem.DeleteFile(tempFile39)
		End If
		If System.IO.File.Exists(tempFile40) Then
			My.Computer.FileSystem.DeleteFile(tempFile40)
		End If
		If System.IO.File.Exists(tempFile41) Then
			My.Computer.FileSystem.DeleteFile(tempFile41)
		End If
		If System.IO.File.Exists(tempFile42) Then
			My.Computer.FileSystem.DeleteFile(tempFile42)
		End If
		If System.IO.File.Exists(tempFile43) Then
			My.Computer.FileSystem.DeleteFile(tempFile43)
		End If
		If System.IO.File.Exists(tempFile44) Then
			My.Computer.FileSystem.DeleteFile(tempFile44)
		End If
		If System.IO.File.Exists(tempFile45) Then
			My.Computer.FileSystem.DeleteFile(tempFile45)
		End If
		If System.IO.File.Exists(tempFile46) Then
			My.Computer.FileSystem.DeleteFile(tempFile46)
		End If
		If System.IO.File.Exists(tempFile47) Then
			My.Computer.FileSystem.DeleteFile(tempFile47)
		End If
		' tempShear.out is the file readTempShear parses. Deleting it means a stale copy is not
		' read if the next run does not produce one.
		If System.IO.File.Exists(tempShear) Then
			My.Computer.FileSystem.DeleteFile(tempShear)
		End If
		
		' The last two files are tempControlPoints.out and tempPMCurve.out. They are handled
		' exactly like the numbered ones.
		If System.IO.File.Exists(tempControlPoints) Then
			My.Computer.FileSystem.DeleteFile(tempControlPoints)
		End If
		If System.IO.File.Exists(tempPMCurve) Then
			My.Computer.FileSystem.DeleteFile(tempPMCurve)
		End If
		
	End Sub
	
	''' <summary>
	''' Same file list and same deletion steps as tempFileDelete1. Both routines remove exactly the
	''' same files from the same folder.
	''' </summary>
	Private Sub tempFileDelete7()
		Dim fPath As String = My.Application.Info.DirectoryPath & "\PMCurve"
		Dim tempFile10 As String = fPath & "\temp10.out"
		Dim tempFile11 As String = fPath & "\temp11.out"
		Dim tempFile12 As String = fPath & "\temp12.out"
		Dim tempFile13 As String = fPath & "\temp13.out"
		Dim tempFile14 As String = fPath & "\temp14.out"
		Dim tempFile15 As String = fPath & "\temp15.out"
		Dim tempFile16 As String = fPath & "\temp16.out"
		Dim tempFile17 As String = fPath & "\temp17.out"
		Dim tempFile18 As String = fPath & "\temp18.out"
		Dim tempFile19 As String = fPath & "\temp19.out"
		Dim tempFile20 As String = fPath & "\temp20.out"
		Dim tempFile21 As String = fPath & "\temp21.out"
		Dim tempFile22 As String = fPath & "\temp22.out"
		Dim tempFile23 As String = fPath & "\temp23.out"
		Dim tempFile24 As String = fPath & "\temp24.out"
		Dim tempFile25 As String = fPath & "\temp25.out"
		Dim tempFile26 As String = fPath & "\temp26.out"
		Dim tempFile27 As String = fPath & "\temp27.out"
		Dim tempFile28 As String = fPath & "\temp28.out"
		Dim tempFile29 As String = fPath & "\temp29.out"
		Dim tempFile30 As String = fPath & "\temp30.out"
		Dim tempFile31 As String = fPath & "\temp31.out"
		Dim tempFile32 As String = fPath & "\temp32.out"
		Dim tempFile33 As String = fPath & "\temp33.out"
		Dim tempFile34 As String = fPath & "\temp34.out"
		Dim tempFile35 As String = fPath & "\temp35.out"
		Dim tempFile36 As String = fPath & "\temp36.out"
		Dim tempFile37 As String = fPath & "\temp37.out"
		Dim tempFile38 As String = fPath & "\temp38.out"
		Dim tempFile39 As String = fPath & "\temp39.out"
		Dim tempFile40 As String = fPath & "\temp40.out"
		Dim tempFile41 As String = fPath & "\temp41.out"
		Dim tempFile42 As String = fPath & "\temp42.out"
		Dim tempFile43 As String = fPath & "\temp43.out"
		Dim tempFile44 As String = fPath & "\temp44.out"
		Dim tempFile45 As String = fPath & "\temp45.out"
		Dim tempFile46 As String = fPath & "\temp46.out"
		Dim tempFile47 As String = fPath & "\temp47.out"
		Dim tempShear As String = fPath & "\tempShear.out"
		Dim tempFile51 As String
		Dim tempFile52 As String
		Dim tempFile53 As String
		Dim tempFile54 As String
		Dim tempFile55 As String
		Dim tempFile56 As String
		Dim tempFile57 As String
		Dim tempFile58 As String
		Dim tempFile59 As String
		Dim tempFile60 As String
		Dim tempControlPoints As String = fPath & "\tempControlPoints.out"
		Dim tempPMCurve As String = fPath & "\tempPMCurve.out"
		
		tempFile51 = fPath & "\temp51.out"
		tempFile52 = fPath & "\temp52.out"
		tempFile53 = fPath & "\temp53.out"
		tempFile54 = fPath & "\temp54.out"
		tempFile55 = fPath & "\temp55.out"
		tempFile56 = fPath & "\temp56.out"
		tempFile57 = fPath & "\temp57.out"
		tempFile58 = fPath & "\temp58.out"
		tempFile59 = fPath & "\temp59.out"
		tempFile60 = fPath & "\temp60.out"
		
		' Each file is checked and deleted separately, so one missing file does not stop the rest.
		If System.IO.File.Exists(tempFile51) Then
			My.Computer.FileSystem.DeleteFile(tempFile51)
		End If
		If System.IO.File.Exists(tempFile52) Then
			My.Computer.FileSystem.DeleteFile(tempFile52)
		End If
		If System.IO.File.Exists(tempFile53) Then
			My.Computer.FileSystem.DeleteFile(tempFile53)
		End If
		If System.IO.File.Exists(tempFile54) Then
			My.Computer.FileSystem.DeleteFile(tempFile54)
		End If
		If System.IO.File.Exists(tempFile55) Then
			My.Computer.FileSystem.DeleteFile(tempFile55)
		End If
		If System.IO.File.Exists(tempFile56) Then
			My.Computer.FileSystem.DeleteFile(tempFile56)
		End If
		If System.IO.File.Exists(tempFile57) Then
			My.Computer.FileSystem.DeleteFile(tempFile57)
		End If
		If System.IO.File.Exists(tempFile58) Then
			My.Computer.FileSystem.DeleteFile(tempFile58)
		End If
		If System.IO.File.Exists(tempFile59) Then
			My.Computer.FileSystem.DeleteFile(tempFile59)
		End If
		If System.IO.File.Exists(tempFile60) Then
			My.Computer.FileSystem.DeleteFile(tempFile60)
		End If
		
		
		If System.IO.File.Exists(tempFile10) Then
			My.Computer.FileSystem.DeleteFile(tempFile10)
		End If
		If System.IO.File.Exists(tempFile11) Then
			My.Computer.FileSystem.DeleteFile(tempFile11)
		End If
		If System.IO.File.Exists(tempFile12) Then
			My.Computer.FileSystem.DeleteFile(tempFile12)
		End If
		If System.IO.File.Exists(tempFile13) Then
			My.Computer.FileSystem.DeleteFile(tempFile13)
		End If
		If System.IO.File.Exists(tempFile14) Then
			My.Computer.FileSystem.DeleteFile(tempFile14)
		End If
		If System.IO.File.Exists(tempFile15) Then
			My.Computer.FileSystem.DeleteFile(tempFile15)
		End If
		If System.IO.File.Exists(tempFile16) Then
			My.Computer.FileSystem.DeleteFile(tempFile16)
		End If
		If System.IO.File.Exists(tempFile17) Then
			My.Computer.FileSystem.DeleteFile(tempFile17)
		End If
		If System.IO.File.Exists(tempFile18) Then
			My.Computer.FileSystem.DeleteFile(tempFile18)
		End If
		If System.IO.File.Exists(tempFile19) Then
			My.Computer.FileSystem.DeleteFile(tempFile19)
		End If
		If System.IO.File.Exists(tempFile20) Then
			My.Computer.FileSystem.DeleteFile(tempFile20)
		End If
		If System.IO.File.Exists(tempFile21) Then
			My.Computer.FileSystem.DeleteFile(tempFile21)
		End If
		If System.IO.File.Exists(tempFile22) Then
			My.Computer.FileSystem.DeleteFile(tempFile22)
		End If
		If System.IO.File.Exists(tempFile23) Then
			My.Computer.FileSystem.DeleteFile(tempFile23)
		End If
		If System.IO.File.Exists(tempFile24) Then
			My.Computer.FileSystem.DeleteFile(tempFile24)
		End If
		If System.IO.File.Exists(tempFile25) Then
			My.Computer.FileSystem.DeleteFile(tempFile25)
		End If
		If System.IO.File.Exists(tempFile26) Then
			My.Computer.FileSystem.DeleteFile(tempFile26)
		End If
		If System.IO.File.Exists(tempFile27) Then
			My.Computer.FileSystem.DeleteFile(tempFile27)
		End If
		If System.IO.File.Exists(tempFile28) Then
			My.Computer.FileSystem.DeleteFile(tempFile28)
		End If
		If System.IO.File.Exists(tempFile29) Then
			My.Computer.FileSystem.DeleteFile(tempFile29)
		End If
		If System.IO.File.Exists(tempFile30) Then
			My.Computer.FileSystem.DeleteFile(tempFile30)
		End If
		If System.IO.File.Exists(tempFile31) Then
			My.Computer.FileSystem.DeleteFile(tempFile31)
		End If
		If System.IO.File.Exists(tempFile32) Then
			My.Computer.FileSystem.DeleteFile(tempFile32)
		End If
		If System.IO.File.Exists(tempFile33) Then
			My.Computer.FileSystem.DeleteFile(tempFile33)
		End If
		If System.IO.File.Exists(tempFile34) Then
			My.Computer.FileSystem.DeleteFile(tempFile34)
		End If
		If System.IO.File.Exists(tempFile35) Then
			My.Computer.FileSystem.DeleteFile(tempFile35)
		End If
		If System.IO.File.Exists(tempFile36) Then
			My.Computer.FileSystem.DeleteFile(tempFile36)
		End If
		If System.IO.File.Exists(tempFile37) Then
			My.Computer.FileSystem.DeleteFile(tempFile37)
		End If
		If System.IO.File.Exists(tempFile38) Then
			My.Computer.FileSystem.DeleteFile(tempFile38)
		End If
		If System.IO.File.Exists(tempFile39) Then
			My.Computer.FileSystem.DeleteFile(tempFile39)
		End If
		If System.IO.File.Exists(tempFile40) Then
			My.Computer.FileSystem.DeleteFile(tempFile40)
		End If
		If System.IO.File.Exists(tempFile41) Then
			My.Computer.FileSystem.DeleteFile(tempFile41)
		End If
		If System.IO.File.Exists(tempFile42) Then
			My.Computer.FileSystem.DeleteFile(tempFile42)
		End If
		If System.IO.File.Exists(tempFile43) Then
			My.Computer.FileSystem.DeleteFile(tempFile43)
		End If
		If System.IO.File.Exists(tempFile44) Then
			My.Computer.FileSystem.DeleteFile(tempFile44)
		End If
		If System.IO.File.Exists(tempFile45) Then
			My.Computer.FileSystem.DeleteFile(tempFile45)
		End If
		If System.IO.File.Exists(tempFile46) Then
			My.Computer.FileSystem.DeleteFile(tempFile46)
		End If
		If System.IO.File.Exists(tempFile47) Then
			My.Computer.FileSystem.DeleteFile(tempFile47)
		End If
		If System.IO.File.Exists(tempShear) Then
			My.Computer.FileSystem.DeleteFile(tempShear)
		End If
		
		If System.IO.File.Exists(tempControlPoints) Then
			My.Computer.FileSystem.DeleteFile(tempControlPoints)
		End If
		If System.IO.File.Exists(tempPMCurve) Then
			My.Computer.FileSystem.DeleteFile(tempPMCurve)
		End If
		
	End Sub
	
	''' <summary>
	''' Parses tempShear.out, if it exists, and puts four values into Dialog39: VCI, VCF, VS and C.
	''' It then computes an angle in degrees from TextBox1, the C value and LTextBox, and writes it
	''' to Dialog39's ALFA box. If the file is absent, nothing is changed.
	''' </summary>
	Private Sub readTempShear()
		Dim fPath As String = My.Application.Info.DirectoryPath & "\PMCurve"
		Dim tempShear As String = fPath & "\tempShear.out"
		' The existence test is done once, before opening. The reader is then opened on the same
		' path.
		Dim testFileInfo As New System.IO.FileInfo(tempShear)
		Dim s As String
		Dim infile As System.IO.StreamReader
		Dim temp As String
		Dim index, kk As Integer
		Dim aa, vcit, vcft, vs, c, avcoV, alfa As String
		Dim V As Double
		
		If testFileInfo.Exists Then
			infile = New System.IO.StreamReader(tempShear)
			' The values start as empty strings. If no "MAT. NO." block is found, Val of them is
			' 0, so C falls back to TextBox1 below and the first three boxes are set to empty.
			vcit = ""
			vcft = ""
			vs = ""
			aa = ""
			c = ""
			avcoV = ""
			s = ""
			index = 0
			' Scans the whole file. Each "MAT. NO." line found overwrites the four values, so the
			' last block in the file is the one that ends up in the dialog.
			Do While Not infile.EndOfStream
				temp = infile.ReadLine
				' aa holds the IndexOf result as text. With Option Strict Off, the comparison
				' below turns it back into a number, so -1 (not found) fails the test and any
				' position 0 or greater passes.
				aa = CStr(temp.IndexOf("MAT. NO."))
				If aa >= 0 Then
					' Reads the eight lines that follow the marker line and keeps only the 1st,
					' 2nd, 4th and 8th, which become vcit, vcft, vs and c. The 3rd, 5th, 6th and
					' 7th lines are read only to skip past them.
					For kk = 1 To 8
						s = infile.ReadLine.Trim()
						' InStr is 1-based, so index is the position of the first "=". For s =
						' "VCI = 12.5", index is 5 and Len is 10. Right(s, 5) gives " 12.5", which
						' trims to "12.5". If a line has no "=", index is 0 and the whole trimmed
						' line is kept.
						index = InStr(s, "=", CompareMethod.Text)
						temp = VB.Right(s, Len(s) - index).Trim
						If kk = 1 Then vcit = temp
						If kk = 2 Then vcft = temp
						If kk = 4 Then vs = temp
						If kk = 8 Then c = temp
					Next kk
				End If
			Loop
			' The file is closed before any dialog box is touched. It is not held open while the
			' values are written.
			infile.Close()
			
			' Dialog39 is used through its default form instance. The raw text from the file goes
			' in unformatted, while C below is formatted to two decimals.
			Dialog39.VCITextBox.Text = vcit
			Dialog39.VCFTextBox.Text = vcft
			Dialog39.VSTextBox.Text = vs
			
			avcoV = ""
			
			' A nonzero C is shown with two decimals. For example, "4.567" displays as "4.57".
			If Val(c) <> 0 Then
				Dialog39.CTextBox.Text = String.Format("{0:0.00}", Val(c))
			End If
			
			' If C is zero, empty or not numeric, TextBox1's value is shown in its place. The
			' numerator of the angle below then becomes zero, and the angle is 0.00 as long as
			' LTextBox is nonzero.
			If Val(c) = 0 Then
				Dialog39.CTextBox.Text = String.Format("{0:0.00}", Val(TextBox1.Text))
			End If
			
			' The angle uses the formatted text, not the raw value, so C has already been rounded
			' to two decimals. For example, 4.567 enters the formula as 4.57.
			avcoV = Dialog39.CTextBox.Text
			
			' These four fType values use the full LTextBox value as the divisor. Every other
			' fType uses twice that value.
			If fType = "BCFix1CB" Or fType = "BCFlex1CB" Or fType = "SELLEZOFix1CB" Or fType = "SELLEZOFlex1CB" Then
				
				' For example, with TextBox1 = 10, C = 4 and L = 30: Atan(6 / 30) = 0.1974 rad,
				' which is 11.31 degrees. Val returns Double, so when L is 0 the division gives
				' infinity and the angle is 90.00, or NaN if the numerator is also 0.
				V = System.Math.Atan((Val(TextBox1.Text) - Val(avcoV)) / Val(LTextBox.Text)) * 180 / System.Math.PI
			Else
				' With the same inputs, 10, 4 and 30, the divisor is 60. Atan(6 / 60) = 0.0997
				' rad, which is 5.71 degrees, half the lever arm of the other branch giving a
				' smaller angle.
				V = System.Math.Atan((Val(TextBox1.Text) - Val(avcoV)) / (2 * Val(LTextBox.Text))) * 180 / System.Math.PI
			End If
			
			
			' The angle is written to two decimals in degrees, for example "11.31". This happens
			' only when tempShear.out existed, since the whole block is inside that test.
			Dialog39.ALFATextBox.Text = String.Format("{0:0.00}", V)
		End If
	End Sub
End Class
