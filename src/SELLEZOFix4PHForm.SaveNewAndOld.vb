' Saves the form's bent model to the project database, with every row keyed by the form's caption.
' saveNew inserts a full set of rows for a new project, and saveOld rewrites the editable values
' of a project that saveNew has already written. Both read the same inputs: the widths W1 to W5,
' the two heights, joint 21's position, the material and brace fields and the dead-load grid. Both
' reject any dead-load location beyond W2+W3+W4+W5 before writing anything, and they set
' saveNewFail or saveOldFail when they do. saveNew goes through typed table adapters, while
' saveOld runs OleDb commands on the shared myConn, opening and closing it around each command.
' The joint, material and member numbering must stay the same in both methods, because saveOld
' finds its rows by the numbers that saveNew chose.
Option Explicit On
Imports System.Data.OleDb

Partial Public Class SELLEZOFix4PHForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TextBox50, TextBox51, TextBox66 and TextBox67 fill Value9 to Value12 of materials 2 and 3,
    ''' in that order, in both save methods.
    ''' </summary>
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Inside saveOld, string locals named Value1 to Value5 hide these column fields, so code added
    ''' there that means the columns must reach them through Me.
    ''' </summary>
    Friend WithEvents Value1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Value5 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Selected index 0 or 1 stores "1" and index 2 stores "2" in Value5 of the BRACE material. Any
    ''' other index, including -1 for no selection, leaves that value unset.
    ''' </summary>
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Multiplied by TextBox44, this gives the modulus of material 7.
    ''' </summary>
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' F1TextBox to F4TextBox fill Value1 to Value4 of the BRACE material (number 8), and F5TextBox
    ''' fills Value6. Value5 comes from ComboBox7.
    ''' </summary>
    Friend WithEvents F5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents F3TextBox As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Writes a new project's model: the 15 joints of the bent braced at one level (joints 1 to 14
    ''' and the displacement-controlled joint 21), its restraints and the constraint that ties the
    ''' cap joints 5 to 10 to joint 21, 8 materials, 16 members, the dead loads and the pushover
    ''' settings. Dead-load positions are checked first, so a rejected save writes nothing.
    ''' </summary>
    Private Sub saveNew()

        ' Every row inserted below carries this caption as its project name, and saveOld later
        ' finds the rows by the same value, so the caption must not change between the two calls.
        pn = Me.Text

        ' Val reads the leading number of each text and gives 0 for empty or non-numeric text, so
        ' blank widths or heights save as 0 instead of raising an error.
        Dim RoofDL As Double = Val(TextBox1.Text)
        Dim RoofSDL As Double = Val(TextBox2.Text)
        Dim W1 As Double = Val(TextBox5.Text)
        Dim W2 As Double = Val(TextBox6.Text)
        Dim W3 As Double = Val(TextBox7.Text)
        Dim W4 As Double = Val(TextBox8.Text)
        Dim W5 As Double = Val(TextBox9.Text)
        Dim Xs As Double = Val(XsTextBox.Text)
        Dim Es As Double = Val(EsTextBox.Text)
        Dim intf, JointID, JointJ As Int32

        ' Only rows 0 to n-1 are read, as in saveOld.
        Dim n As Int32 = DeadLoadDataGridView.RowCount - 1
        Dim LoadLocation As Double
        ' With a one-row grid, n is 0 and the loop does nothing. Only the upper bound is tested,
        ' so negative locations pass and later land on the overhang member. For example, with W2
        ' to W5 of 3, 4, 4 and 3 the limit is 14: a location of 14 passes and 14.5 is rejected.
        For intf = 0 To (n - 1)
            ' The cell value is converted to Double implicitly, so an empty cell (Nothing) reads
            ' as 0.
            LoadLocation = DeadLoadDataGridView.Rows(intf).Cells(3).Value
            If LoadLocation > W2 + W3 + W4 + W5 Then
                MsgBox("                            " & "The value of Location Ri" & " on 'Dead Load' page " & "cannot be greater than" & " " & W2 + W3 + W4 + W5 & ".  Please change the value and try again!" & "                               ", MsgBoxStyle.Information)
                ' Returning here, before the first Insert, leaves the database untouched. The flag
                ' is the caller's only sign of the rejection, because the Sub returns nothing.
                saveNewFail = 1
                Exit Sub
            End If
        Next

        ' 15 joints, 3 restraint rows, 1 constraint, 8 materials and 16 members, as written below.
        ' The element load count is one concentrated load per dead-load row plus five uniform loads.
        Dim ProjectInfoManager As New AccessDatabase1DataSetTableAdapters.Project_InfoTableAdapter
        ' The constant arguments from "15" onward appear in the same order as the locals saveOld
        ' assigns from NumOfjoint onward, which gives a name to each position. Of these, saveOld
        ' writes back only n + 5 (SOL01_MAXELD) and the ComboBox6 text (SOL04_IWRITE), so the rest
        ' keep these values for the life of the project.
        ProjectInfoManager.Insert(pn, ModelRichTextBox.Text, TitleRichTextBox.Text, "15", "1", "3", "0", "1", 1, "8", "16", "2", "1", "1", ".TRUE.", "Yes", "1", "APPLY DEAD LOADS AT MASS CENTER", "1", (n + 5).ToString, "1", "INCREMEMTAL DISPLACEMENT CONTROL AT MASS CENTER", "0", "50000", ComboBox6.Text, ".TRUE.", "Yes", "0")

        ' Joints 1-4 sit at z = -RoofDL, joint 5 is the overhang end, joints 6-10 lie on the cap and
        ' joints 11-14 at the brace level z = -(RoofDL - RoofSDL). The 15th pass writes joint 21 at
        ' (Xs, 0, Es), the displacement-controlled joint.
        Dim X1, sz As Double
        Dim CoordinateManager As New AccessDatabase1DataSetTableAdapters.CoordinatesTableAdapter
        For intf = 1 To 15
            JointID = intf
            Select Case intf
                Case 1, 6, 11
                    X1 = 0
                Case 2, 7, 12
                    X1 = W2
                Case 3, 8, 13
                    X1 = W2 + W3
                Case 4, 9, 14
                    X1 = W2 + W3 + W4
                Case 5
                    X1 = -W1
                Case 10
                    X1 = W2 + W3 + W4 + W5
                Case 15
                    JointID = 21
                    X1 = Xs
            End Select
            Select Case intf
                Case 1 To 4
                    sz = -RoofDL
                Case 5 To 10
                    sz = 0
                Case 11 To 14
                    sz = -(RoofDL - RoofSDL)
                Case 15
                    sz = Es
            End Select
            ' Y is always 0, so every joint lies in the XZ plane. For example, with W1 = 2, W2 = 3
            ' and W3 = 4, joint 5 gets X = -2 and joints 3, 8 and 13 get X = 7. The numbers are
            ' passed as strings formatted in the current culture.
            CoordinateManager.Insert(pn, JointID, X1.ToString, "0", sz.ToString, "1", "0", Nothing, Nothing, Nothing, Nothing)
        Next

        ' saveOld updates none of the Cosines, Restraints or Constraints rows, so the values
        ' written here stay fixed once the project exists.
        Dim CosineManager As New AccessDatabase1DataSetTableAdapters.CosinesTableAdapter
        CosineManager.Insert(pn, "1", "0", "0", "0", "1", "0")

        ' The bases 1-4 are fixed, joint 21 takes the row SELLEZOFix4PForm gives it and the brace
        ' level 11-14 is held in the plane. The cap joints 5-10 follow joint 21 through the
        ' constraint.
        Dim RestraintManager As New AccessDatabase1DataSetTableAdapters.RestraintsTableAdapter
        RestraintManager.Insert(pn, 1, "1", "1", "1", "1", "1", "1", "3", "1")
        RestraintManager.Insert(pn, 21, "1", "1", "0", "1", "0", "1", "0", "0")
        RestraintManager.Insert(pn, 11, "0", "1", "0", "1", "0", "1", "3", "1")

        Dim ConstraintManager As New AccessDatabase1DataSetTableAdapters.ConstraintsTableAdapter
        ConstraintManager.Insert(pn, "0", "21", "5", "5", "1")

        'For Frame member bottom beam (to simulate composite slab)
        Dim WriteItemID1 As Double = Val(TextBox40.Text)
        Dim WriteItemID2 As Double = Val(TextBox40.Text)
        Dim MaterialManager As New AccessDatabase1DataSetTableAdapters.MaterialTableAdapter
        ' Both IDs read TextBox40, so Value6 is twice its value: TextBox40 = 5 gives Value6 "10",
        ' Value7 "5" and Value8 "5". saveOld writes the same three values.
        MaterialManager.Insert(pn, "3D-BEAM", "1", TextBox37.Text, TextBox38.Text, TextBox41.Text, "0", "0", (WriteItemID1 + WriteItemID2).ToString, WriteItemID1.ToString, WriteItemID2.ToString, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        'column, material IA_BILN
        Dim Value_1, Value_37 As String
        Value_1 = Nothing
        Value_37 = Nothing
        ' Any other ComboBox4 text leaves Value_1 and Value_37 as Nothing. Materials 2 and 3 are
        ' written identically either way.
        If ComboBox4.Text = "No Interaction" Then
            Value_1 = "1"
            Value_37 = "Bilinear Material Property"
        End If
        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            Value_1 = "4"
            Value_37 = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If
        Dim MaterialProperty As Int32
        For MaterialProperty = 2 To 3
            MaterialManager.Insert(pn, "IA_BILN", MaterialProperty.ToString, Value_1, TextBox43.Text, TextBox44.Text, TextBox45.Text, TextBox46.Text, "-1", "-1", TextBox47.Text, TextBox50.Text, TextBox51.Text, TextBox66.Text, TextBox67.Text, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Value_37, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'for material , IA_BILN
        Dim EMod As Single
        ' Materials 4 to 7 are elastic and differ only in modulus. With TextBox44 = 29000 and
        ' TextBox45 = 10, materials 4 and 5 get 290000 and material 6 gets 580000, while material
        ' 7 takes TextBox49 as its second factor. EMod is Single, so each product is rounded to
        ' single precision.
        For MaterialProperty = 4 To 7
            If MaterialProperty = 4 Or MaterialProperty = 5 Then
                ' Unlike Val, CDbl throws on empty or non-numeric text. saveNew has no Try, so the
                ' exception stops the save and the rows inserted before it are not undone here.
                EMod = CDbl(TextBox44.Text) * CDbl(TextBox45.Text)
            End If
            If MaterialProperty = 6 Then
                EMod = 2.0 * CDbl(TextBox44.Text) * CDbl(TextBox45.Text)
            End If
            If MaterialProperty = 7 Then
                EMod = CDbl(TextBox44.Text) * CDbl(TextBox49.Text)
            End If
            MaterialManager.Insert(pn, "IA_BILN", MaterialProperty.ToString, "0", "0", "1", EMod.ToString, "0", "0", "0", "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, "Elastic Material Property", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'For Bracing member
        ' Indexes 0 and 1 both give "1"; with no selection Value_45 stays Nothing.
        Dim Value_45 As String = Nothing
        If ComboBox7.SelectedIndex = 0 Or ComboBox7.SelectedIndex = 1 Then Value_45 = "1"
        If ComboBox7.SelectedIndex = 2 Then Value_45 = "2"
        ' The F text boxes are passed exactly as typed, with no numeric conversion.
        MaterialManager.Insert(pn, "BRACE", "8", F1TextBox.Text, F2TextBox.Text, F3TextBox.Text, F4TextBox.Text, Value_45, F5TextBox.Text, "-1", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        'Element property table
        ' Members 1-4 run from the brace level 11-14 up to the cap joints 6-9 and take half of
        ' TextBox10, the value saveOld updates. Members 5-9 are the cap, 10-13 run from the bases
        ' 1-4 up to the brace level and 14-16 are the braces 11-12, 12-13 and 13-14.
        Dim JA3 As Double = Val(TextBox10.Text) / 2.0
        Dim ElementManager As New AccessDatabase1DataSetTableAdapters.ElementTableAdapter
        Dim ElementProperty As Int32
        ' The fifth argument lines up with the MAT_Num values written above: 1 for the 3D-BEAM
        ' cap, 8 for BRACE, and 2 to 7 for the IE3DBEAM members. JA3 is half of TextBox10, so 8
        ' gives "4", and only members 1 to 4 carry it.
        For ElementProperty = 1 To 4
            JointID = ElementProperty + 10
            JointJ = ElementProperty + 5
            ElementManager.Insert(pn, ElementProperty.ToString, "IE3DBEAM", "Member " & ElementProperty, "2", "3", "4", "5", "6", "7", JointID.ToString, JointJ.ToString, "0", "1", "0", "0", JA3.ToString, "0", "0", Nothing)
        Next
        ' Member 5 runs from joint 5 at X = -W1 to joint 6 at X = 0. This is why overhang loads
        ' below measure their fraction from -W1.
        For ElementProperty = 5 To 9
            JointID = ElementProperty
            JointJ = ElementProperty + 1
            ElementManager.Insert(pn, ElementProperty.ToString, "3D-BEAM", "Member " & ElementProperty, "1", JointID.ToString, JointJ.ToString, "0", "1", "0", "0", "0", "0", "000000", "0", Nothing, Nothing, Nothing, Nothing, Nothing)
        Next
        For ElementProperty = 10 To 13
            JointID = ElementProperty - 9
            JointJ = ElementProperty + 1
            ElementManager.Insert(pn, ElementProperty.ToString, "IE3DBEAM", "Member " & ElementProperty, "2", "3", "4", "5", "6", "7", JointID.ToString, JointJ.ToString, "0", "1", "0", "0", "0", "0", "0", Nothing)
        Next
        For ElementProperty = 14 To 16
            JointID = ElementProperty - 3
            JointJ = ElementProperty - 2
            ElementManager.Insert(pn, ElementProperty.ToString, "BRACE", "Member " & ElementProperty, "8", JointID.ToString, JointJ.ToString, "1", "1", "0", "1", "0", "0", "0", "0", Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'load case dead load applied at the cap joints 5-10, stored negated
        Dim jointValue As String = Nothing
        Dim SOL01JointManager As New AccessDatabase1DataSetTableAdapters.SOL01_JointTableAdapter
        ' TextBox78 feeds joint 5, TextBox69 to TextBox72 feed joints 6 to 9, and TextBox79 feeds
        ' joint 10. Each value is negated, so 12 is stored as "-12" and a blank box stores zero.
        For intf = 5 To 10
            If intf = 5 Then jointValue = (-Val(TextBox78.Text)).ToString
            If intf = 6 Then jointValue = (-Val(TextBox69.Text)).ToString
            If intf = 7 Then jointValue = (-Val(TextBox70.Text)).ToString
            If intf = 8 Then jointValue = (-Val(TextBox71.Text)).ToString
            If intf = 9 Then jointValue = (-Val(TextBox72.Text)).ToString
            If intf = 10 Then jointValue = (-Val(TextBox79.Text)).ToString
            SOL01JointManager.Insert(pn, "1", intf.ToString, "0", "0", "'FZ'", jointValue, "Force in JCS Z direction")
        Next

        'SOL01_Element table
        ' Each dead load goes on the cap member that holds it, at the fraction of its length.
        Dim GeneralLoadCase, GeneralLoadScale As String
        GeneralLoadCase = Nothing
        GeneralLoadScale = Nothing
        Dim DataEntryMethod As String = "Force in laocal element's Z direction"
        Dim ItemManager As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        Dim LoadType As Int32 = 0
        Dim LoadNumber As Int32
        ' The If chain is disjoint. Given the check above and positive W2 to W5, every location
        ' falls in exactly one range. LoadType is the member that gets the load, column 2 is its
        ' value (negated like the joint loads), and GeneralLoadScale is its position as a fraction
        ' of that member's length. Example with W1 = 2 and W2 to W5 = 3, 4, 4, 3: a location of
        ' -0.5 gives member 5 at 0.7500, 5 gives member 7 at 0.5000, and 14 gives member 9 at
        ' 1.0000.
        For LoadNumber = 0 To (n - 1)
            LoadLocation = DeadLoadDataGridView.Rows(LoadNumber).Cells(3).Value
            If LoadLocation < 0 Then
                LoadType = 5
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                ' This is Double division, so a zero W1 with a negative location gives an infinite
                ' fraction rather than an exception.
                GeneralLoadScale = String.Format("{0:0.0000}", (W1 + LoadLocation) / W1)
            End If
            If LoadLocation >= 0 And LoadLocation < W2 Then
                LoadType = 6
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                GeneralLoadScale = String.Format("{0:0.0000}", LoadLocation / W2)
            End If
            If LoadLocation >= W2 And LoadLocation < W2 + W3 Then
                LoadType = 7
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                GeneralLoadScale = String.Format("{0:0.0000}", (LoadLocation - W2) / W3)
            End If
            If LoadLocation >= W2 + W3 And LoadLocation < W2 + W3 + W4 Then
                LoadType = 8
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                GeneralLoadScale = String.Format("{0:0.0000}", (LoadLocation - W2 - W3) / W4)
            End If
            If LoadLocation >= W2 + W3 + W4 And LoadLocation <= W2 + W3 + W4 + W5 Then
                LoadType = 9
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                GeneralLoadScale = String.Format("{0:0.0000}", (LoadLocation - W2 - W3 - W4) / W5)
            End If
            ItemManager.Insert(pn, 1, LoadType, 0, 0, "'CONC'", "Concentrated Load", "'FZ'", DataEntryMethod, GeneralLoadCase, GeneralLoadScale, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' One uniform load on each cap member 5-9: the "+ 5" in Project_Info.
        For LoadNumber = 5 To 9
            ' TextBox73 to TextBox77 feed members 5 to 9, negated like the other loads.
            ' GeneralLoadCase is overwritten on every pass, and no scale is passed for uniform
            ' rows.
            If LoadNumber = 5 Then GeneralLoadCase = (-Val(TextBox73.Text)).ToString
            If LoadNumber = 6 Then GeneralLoadCase = (-Val(TextBox74.Text)).ToString
            If LoadNumber = 7 Then GeneralLoadCase = (-Val(TextBox75.Text)).ToString
            If LoadNumber = 8 Then GeneralLoadCase = (-Val(TextBox76.Text)).ToString
            If LoadNumber = 9 Then GeneralLoadCase = (-Val(TextBox77.Text)).ToString
            ItemManager.Insert(pn, 1, LoadNumber, 0, 0, "'UNIF'", "Uniform Load", "'FZ'", DataEntryMethod, GeneralLoadCase, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        ' Row 1 asks for joint 21 in X, rows 2-17 for members 1-16, numbered 11 to 27.
        Dim OutputManager As New AccessDatabase1DataSetTableAdapters.SOL04_OutputOptTableAdapter
        ' saveOld leaves these rows exactly as inserted. The fourth argument is joint 21 for the
        ' first row and the member number for the others.
        For intf = 1 To 17
            If intf = 1 Then
                OutputManager.Insert(pn, "'JOINT FX'", "JCS X Translation of a specific Joint", "21", (10 + intf).ToString, "0", "0", "0", Nothing, "No")
            Else
                OutputManager.Insert(pn, "'ELE     '", "Element Data", (intf - 1).ToString, (10 + intf).ToString, "0", "0", "0", Nothing, "No")
            End If
        Next

        'save SOL04_Joint table: the pushover drives joint 21 in JCS X up to TextBox11
        Dim Sol04JointManager As New AccessDatabase1DataSetTableAdapters.SOL04_JointTableAdapter
        Sol04JointManager.Insert(pn, "1", "21", "0", "0", "'FX'", "Force in JCS X direction", TextBox11.Text)
        Dim Sol04FactorManager As New AccessDatabase1DataSetTableAdapters.SOL04_FactorTableAdapter
        ' The step text is built from TextBox11 as typed. saveOld rebuilds it with two spaces
        ' around 0 and TO, so the stored text differs in spacing after a re-save.
        Sol04FactorManager.Insert(pn, "DISP. FROM 0 TO " & TextBox11.Text, "1", "0", "0", ComboBox5.Text)

    End Sub

    ''' <summary>
    ''' Rewrites a project that saveNew has already created. It updates Project_Info, the 15
    ''' coordinates, materials 1 to 8, the JA3 value of members 1 to 4, the SOL01_Joint loads and
    ''' the SOL04 rows in place, and replaces every SOL01_Element row. Rows are found by pn plus a
    ''' joint, material or member number, so an UPDATE that finds no row changes nothing and raises
    ''' no error. Rows not touched here keep their saveNew values.
    ''' </summary>
    Private Sub saveOld()
        ' The Try has no Catch, so any exception still reaches the caller. The Finally only closes
        ' myConn, and it also runs after the Exit Sub for a rejected location.
        Try

        pn = Me.Text

        '*****************store data into model
        'This is for Entire Model
        Dim modell, title As String
        modell = ModelRichTextBox.Text
        title = TitleRichTextBox.Text

        'user input for load case informartion
        Dim RoofDL As Double = Val(TextBox1.Text)    'Dead load for First floor
        Dim RoofSDL As Double = Val(TextBox2.Text)    'SuperimDead load for First floor
        Dim W1 As Double = Val(TextBox5.Text)
        Dim W2 As Double = Val(TextBox6.Text)
        Dim W3 As Double = Val(TextBox7.Text)
        Dim W4 As Double = Val(TextBox8.Text)
        Dim W5 As Double = Val(TextBox9.Text)
        Dim Xs As Double = Val(XsTextBox.Text)
        Dim Es As Double = Val(EsTextBox.Text)


        Dim n, m As Int32
        ' n leaves out the grid's last row, as in saveNew. It sets both the bound of the check
        ' loop and the n + 5 count below.
        n = DeadLoadDataGridView.RowCount - 1

        'check for inputs
        For m = 0 To (n - 1)

            ' Same bound and flag as in saveNew, checked before any write. CDbl throws here on
            ' non-numeric cell text, but the Finally still closes the connection.
            If CDbl(DeadLoadDataGridView.Rows(m).Cells(3).Value) > W2 + W3 + W4 + W5 Then
                Dim LRiCheck As Double = W2 + W3 + W4 + W5
                MsgBox("                            " & "The value of Location Ri" & " on 'Dead Load' page " & "cannot be greater than" & " " & LRiCheck & ".  Please change the value and try again!" & "                               ", MsgBoxStyle.Information)
                saveOldFail = 1

                Exit Sub
            End If
        Next

        'begin to save
        Dim NumOfjoint As Int32
        Dim ReadOutFrequency As String
        Dim NumberOfLoadTypes As String
        Dim NumberOfIterations As String
        Dim MatrixUpdateFrequency As String
        Dim NumberOfLoadCases As Int32
        Dim MatrixType As String
        Dim MaximumIterationsPerIncrement As String
        Dim JointCoordinateSuppressionSwitch As String
        Dim MatrixSolution As String
        Dim IsDisplacmentBoundary As String
        Dim ApplyDisplacementArcLengthToRayleighDampingMatrixSwitch As String
        Dim GeometricNonlinearitiesSwitch As String
        Dim ForceConvengenceToleranceValue As String
        Dim ApplyDeadLoadAtBuildingMassCenterSwitch As String
        Dim DisplacementBoundaryScaleFactor As String
        Dim MaximumNumberOfDeadLoadIncrement As String
        Dim MaximumNumberOfGeneralizedIncrement As String
        Dim IncrementalDisplacementControlAtMassCenterSwitch As String
        Dim EstimateIncrementSizeSwitch As String
        Dim MaximumNumberOfIncrements As String
        Dim MaximumNumberOfCorrectorIterations As String
        Dim ApplyMaximumSuperLoadAtKeyJointArcLengthToDisplacementSwitch As String
        Dim GeometricNonlinearities As String
        Dim ArcLengthToDisplacementID As String
        Dim ModelQuery As String


        NumOfjoint = 15

        ReadOutFrequency = "1"
        NumberOfLoadTypes = "3"
        NumberOfIterations = "0"
        MatrixUpdateFrequency = "1"
        NumberOfLoadCases = 1
        MatrixType = "8"
        MaximumIterationsPerIncrement = "16"
        JointCoordinateSuppressionSwitch = "2"
        MatrixSolution = "1"
        IsDisplacmentBoundary = "1"
        ApplyDisplacementArcLengthToRayleighDampingMatrixSwitch = ".TRUE."
        GeometricNonlinearitiesSwitch = "Yes"
        ForceConvengenceToleranceValue = "1"
        ApplyDeadLoadAtBuildingMassCenterSwitch = "APPLY DEAD LOADS AT MASS CENTER"
        DisplacementBoundaryScaleFactor = "1"

        ' n + 5 equals the number of SOL01_Element rows rewritten below: one concentrated load per
        ' grid row plus five uniform loads. For example, three grid rows give "8".
        MaximumNumberOfDeadLoadIncrement = (n + 5).ToString
        MaximumNumberOfGeneralizedIncrement = "1"
        IncrementalDisplacementControlAtMassCenterSwitch = "INCREMEMTAL DISPLACEMENT CONTROL AT MASS CENTER"
        EstimateIncrementSizeSwitch = "0"
        MaximumNumberOfIncrements = "50000"
        MaximumNumberOfCorrectorIterations = ComboBox6.Text
        ApplyMaximumSuperLoadAtKeyJointArcLengthToDisplacementSwitch = ".TRUE."
        GeometricNonlinearities = "Yes"
        ArcLengthToDisplacementID = "0"


        ' OleDb binds ? parameters by position, not by name, so the AddWithValue calls must follow
        ' the placeholder order: Model, Title, SOL04_IWRITE, then Project_Name. SOL01_MAXELD is a
        ' digit string concatenated into the text instead.
        ModelQuery = "UPDATE Project_Info SET Model = ?, Title = ?, SOL01_MAXELD = '" & MaximumNumberOfDeadLoadIncrement & "', SOL04_IWRITE = ? Where Project_Name = ?"
        Dim ModelQueryCommand As New OleDbCommand(ModelQuery, myConn)
        ModelQueryCommand.CommandType = CommandType.Text
        ModelQueryCommand.Parameters.AddWithValue("?", modell)
        ModelQueryCommand.Parameters.AddWithValue("?", title)
        ModelQueryCommand.Parameters.AddWithValue("?", MaximumNumberOfCorrectorIterations)
        ModelQueryCommand.Parameters.AddWithValue("?", pn)
        ' Each command opens and closes the shared connection itself; if a command throws, the
        ' Finally below closes it. Earlier updates are not rolled back, since no transaction is
        ' used.
        myConn.Open()
        ModelQueryCommand.ExecuteNonQuery()
        myConn.Close()


        'save Coordinate table first

        Dim sx, sy, sz As String
        Dim xco As Double
        Dim X, Y, Z, X1, Y1, Z1 As String
        Dim CoordinateQuery As String

        ' The coordinate formulas below match saveNew case by case, so changing one joint's
        ' position means changing both methods. Elements refer to joints by number, so they need
        ' no update when widths or heights change.
        X1 = Nothing
        Y1 = Nothing
        sz = Nothing

        X = "1"   'Joint No.
        Y = "0"
        Z = Nothing
        Z1 = Nothing
        sx = Nothing
        sy = Nothing


        Dim intf As Int32
        ' Case 15 sets the loop variable to 21 so the WHERE finds joint 21. Next then moves it to
        ' 22, past 15, which ends the loop. This works only while joint 21 is the last pass;
        ' assigning 21 earlier would skip the joints after it. The other cases assign intf its own
        ' value, which changes nothing.
        For intf = 1 To NumOfjoint
            Select Case intf
                Case 1
                    intf = 1
                    X1 = "0"
                    Y1 = "0"
                    xco = -RoofDL
                    sz = xco.ToString
                Case 2
                    intf = 2
                    X1 = W2.ToString
                    Y1 = "0"
                    xco = -RoofDL
                    sz = xco.ToString
                Case 3
                    intf = 3
                    xco = W2 + W3
                    X1 = xco.ToString
                    Y1 = "0"
                    xco = -RoofDL
                    sz = xco.ToString
                Case 4
                    intf = 4
                    xco = W2 + W3 + W4
                    X1 = xco.ToString
                    Y1 = "0"
                    xco = -RoofDL
                    sz = xco.ToString
                Case 5
                    intf = 5
                    xco = -W1
                    X1 = xco.ToString
                    Y1 = "0"
                    sz = "0"

                Case 6
                    intf = 6
                    X1 = "0"
                    Y1 = "0"
                    sz = "0"
                Case 7
                    intf = 7
                    X1 = W2.ToString
                    Y1 = "0"
                    sz = "0"
                Case 8
                    intf = 8
                    xco = W2 + W3
                    X1 = xco.ToString
                    Y1 = "0"
                    sz = "0"
                Case 9
                    intf = 9
                    xco = W2 + W3 + W4
                    X1 = xco.ToString
                    Y1 = "0"
                    sz = "0"
                Case 10
                    intf = 10
                    xco = W2 + W3 + W4 + W5
                    X1 = xco.ToString
                    Y1 = "0"
                    sz = "0"
                Case 11
                    intf = 11
                    X1 = "0"
                    Y1 = "0"
                    xco = -(RoofDL - RoofSDL)
                    sz = xco.ToString
                Case 12
                    intf = 12
                    X1 = W2.ToString
                    Y1 = "0"
                    xco = -(RoofDL - RoofSDL)
                    sz = xco.ToString
                Case 13
                    intf = 13
                    xco = W2 + W3
                    X1 = xco.ToString
                    Y1 = "0"
                    xco = -(RoofDL - RoofSDL)
                    sz = xco.ToString
                Case 14
                    intf = 14
                    xco = W2 + W3 + W4
                    X1 = xco.ToString
                    Y1 = "0"
                    xco = -(RoofDL - RoofSDL)
                    sz = xco.ToString
                Case 15
                    intf = 21    'use 21 for displacement controlled node
                    X1 = Xs.ToString
                    Y1 = "0"
                    sz = Es.ToString
            End Select
            ' Each number goes through CDbl in the current culture and back out with
            ' InvariantCulture, so the SQL always has a '.' decimal separator. For example, Xs =
            ' 2.5 gives "X = 2.5" even where the interface uses a decimal comma. Only Project_Name
            ' is a parameter.
            CoordinateQuery = "UPDATE Coordinates SET X = " & CDbl(X1).ToString(System.Globalization.CultureInfo.InvariantCulture) & ", Y = " & CDbl(Y1).ToString(System.Globalization.CultureInfo.InvariantCulture) & " , Z = " & CDbl(sz).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  Where Project_Name = ? AND Joint_ID = " & intf & " "
            Dim CoordinateQueryCommand As New OleDbCommand(CoordinateQuery, myConn)
            CoordinateQueryCommand.CommandType = CommandType.Text
            CoordinateQueryCommand.Parameters.AddWithValue("?", pn)
            myConn.Open()
            CoordinateQueryCommand.ExecuteNonQuery()
            myConn.Close()
        Next

        '********************** Material tables continue

        'For Frame member bottom beam (to simulate composite slab)

        Dim MType As String
        MType = Nothing
        MType = "3D-BEAM"
        Dim MaterialProperty As Int32
        MaterialProperty = 1


        Dim Value1, Value2, Value3, Value4, Value5 As String


        Value1 = TextBox37.Text
        Value2 = TextBox38.Text
        Value3 = TextBox41.Text
        Value4 = "0"
        Value5 = "0"
        Dim WriteItemID1 As Double = Val(TextBox40.Text)
        Dim WriteItemID2 As Double = Val(TextBox40.Text)
        Dim WriteItemID8 As Double = WriteItemID1 + WriteItemID2


        ' Value1 to Value3 go in as parameters and Value4 to Value8 as quoted literals. The three
        ' parameters and then pn must be added in placeholder order.
        Dim MaterialQueryCommand As OleDbCommand
        MaterialQueryCommand = New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 ='" & Value4 & "', Value5 ='" & Value5 & _
         "', Value6 ='" & WriteItemID8.ToString & "', Value7 ='" & WriteItemID1.ToString & "', Value8 ='" & WriteItemID2.ToString & "' Where Project_Name = ? AND Material_Type = '" & MType & "' AND MAT_Num = '" & MaterialProperty.ToString & "'", myConn)


        MaterialQueryCommand.CommandType = CommandType.Text
        MaterialQueryCommand.Parameters.AddWithValue("?", Value1)
        MaterialQueryCommand.Parameters.AddWithValue("?", Value2)
        MaterialQueryCommand.Parameters.AddWithValue("?", Value3)
        MaterialQueryCommand.Parameters.AddWithValue("?", pn)
        myConn.Open()
        MaterialQueryCommand.ExecuteNonQuery()
        myConn.Close()


        'column, material IA_BILN
        MType = "IA_BILN"


        Dim Value_1, Value_2, Value_3, Value_4, Value_5, Value_6, Value_7, Value_8 As String
        Dim Value_37 As String
        Dim Value20 As String
        Dim Value21 As String
        Dim Value22 As String
        Dim Value23 As String


        Value_1 = Nothing
        Value_2 = Nothing
        Value_3 = Nothing
        Value_4 = Nothing
        Value_5 = Nothing
        Value_6 = "-1"
        Value_7 = "-1"
        Value_8 = Nothing
        Value20 = Nothing
        Value21 = Nothing
        Value22 = Nothing
        Value23 = Nothing

        Value_37 = Nothing

        Value_2 = TextBox43.Text
        Value_3 = TextBox44.Text
        Value_4 = TextBox45.Text
        Value_5 = TextBox46.Text
        Value_8 = TextBox47.Text

        If ComboBox4.Text = "No Interaction" Then
            Value_1 = "1"
            Value_37 = "Bilinear Material Property"
        End If

        If ComboBox4.Text = "Plastic Moment-Axial Load Interaction" Then
            Value_1 = "4"
            Value_37 = "Reduced Plastic Moment (based on interaction P-My curve)"
        End If

        Value20 = TextBox50.Text
        Value21 = TextBox51.Text
        Value22 = TextBox66.Text
        Value23 = TextBox67.Text


        ' Value_1 and Value_37 are concatenated into the text. If ComboBox4 matches neither
        ' option, both are Nothing and concatenate as empty strings, so those columns become ''
        ' instead of keeping their old values. The ten parameters follow the placeholders: Value2
        ' to Value5, Value8 to Value12, then Project_Name.
        For MaterialProperty = 2 To 3

            Dim MaterialQuery As New OleDbCommand("UPDATE Material SET Value1 ='" & Value_1 & "', Value2 = ?, Value3 = ?, Value4 = ?, Value5 = ?" & _
         ", Value6 ='" & Value_6 & "', Value7 ='" & Value_7 & "', Value8 = ?, Value9 = ?, Value10 = ?, Value11 = ?" & _
            ", Value12 = ?, Value37 ='" & Value_37 & "' Where Project_Name = ? AND Material_Type = '" & MType & "' AND MAT_Num = '" & MaterialProperty.ToString & "'", myConn)

            MaterialQuery.CommandType = CommandType.Text
            MaterialQuery.Parameters.AddWithValue("?", Value_2)
            MaterialQuery.Parameters.AddWithValue("?", Value_3)
            MaterialQuery.Parameters.AddWithValue("?", Value_4)
            MaterialQuery.Parameters.AddWithValue("?", Value_5)
            MaterialQuery.Parameters.AddWithValue("?", Value_8)
            MaterialQuery.Parameters.AddWithValue("?", Value20)
            MaterialQuery.Parameters.AddWithValue("?", Value21)
            MaterialQuery.Parameters.AddWithValue("?", Value22)
            MaterialQuery.Parameters.AddWithValue("?", Value23)
            MaterialQuery.Parameters.AddWithValue("?", pn)
            myConn.Open()
            MaterialQuery.ExecuteNonQuery()
            myConn.Close()
        Next

        'for material , IA_BILN
        MType = "IA_BILN"
        ' Value_4 is set on each pass from EMod, and only pn is a parameter. Value20 to Value23
        ' are Nothing here, so Value9 to Value12 of materials 4 to 7 are written as empty strings.
        Value_1 = "0"
        Value_2 = "0"
        Value_3 = "1"
        Value_5 = "0"
        Value_6 = "0"
        Value_7 = "0"
        Value_8 = "-1"
        Value20 = Nothing
        Value21 = Nothing
        Value22 = Nothing
        Value23 = Nothing
        Value_37 = "Elastic Material Property"

        Dim EMod As Single
        ' Same moduli as saveNew. EMod.ToString uses the current culture, and the result is quoted
        ' straight into the SQL text.
        For MaterialProperty = 4 To 7
            If MaterialProperty = 4 Or MaterialProperty = 5 Then
                EMod = CDbl(TextBox44.Text) * CDbl(TextBox45.Text)
            End If


            If MaterialProperty = 6 Then
                EMod = 2.0 * CDbl(TextBox44.Text) * CDbl(TextBox45.Text)
            End If

            If MaterialProperty = 7 Then
                EMod = CDbl(TextBox44.Text) * CDbl(TextBox49.Text)
            End If

            Value_4 = EMod.ToString

            Dim MaterialQuery As New OleDbCommand("UPDATE Material SET Value1 ='" & Value_1 & "', Value2 ='" & Value_2 & "', Value3 ='" & Value_3 & "', Value4 ='" & Value_4 & "', Value5 ='" & Value_5 & _
         "', Value6 ='" & Value_6 & "', Value7 ='" & Value_7 & "', Value8 ='" & Value_8 & "', Value9 ='" & Value20 & "', Value10 ='" & Value21 & _
            "', Value11 ='" & Value22 & "', Value12 ='" & Value23 & "', Value37 ='" & Value_37 & "' Where Project_Name = ? AND Material_Type = '" & MType & "' AND MAT_Num = '" & MaterialProperty.ToString & "'", myConn)
            MaterialQuery.CommandType = CommandType.Text
            MaterialQuery.Parameters.AddWithValue("?", pn)
            myConn.Open()
            MaterialQuery.ExecuteNonQuery()
            myConn.Close()
        Next


        'For Bracing member
        MType = "BRACE"


        Dim Value_41, Value_42, Value_43, Value_44, Value_45, Value_46 As String
        Value_41 = Nothing
        Value_42 = Nothing
        Value_43 = Nothing
        Value_44 = Nothing
        Value_45 = Nothing
        Value_46 = Nothing
        ' Value_7 still holds "0" from the elastic materials, so it is reset for the brace.
        Value_7 = "-1"


        MaterialProperty = 8

        Value_41 = F1TextBox.Text
        Value_42 = F2TextBox.Text
        Value_43 = F3TextBox.Text
        Value_44 = F4TextBox.Text

        ' With no selection (index -1), Value_45 stays Nothing and Value5 is written as an empty
        ' string.
        If ComboBox7.SelectedIndex = 0 Then
            Value_45 = "1"
        End If

        If ComboBox7.SelectedIndex = 1 Then
            Value_45 = "1"
        End If

        If ComboBox7.SelectedIndex = 2 Then
            Value_45 = "2"
        End If
        Value_46 = F5TextBox.Text

        ' The parameters follow the placeholders: Value1 to Value4 from F1 to F4, Value6 from F5,
        ' then Project_Name.
        Dim MaterialQuery1 As New OleDbCommand("UPDATE Material SET Value1 = ?, Value2 = ?, Value3 = ?, Value4 = ?, Value5 ='" & Value_45 & _
     "', Value6 = ?, Value7 ='" & Value_7 & "' Where Project_Name = ? AND Material_Type = '" & MType & "' AND MAT_Num = '" & MaterialProperty.ToString & "'", myConn)
        MaterialQuery1.CommandType = CommandType.Text
        MaterialQuery1.Parameters.AddWithValue("?", Value_41)
        MaterialQuery1.Parameters.AddWithValue("?", Value_42)
        MaterialQuery1.Parameters.AddWithValue("?", Value_43)
        MaterialQuery1.Parameters.AddWithValue("?", Value_44)
        MaterialQuery1.Parameters.AddWithValue("?", Value_46)
        MaterialQuery1.Parameters.AddWithValue("?", pn)
        myConn.Open()
        MaterialQuery1.ExecuteNonQuery()
        myConn.Close()


        'Element property table

        Dim ElementProperty As Int32
        ' Only ELE_Num 1 to 4 are matched, so members 10 to 13, which are also IE3DBEAM, keep the
        ' value saveNew gave them. For example, TextBox10 = 8 writes '4'.
        Dim JA3 As Double = Val(TextBox10.Text) / 2.0
        Dim Etype As String

        Etype = "IE3DBEAM"
        For ElementProperty = 1 To 4

            Dim ElementQuery As New OleDbCommand("UPDATE Element SET Value12 = '" & JA3.ToString & _
            "' Where Project_Name = ? AND Element_Type = '" & Etype & "' AND ELE_Num = '" & ElementProperty.ToString & "'", myConn)
            ElementQuery.CommandType = CommandType.Text
            ElementQuery.Parameters.AddWithValue("?", pn)
            myConn.Open()
            ElementQuery.ExecuteNonQuery()
            myConn.Close()
        Next

        '***************************************************
        'first part of SOL01_joint table
        'load case dead load applied at column bottom joint
        '***************************************************
        'Input data & saving

        Dim JointID As String
        Dim jointValue As String
        jointValue = Nothing
        JointID = Nothing

        Dim inti As Int32
        ' The WHERE matches by project and joint only. saveNew writes one row for each of joints 5
        ' to 10, and each value is negated before being quoted into the SQL text.
        For inti = 5 To 10

            If inti = 5 Then
                'For dead load applied at mass center
                jointValue = (-Val(TextBox78.Text)).ToString
                JointID = "5"
            End If

            If inti = 6 Then
                jointValue = (-Val(TextBox69.Text)).ToString
                JointID = "6"
            End If

            If inti = 7 Then
                jointValue = (-Val(TextBox70.Text)).ToString
                JointID = "7"

            End If
            If inti = 8 Then
                jointValue = (-Val(TextBox71.Text)).ToString
                JointID = "8"
            End If

            If inti = 9 Then
                jointValue = (-Val(TextBox72.Text)).ToString
                JointID = "9"
            End If
            If inti = 10 Then
                jointValue = (-Val(TextBox79.Text)).ToString
                JointID = "10"
            End If

            Dim SOL01QueryJoint1 As New OleDbCommand("UPDATE SOL01_Joint SET SOL01_Joint.VALUE = '" & jointValue & _
    "' Where Project_Name = ? AND Joint_ID = '" & JointID & "'", myConn)
            SOL01QueryJoint1.CommandType = CommandType.Text
            SOL01QueryJoint1.Parameters.AddWithValue("?", pn)
            myConn.Open()
            SOL01QueryJoint1.ExecuteNonQuery()
            myConn.Close()

        Next

        'SOL01_Element table
        '*****************************************************

        Dim DeadLoadQueryElement As String = "Delete * from SOL01_Element Where Project_Name = ?"
        Dim DeadLoadQueryElementCommand As New OleDbCommand(DeadLoadQueryElement, myConn)
        DeadLoadQueryElementCommand.Parameters.AddWithValue("?", pn)
        myConn.Open()

        DeadLoadQueryElementCommand.ExecuteNonQuery()
        myConn.Close()

        Dim GeneralLoadPattern As String
        Dim DataEntryMethod As String
        Dim GeneralLoadCase, GeneralLoadScale As String

        GeneralLoadPattern = "'CONC'"      '1 load pattern
        GeneralLoadCase = Nothing
        GeneralLoadScale = Nothing
        DataEntryMethod = "Force in laocal element's Z direction"
        Dim ItemManager As New AccessDatabase1DataSetTableAdapters.SOL01_ElementTableAdapter
        Dim LoadType As Int32 = 0
        Dim LoadNumber As Int32

        ' This chain must stay the same as the one in saveNew, since both must give each location
        ' the same member number and fraction.
        For LoadNumber = 0 To (n - 1)

            Dim LoadLocation As Double = DeadLoadDataGridView.Rows(LoadNumber).Cells(3).Value

            If LoadLocation < 0 Then
                LoadType = 5
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                GeneralLoadScale = String.Format("{0:0.0000}", (W1 + LoadLocation) / W1)


            End If
            If LoadLocation >= 0 And LoadLocation < W2 Then
                LoadType = 6
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                GeneralLoadScale = String.Format("{0:0.0000}", LoadLocation / W2)

            End If

            If LoadLocation >= W2 And LoadLocation < W2 + W3 Then
                LoadType = 7
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                GeneralLoadScale = String.Format("{0:0.0000}", (LoadLocation - W2) / W3)

            End If

            If LoadLocation >= W2 + W3 And LoadLocation < W2 + W3 + W4 Then
                LoadType = 8
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                GeneralLoadScale = String.Format("{0:0.0000}", (LoadLocation - W2 - W3) / W4)

            End If
            If LoadLocation >= W2 + W3 + W4 And LoadLocation <= W2 + W3 + W4 + W5 Then
                LoadType = 9
                GeneralLoadCase = (-DeadLoadDataGridView.Rows(LoadNumber).Cells(2).Value).ToString
                GeneralLoadScale = String.Format("{0:0.0000}", (LoadLocation - W2 - W3 - W4) / W5)

            End If

            ItemManager.Insert(pn, 1, LoadType, 0, 0, GeneralLoadPattern, "Concentrated Load", "'FZ'", DataEntryMethod, GeneralLoadCase, GeneralLoadScale, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)

        Next

        GeneralLoadPattern = "'UNIF'"      '1 load pattern
        Dim Fi As Int32
        ' TextBox73 to TextBox77 feed members 5 to 9, as in saveNew.
        For Fi = 5 To 9

            Select Case Fi
                Case 5
                    GeneralLoadCase = (-Val(TextBox73.Text)).ToString
                Case 6
                    GeneralLoadCase = (-Val(TextBox74.Text)).ToString
                Case 7
                    GeneralLoadCase = (-Val(TextBox75.Text)).ToString
                Case 8
                    GeneralLoadCase = (-Val(TextBox76.Text)).ToString
                Case 9
                    GeneralLoadCase = (-Val(TextBox77.Text)).ToString
            End Select

            ItemManager.Insert(pn, 1, Fi, 0, 0, GeneralLoadPattern, "Uniform Load", "'FZ'", DataEntryMethod, GeneralLoadCase, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
        Next

        'save SOL04_Joint table: Total number of increment values
        Dim Sol04_Joint_ID, Sol04_Increment As String
        Sol04_Joint_ID = "21"
        Sol04_Increment = TextBox11.Text

        Dim Sol04JointQueryCommand1 As OleDbCommand

        ' Updates the single row saveNew wrote for joint 21 with the new target from TextBox11,
        ' passed as typed.
        Sol04JointQueryCommand1 = New OleDbCommand("UPDATE SOL04_Joint SET SOL04_VALUE = ? Where Project_Name = ? AND SOL04_Joint_ID = '" & Sol04_Joint_ID & "'", myConn)

        Sol04JointQueryCommand1.CommandType = CommandType.Text
        Sol04JointQueryCommand1.Parameters.AddWithValue("?", Sol04_Increment)
        Sol04JointQueryCommand1.Parameters.AddWithValue("?", pn)
        myConn.Open()
        Sol04JointQueryCommand1.ExecuteNonQuery()
        myConn.Close()

        'SOL04_Factor

        Dim StepEntry, N_Condition As String
        StepEntry = "DISP. FROM  0  TO  " & Sol04_Increment

        N_Condition = ComboBox5.Text


        Dim SOL01FactorQueryCommand As OleDbCommand

        ' There is no filter beyond the project, so every SOL04_Factor row of the project gets the
        ' new step text and the ComboBox5 value.
        SOL01FactorQueryCommand = New OleDbCommand("UPDATE SOL04_Factor SET SOL04Factor_STEP = ?, SOL04Factor_N = ? Where Project_Name = ?", myConn)

        SOL01FactorQueryCommand.CommandType = CommandType.Text
        SOL01FactorQueryCommand.Parameters.AddWithValue("?", StepEntry)
        SOL01FactorQueryCommand.Parameters.AddWithValue("?", N_Condition)
        SOL01FactorQueryCommand.Parameters.AddWithValue("?", pn)
        myConn.Open()
        SOL01FactorQueryCommand.ExecuteNonQuery()
        myConn.Close()

        Finally
            ' Runs even when the last command has already closed the connection; calling Close on
            ' a closed OleDbConnection does nothing.
            myConn.Close()
        End Try
    End Sub
End Class
