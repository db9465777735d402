' Runs an external solver on the form's data file, shows the solver's output and then tidies up
' the working files. runFORTRAN builds the input and output file names from the directory in
' Dialog17 and the form's caption, removes any old output, starts INRESB3D.exe and types the
' answers to its prompts by simulated keystrokes. It then waits for the solver to exit and loads
' the output file line by line into OutputText, which it shows under Struct. Last, runFORTRAN
' calls tempFileCopy and then tempFileDelete. tempFileCopy pairs each file in this form's combo
' boxes with the item at the same index in Form2's matching combo box, and tempFileDelete removes
' a fixed set of temp*.out files from the working directory.
Partial Public Class BCFlex2CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds source file paths for the second copy loop in tempFileCopy. Item i is copied to item i
    ''' of Form2.ComboBox2.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds source file paths for the first copy loop in tempFileCopy. Item i is copied to item i
    ''' of Form2.ComboBox1.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Dialog17.DirectoryTextBox must hold the working directory without a trailing backslash,
    ''' because every path here appends one. The form's Text is used as the bare file name. For
    ''' example, directory "C:\work" and caption "Beam1" give input "Beam1.dat", output
    ''' "Beam1Out.dat" and output path "C:\work\Beam1Out.dat".
    ''' </summary>
    Private Sub runFORTRAN()
        Dim Directory As String
        Directory = Dialog17.DirectoryTextBox.Text

        Dim FileName1 As String
        FileName1 = Text
        'Look for DAT file
        Dim path As String
        path = Directory + "\" + FileName1 + ".dat"

        Dim Input As String
        ' Only bare file names are typed into the solver, because it receives the directory
        ' separately as its first answer.
        Input = FileName1 + ".dat"

        Dim OutFile As String
        OutFile = FileName1 + "Out.dat"

        Dim OutPath As String
        OutPath = Directory + "\" + FileName1 + "Out.dat"

        ' Removing an older output first means the reader below sees only what this run writes. If
        ' the solver writes nothing, the result is the not-found message instead of stale results.
        ' The Exists check is needed because DeleteFile throws when the file is missing.
        If System.IO.File.Exists(OutPath) = True Then
            My.Computer.FileSystem.DeleteFile(OutPath)
        End If

        Dim SHELL2 As Process
        'Call executable file
        SHELL2 = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + "\INRESB3D.exe")
        ' The half-second pause gives the solver's window time to appear and take focus. SendKeys
        ' types into whatever window is active, so without the pause the answers could go
        ' elsewhere.
        System.Threading.Thread.Sleep(500)
        ' Answers the solver's three prompts in order, each ended with Enter: working directory,
        ' input file name, output file name. Every part is escaped so that characters such as
        ' parentheses in a path are typed literally.
        SendKeys.SendWait(EscapeSendKeys(Directory) & "{ENTER}" & EscapeSendKeys(Input) & "{ENTER}" & EscapeSendKeys(OutFile) & "{ENTER}")
        ' Blocks the UI thread until the solver exits, so that the output file is finished before
        ' it is read.
        SHELL2.WaitForExit()
        SHELL2.Dispose()
        System.Threading.Thread.Sleep(500)

        ' The form is hidden, not closed, so tempFileCopy can still read its combo box lists
        ' afterwards.
        Me.Hide()
        Dim MyFileReader As System.IO.StreamReader

        ' The output window becomes an MDI child of Struct, and both its caption and its TextBox1
        ' show the output path.
        OutputText.MdiParent = Struct
        OutputText.Show()
        OutputText.Text = OutPath
        OutputText.TextBox1.Text = OutPath

        Try
            ' Any exception while opening or reading ends in the catch below with the same "File
            ' not found!" message, not only a missing file.
            MyFileReader = My.Computer.FileSystem.OpenTextFileReader(OutPath)
            Try

                ' The list is cleared only after the file has opened, so a failed open leaves the
                ' previous run's lines in place.
                OutputText.ListBox1.Items.Clear()

                ' Each line of the file becomes one list item. An empty file leaves the list
                ' empty.
                While MyFileReader.EndOfStream <> True
                    OutputText.ListBox1.Items.Add(MyFileReader.ReadLine)
                End While
            Finally
                If Not MyFileReader Is Nothing Then
                    MyFileReader.Dispose()
                End If
            End Try
        Catch ex As Exception
            MsgBox("                      File not found!                  ")
        End Try

        ' The copy and cleanup steps run whether or not the output could be read, because the
        ' catch above does not leave the method.
        Call tempFileCopy()

        Call tempFileDelete()
    End Sub

    ''' <summary>
    ''' SendKeys treats + ^ % ~ ( ) { } [ ] as special characters, so each one is wrapped in braces
    ''' to be typed literally. For example, "a(1)" becomes "a{(}1{)}". Other characters, including
    ''' backslashes and spaces, pass through unchanged.
    ''' </summary>
    Private Function EscapeSendKeys(ByVal value As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(value, "[+^%~(){}\[\]]", "{$0}")
    End Function

    ''' <summary>
    ''' The two lists are matched by index, so each of Form2's combo boxes must list its targets in
    ''' the same order as this form's sources. Form2's lists must also have at least as many items,
    ''' otherwise Items.Item throws for the extra indices.
    ''' </summary>
    Private Sub tempFileCopy()
        Dim items1 As Integer
        Dim items2 As Integer

        items1 = ComboBox1.Items.Count
        If items1 > 0 Then
            Dim Lay0 As Integer = 0
            Dim Lay1 As Integer = items1 - 1
            For i1 As Integer = Lay0 To Lay1
                Dim From1, To1 As String
                From1 = ComboBox1.Items.Item(i1).ToString
                To1 = Form2.ComboBox1.Items.Item(i1).ToString
                ' An existing target is deleted first because CopyFile without the overwrite flag
                ' throws when the target exists. If the source is missing, the old target is still
                ' deleted and is not replaced.
                If System.IO.File.Exists(To1) = True Then
                    My.Computer.FileSystem.DeleteFile(To1)
                    ' The copy runs only when the source exists, so a missing source is skipped
                    ' without error in both branches.
                    If System.IO.File.Exists(From1) Then My.Computer.FileSystem.CopyFile(From1, To1)
                Else
                    If System.IO.File.Exists(From1) Then My.Computer.FileSystem.CopyFile(From1, To1)
                End If
                From1 = ""
                To1 = ""
            Next
        End If

        items2 = ComboBox2.Items.Count
        ' This test uses <> 0 where the first loop uses > 0. A Count is never negative, so both
        ' tests skip only empty lists.
        If items2 <> 0 Then
            Dim Lay0 As Integer = 0
            Dim Lay1 As Integer = items2 - 1
            For i2 As Integer = Lay0 To Lay1
                Dim From2, To2 As String
                From2 = ComboBox2.Items.Item(i2).ToString
                ' The same index rule as the first loop applies here: Form2.ComboBox2 must have an
                ' item at every index of ComboBox2.
                To2 = Form2.ComboBox2.Items.Item(i2).ToString
                If System.IO.File.Exists(To2) = True Then
                    My.Computer.FileSystem.DeleteFile(To2)
                    If System.IO.File.Exists(From2) Then My.Computer.FileSystem.CopyFile(From2, To2)
                Else
                    If System.IO.File.Exists(From2) Then My.Computer.FileSystem.CopyFile(From2, To2)
                End If
                From2 = ""
                To2 = ""
            Next
        End If
    End Sub
    ''' <summary>
    ''' Removes working files from the directory that runFORTRAN used, reading it again from
    ''' Dialog17 at call time. The numbered files run from temp10 to temp47 and from temp51 to
    ''' temp60, plus tempShear, tempControlPoints and tempPMCurve.
    ''' </summary>
    Private Sub tempFileDelete()
        'Delete temp files
        Dim DataFilePath As String

        Dim Directory As String

        Directory = Dialog17.DirectoryTextBox.Text

        DataFilePath = Directory + "\temp10.out"
        Dim BeamOnElasticFoundation As String
        BeamOnElasticFoundation = Directory + "\temp11.out"
        Dim ElementsForces As String
        ElementsForces = Directory + "\temp12.out"
        Dim ElementDistributedForces As String
        ElementDistributedForces = Directory + "\temp13.out"
        Dim SubdivideElements As String
        SubdivideElements = Directory + "\temp14.out"
        Dim SupportsReactions As String
        SupportsReactions = Directory + "\temp15.out"
        Dim ElementCondensations As String
        ElementCondensations = Directory + "\temp16.out"
        Dim InternodalLoads As String
        InternodalLoads = Directory + "\temp17.out"
        Dim InclinedNodes As String
        InclinedNodes = Directory + "\temp18.out"
        Dim SideNodes As String
        SideNodes = Directory + "\temp19.out"
        Dim MasterNodes As String
        MasterNodes = Directory + "\temp20.out"
        Dim EquivalentCodeElements As String
        EquivalentCodeElements = Directory + "\temp21.out"
        Dim PointDisplacements As String
        PointDisplacements = Directory + "\temp22.out"
        Dim expansionJoints As String
        expansionJoints = Directory + "\temp23.out"
        Dim elementCodes As String
        elementCodes = Directory + "\temp24.out"
        Dim bendingMomentCurve As String
        bendingMomentCurve = Directory + "\temp25.out"
        Dim nodeCoordinates As String
        nodeCoordinates = Directory + "\temp26.out"
        Dim nodeCodes As String
        nodeCodes = Directory + "\temp27.out"
        Dim elasticityModuli As String
        elasticityModuli = Directory + "\temp28.out"
        Dim elementConnectivities As String
        elementConnectivities = Directory + "\temp29.out"
        Dim elementTypes As String
        elementTypes = Directory + "\temp30.out"
        Dim crossSectionAreas As String
        crossSectionAreas = Directory + "\temp31.out"
        Dim crossSectionInertias As String
        crossSectionInertias = Directory + "\temp32.out"
        Dim distributedLoadsGlobal As String
        distributedLoadsGlobal = Directory + "\temp33.out"
        Dim concentratedLoadsGlobal As String
        concentratedLoadsGlobal = Directory + "\temp34.out"
        Dim distributedLoadsLocal As String
        distributedLoadsLocal = Directory + "\temp35.out"
        Dim concentratedLoadsLocal As String
        concentratedLoadsLocal = Directory + "\temp36.out"
        Dim dispacementComponents As String
        dispacementComponents = Directory + "\temp37.out"
        Dim rotationComponents As String
        rotationComponents = Directory + "\temp38.out"
        Dim forceComponents As String
        forceComponents = Directory + "\temp39.out"
        Dim momentComponents As String
        momentComponents = Directory + "\temp40.out"
        Dim fixedEndForces1 As String
        fixedEndForces1 = Directory + "\temp41.out"
        Dim fixedEndForcesGuarded As String
        fixedEndForcesGuarded = Directory + "\temp42.out"
        Dim endReactions As String
        endReactions = Directory + "\temp43.out"
        Dim fixedEndForces2 As String
        fixedEndForces2 = Directory + "\temp44.out"
        Dim nodeDisplacements As String
        nodeDisplacements = Directory + "\temp45.out"
        Dim tempfile1 As String
        tempfile1 = Directory + "\temp46.out"
        Dim tempfile2 As String
        tempfile2 = Directory + "\temp47.out"
        Dim shearCurve As String
        shearCurve = Directory + "\tempShear.out"
        Dim controlPoints As String
        controlPoints = Directory + "\tempControlPoints.out"
        Dim PMCurve As String
        PMCurve = Directory + "\tempPMCurve.out"


        Dim RebarSpacingFromTo As String
        RebarSpacingFromTo = Directory + "\temp51.out"
        Dim YieldMoment As String
        YieldMoment = Directory + "\temp52.out"
        Dim Smoothing As String
        Smoothing = Directory + "\temp53.out"
        Dim DesignOptions As String
        DesignOptions = Directory + "\temp54.out"
        Dim SupportDisp As String
        SupportDisp = Directory + "\temp55.out"
        Dim Control As String
        Control = Directory + "\temp56.out"
        Dim ConcCurve As String
        ConcCurve = Directory + "\temp57.out"
        Dim Interaction As String
        Interaction = Directory + "\temp58.out"
        Dim RebarSpacingVERSION2 As String
        RebarSpacingVERSION2 = Directory + "\temp59.out"
        Dim BeamSupport As String
        BeamSupport = Directory + "\temp60.out"

        ' Each deletion checks Exists first because DeleteFile throws when the file is missing. A
        ' file that a run never wrote therefore causes no error. The deletions are independent, so
        ' their order does not matter.
        If System.IO.File.Exists(RebarSpacingFromTo) = True Then
            My.Computer.FileSystem.DeleteFile(RebarSpacingFromTo)
        End If
        If System.IO.File.Exists(YieldMoment) = True Then
            My.Computer.FileSystem.DeleteFile(YieldMoment)
        End If
        If System.IO.File.Exists(Smoothing) = True Then
            My.Computer.FileSystem.DeleteFile(Smoothing)
        End If
        If System.IO.File.Exists(DesignOptions) = True Then
            My.Computer.FileSystem.DeleteFile(DesignOptions)
        End If
        If System.IO.File.Exists(SupportDisp) = True Then
            My.Computer.FileSystem.DeleteFile(SupportDisp)
        End If
        If System.IO.File.Exists(Control) = True Then
            My.Computer.FileSystem.DeleteFile(Control)
        End If
        If System.IO.File.Exists(ConcCurve) = True Then
            My.Computer.FileSystem.DeleteFile(ConcCurve)
        End If
        If System.IO.File.Exists(Interaction) = True Then
            My.Computer.FileSystem.DeleteFile(Interaction)
        End If
        If System.IO.File.Exists(RebarSpacingVERSION2) = True Then
            My.Computer.FileSystem.DeleteFile(RebarSpacingVERSION2)
        End If
        If System.IO.File.Exists(BeamSupport) = True Then
            My.Computer.FileSystem.DeleteFile(BeamSupport)
        End If

        ' The temp10 to temp47 group is cleared after the temp51 to temp60 group, using the same
        ' check-then-delete step for each file.
        If System.IO.File.Exists(DataFilePath) = True Then
            My.Computer.FileSystem.DeleteFile(DataFilePath)
        End If
        If System.IO.File.Exists(BeamOnElasticFoundation) = True Then
            My.Computer.FileSystem.DeleteFile(BeamOnElasticFoundation)
        End If
        If System.IO.File.Exists(ElementsForces) = True Then
            My.Computer.FileSystem.DeleteFile(ElementsForces)
        End If
        If System.IO.File.Exists(ElementDistributedForces) = True Then
            My.Computer.FileSystem.DeleteFile(ElementDistributedForces)
        End If
        If System.IO.File.Exists(SubdivideElements) = True Then
            My.Computer.FileSystem.DeleteFile(SubdivideElements)
        End If
        If System.IO.File.Exists(SupportsReactions) = True Then
            My.Computer.FileSystem.DeleteFile(SupportsReactions)
        End If
        If System.IO.File.Exists(ElementCondensations) = True Then
            My.Computer.FileSystem.DeleteFile(ElementCondensations)
        End If
        If System.IO.File.Exists(InternodalLoads) = True Then
            My.Computer.FileSystem.DeleteFile(InternodalLoads)
        End If
        If System.IO.File.Exists(InclinedNodes) = True Then
            My.Computer.FileSystem.DeleteFile(InclinedNodes)
        End If
        If System.IO.File.Exists(SideNodes) = True Then
            My.Computer.FileSystem.DeleteFile(SideNodes)
        End If
        If System.IO.File.Exists(MasterNodes) = True Then
            My.Computer.FileSystem.DeleteFile(MasterNodes)
        End If
        If System.IO.File.Exists(EquivalentCodeElements) = True Then
            My.Computer.FileSystem.DeleteFile(EquivalentCodeElements)
        End If
        If System.IO.File.Exists(PointDisplacements) = True Then
            My.Computer.FileSystem.DeleteFile(PointDisplacements)
        End If
        If System.IO.File.Exists(expansionJoints) = True Then
            My.Computer.FileSystem.DeleteFile(expansionJoints)
        End If
        If System.IO.File.Exists(elementCodes) = True Then
            My.Computer.FileSystem.DeleteFile(elementCodes)
        End If
        If System.IO.File.Exists(bendingMomentCurve) = True Then
            My.Computer.FileSystem.DeleteFile(bendingMomentCurve)
        End If
        If System.IO.File.Exists(nodeCoordinates) = True Then
            My.Computer.FileSystem.DeleteFile(nodeCoordinates)
        End If
        If System.IO.File.Exists(nodeCodes) = True Then
            My.Computer.FileSystem.DeleteFile(nodeCodes)
        End If
        If System.IO.File.Exists(elasticityModuli) = True Then
            My.Computer.FileSystem.DeleteFile(elasticityModuli)
        End If
        If System.IO.File.Exists(elementConnectivities) = True Then
            My.Computer.FileSystem.DeleteFile(elementConnectivities)
        End If
        If System.IO.File.Exists(elementTypes) = True Then
            My.Computer.FileSystem.DeleteFile(elementTypes)
        End If
        If System.IO.File.Exists(crossSectionAreas) = True Then
            My.Computer.FileSystem.DeleteFile(crossSectionAreas)
        End If
        If System.IO.File.Exists(crossSectionInertias) = True Then
            My.Computer.FileSystem.DeleteFile(crossSectionInertias)
        End If
        If System.IO.File.Exists(distributedLoadsGlobal) = True Then
            My.Computer.FileSystem.DeleteFile(distributedLoadsGlobal)
        End If
        If System.IO.File.Exists(concentratedLoadsGlobal) = True Then
            My.Computer.FileSystem.DeleteFile(concentratedLoadsGlobal)
        End If
        If System.IO.File.Exists(distributedLoadsLocal) = True Then
            My.Computer.FileSystem.DeleteFile(distributedLoadsLocal)
        End If
        If System.IO.File.Exists(concentratedLoadsLocal) = True Then
            My.Computer.FileSystem.DeleteFile(concentratedLoadsLocal)
        End If
        If System.IO.File.Exists(dispacementComponents) = True Then
            My.Computer.FileSystem.DeleteFile(dispacementComponents)
        End If
        If System.IO.File.Exists(rotationComponents) = True Then
            My.Computer.FileSystem.DeleteFile(rotationComponents)
        End If
        If System.IO.File.Exists(forceComponents) = True Then
            My.Computer.FileSystem.DeleteFile(forceComponents)
        End If
        If System.IO.File.Exists(momentComponents) = True Then
            My.Computer.FileSystem.DeleteFile(momentComponents)
        End If
        If System.IO.File.Exists(fixedEndForces1) = True Then
            My.Computer.FileSystem.DeleteFile(fixedEndForces1)
        End If
        If System.IO.File.Exists(fixedEndForcesGuarded) = True Then
            My.Computer.FileSystem.DeleteFile(fixedEndForcesGuarded)
        End If
        If System.IO.File.Exists(endReactions) = True Then
            My.Computer.FileSystem.DeleteFile(endReactions)
        End If
        If System.IO.File.Exists(fixedEndForces2) = True Then
            My.Computer.FileSystem.DeleteFile(fixedEndForces2)
        End If
        If System.IO.File.Exists(nodeDisplacements) = True Then
            My.Computer.FileSystem.DeleteFile(nodeDisplacements)
        End If
        If System.IO.File.Exists(tempfile1) = True Then
            My.Computer.FileSystem.DeleteFile(tempfile1)
        End If
        If System.IO.File.Exists(tempfile2) = True Then
            My.Computer.FileSystem.DeleteFile(tempfile2)
        End If
        ' The three curve and control point files have descriptive names instead of numbers, but
        ' they live in the same directory and are removed in the same way.
        If System.IO.File.Exists(shearCurve) = True Then
            My.Computer.FileSystem.DeleteFile(shearCurve)
        End If
        If System.IO.File.Exists(controlPoints) = True Then
            My.Computer.FileSystem.DeleteFile(controlPoints)
        End If
        If System.IO.File.Exists(PMCurve) = True Then
            My.Computer.FileSystem.DeleteFile(PMCurve)
        End If
    End Sub
End Class
