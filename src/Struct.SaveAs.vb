' Handles the Save As menu command. It lists existing project names in Dialog16, takes a new name
' from it, and copies the current project's data under that name. The copy reads the Template,
' DeadLoad and Inelastic rows whose Project_Name equals projectName and inserts each row again,
' with fName as its project name, through the typed table adapters. All three reads share the
' myConn connection, which is opened before each read and closed after it, so they must run one
' after another. After the copy, the open child forms are closed, the form named by f is reopened
' with the new name as its title, and projectName becomes the new name.
Imports Instruct.Form1
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.Math
Imports System.Data.OleDb
Imports AxOWC11
Imports OWC11
Imports OWC10
Imports Instruct.TransactionClass
Partial Public Class Struct
    Inherits System.Windows.Forms.Form

#Region " SaveAsToolStripMenuItem_Click"
    ''' <summary>
    ''' Runs only when the user confirms a new name that is not already listed. projectName must
    ''' still hold the source project while all three copies run, and it is switched to fName only
    ''' at the very end. If the dialog is cancelled, nothing is written and no form or menu state
    ''' changes.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' Dialog16 is reused across calls, so the name typed last time and the previous list are
        ' cleared first. Without this, old entries would pile up and the duplicate check below
        ' would compare against stale names.
        Dialog16.TextBox1.Text = ""
        Dialog16.ListBox1.Items.Clear()

        Dim cmd As OleDbCommand
        Dim reader As OleDbDataReader

        Dim user As String
        ' Only Inelastic rows with Col_Num '1' are read, so a project is listed once for each such
        ' row. A project with no Col_Num '1' row is not listed, and the name check below will not
        ' catch it. Sorting by Project_Name gives the list box alphabetical order.
        Dim sql As String = "Select * from Inelastic Where Col_Num = '1' Order by Project_Name"
        ' The command is bound to the shared myConn. That connection must be closed at this point,
        ' or the Open below throws.
        cmd = New OleDbCommand(sql, myConn)

        ' The Finally block below closes the connection even after a failed read, so each later
        ' Open in this method starts from a closed connection.
        myConn.Open()

        ' A row with no Project_Name is skipped. A read error ends the listing at that row. The
        ' dialog then offers only the names read so far.
        Try
            reader = cmd.ExecuteReader()
            While reader.Read()
                If IsDBNull(reader("Project_Name")) Then Continue While
                ' The value is converted to String implicitly. The IsDBNull test above prevents a
                ' DBNull from reaching this conversion.
                user = reader("Project_Name")

                ' Names are added in the order the query returns them. The same list box is used
                ' later as the set of taken names.
                Dialog16.ListBox1.Items.Add(user)
            End While
        Catch ex As Exception

        Finally
            ' reader stays Nothing when ExecuteReader itself throws. The test avoids calling Close
            ' on Nothing in that case.
            If reader IsNot Nothing Then reader.Close()
            myConn.Close()
        End Try

        ' The method blocks here until the dialog closes. Its DialogResult property is then read
        ' to tell OK from any other way of closing it.
        Dialog16.ShowDialog()
        If Dialog16.DialogResult = Windows.Forms.DialogResult.OK Then
            ' fName is a shared field, and it takes the typed text before the duplicate check. A
            ' rejected name therefore still stays in fName after the method returns.
            fName = Dialog16.TextBox1.Text
            Dim iIndex As Integer
            Dim iCount As Integer = Dialog16.ListBox1.Items.Count
            ' This is an exact string comparison against every listed name. For example, if the
            ' list holds "Bridge" and the user types "Bridge", the copy is refused. A name that
            ' differs in any character, or an empty name, passes through.
            For iIndex = 0 To iCount - 1
                If fName = Dialog16.ListBox1.Items(iIndex).ToString Then
                    Dim retVal As MsgBoxResult
                    ' MsgBox with no button flags shows only an OK button, so it returns vbOK and
                    ' the Return below always runs when a match is found.
                    retVal = MsgBox("                    It's an existing file. Please change file name.                    ")
                    If retVal = vbOK Then
                        Return
                    End If
                End If
            Next iIndex

            Dim cmdTemplate As OleDbCommand
            Dim readerTemplate As OleDbDataReader
            ' The query selects every Template row of the project being copied. The rows are
            ' written back unchanged except for the project name.
            Dim sqlTemplate As String = "Select * from Template where Project_Name = ? "
            cmdTemplate = New OleDbCommand(sqlTemplate, myConn)
            ' OleDb binds parameters by their position at each ?, not by name, so "@Project_Name"
            ' is only a label. A Nothing projectName becomes an empty string, which matches only
            ' rows whose Project_Name is empty.
            cmdTemplate.Parameters.AddWithValue("@Project_Name", If(projectName, ""))

            ' The listing Finally has already closed myConn, so this Open succeeds. The same
            ' closed state is needed again before the DeadLoad and Inelastic reads.
            myConn.Open()

            Try
                readerTemplate = cmdTemplate.ExecuteReader()
                While readerTemplate.Read()
#Region "Model Information"
                    ' ToString on a DBNull field yields an empty string. Null columns in the
                    ' source are therefore written to the copy as empty strings, not as nulls.
                    Dim Model As String = readerTemplate("Model").ToString
                    Dim Title As String = readerTemplate("Title").ToString
#End Region
#Region "Elastic Properties"
                    Dim L1 As String = readerTemplate("L1").ToString
                    Dim L2 As String = readerTemplate("L2").ToString
                    Dim L3 As String = readerTemplate("L3").ToString
                    Dim L4 As String = readerTemplate("L4").ToString
                    Dim L5 As String = readerTemplate("L5").ToString
                    Dim L6 As String = readerTemplate("L6").ToString
                    Dim Xs As String = readerTemplate("Xs").ToString
                    Dim Es As String = readerTemplate("Es").ToString
                    Dim S1 As String = readerTemplate("S1").ToString
                    Dim S2 As String = readerTemplate("S2").ToString
                    Dim S3 As String = readerTemplate("S3").ToString
                    Dim S4 As String = readerTemplate("S4").ToString
                    Dim S5 As String = readerTemplate("S5").ToString
                    Dim S6 As String = readerTemplate("S6").ToString
                    Dim S7 As String = readerTemplate("S7").ToString
                    Dim D As String = readerTemplate("D").ToString
                    Dim CS As String = readerTemplate("CS").ToString
                    Dim C1 As String = readerTemplate("C1").ToString
                    Dim C2 As String = readerTemplate("C2").ToString
                    Dim C3 As String = readerTemplate("C3").ToString
                    Dim C4 As String = readerTemplate("C4").ToString
                    Dim C5 As String = readerTemplate("C5").ToString
                    Dim C6 As String = readerTemplate("C6").ToString
                    Dim CE As String = readerTemplate("CE").ToString
                    Dim W1 As String = readerTemplate("W1").ToString
                    Dim W2 As String = readerTemplate("W2").ToString
                    Dim W3 As String = readerTemplate("W3").ToString
                    Dim W4 As String = readerTemplate("W4").ToString
                    Dim W5 As String = readerTemplate("W5").ToString
                    Dim W6 As String = readerTemplate("W6").ToString
                    Dim W7 As String = readerTemplate("W7").ToString
                    Dim Xc As String = readerTemplate("Xc").ToString
                    Dim N As String = readerTemplate("N").ToString
                    Dim I As String = readerTemplate("I").ToString
                    ' VB names are case-insensitive, so a local named E would clash with the event
                    ' argument e. The E column is held in E1 instead.
                    Dim E1 As String = readerTemplate("E").ToString
                    Dim G As String = readerTemplate("G").ToString
                    Dim Izz As String = readerTemplate("Izz").ToString
                    Dim Iyy As String = readerTemplate("Iyy").ToString
                    Dim A As String = readerTemplate("A").ToString
                    Dim V1 As String = readerTemplate("V1").ToString
#End Region
                    ' Each row is inserted as soon as it is read. If an error occurs part way
                    ' through, the rows already written stay under the new name, and the Catch
                    ' shows the error and ends the Save As.
                    Dim Obj As New Instruct.AccessDatabase1DataSetTableAdapters.TemplateTableAdapter
                    ' Arguments go in the adapter's column order: the new name fName, the shared
                    ' fType, then the template values. The nine trailing Nothing arguments leave
                    ' those last columns empty in the copy, whatever the source row held in them.
                    Obj.Insert(fName, fType, Model, Title, L1, L2, L3, L4, L5, L6, Xs, Es, S1, S2, S3, S4, S5, S6, S7, D, CS, C1, C2, C3, C4, C5, C6, CE, W1, W2, W3, W4, W5, W6, W7, Xc, N, I, E1, G, Izz, Iyy, A, V1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)


                End While
            Catch ex As Exception
                ' The Finally block still closes the reader and the connection before this Return
                ' takes effect. DeadLoad and Inelastic are then not copied, and the child forms
                ' and projectName stay as they were.
                MsgBox(ex.Message)
                Return
            Finally
                If readerTemplate IsNot Nothing Then readerTemplate.Close()
                myConn.Close()
            End Try

            Dim cmdDeadLoad As OleDbCommand
            Dim readerDeadLoad As OleDbDataReader
            ' These rows hold Pi and Ri pairs for the source project. Every matching row is
            ' copied, in reader order.
            Dim sqlDeadLoad As String = "Select * from DeadLoad Where Project_Name = ?"
            cmdDeadLoad = New OleDbCommand(sqlDeadLoad, myConn)
            ' Positional binding again: a Nothing projectName is sent as an empty string.
            cmdDeadLoad.Parameters.AddWithValue("@Project_Name", If(projectName, ""))

            myConn.Open()

            Try
                readerDeadLoad = cmdDeadLoad.ExecuteReader()
                While readerDeadLoad.Read()

                    Dim Pi As String = readerDeadLoad("Pi").ToString
                    Dim Ri As String = readerDeadLoad("Ri").ToString
                    Dim Obj3 As New Instruct.AccessDatabase1DataSetTableAdapters.DeadLoadTableAdapter
                    ' A new adapter is created per row. Each row is inserted at once, so rows
                    ' written before an error stay under fName.
                    Obj3.Insert(fName, Pi, Ri)

                End While
            Catch ex As Exception
                MsgBox(ex.Message)
                ' Returning here leaves the Template rows, and any DeadLoad rows already inserted,
                ' saved under fName. Inelastic is not copied and the forms are not switched.
                Return
            Finally
                If readerDeadLoad IsNot Nothing Then readerDeadLoad.Close()
                myConn.Close()
            End Try

            Dim cmdInelastic As OleDbCommand
            Dim readerInelastic As OleDbDataReader
            ' Unlike the listing query, this reads rows with every Col_Num of the project, so all
            ' columns are copied.
            Dim sqlInelastic As String = "Select * from Inelastic Where Project_Name = ?"
            cmdInelastic = New OleDbCommand(sqlInelastic, myConn)
            cmdInelastic.Parameters.AddWithValue("@Project_Name", If(projectName, ""))

            myConn.Open()

            Try
                readerInelastic = cmdInelastic.ExecuteReader()
                While readerInelastic.Read()
#Region "Information = interaction"
                    ' Col_Num is copied as it stands. The copy therefore keeps its Col_Num '1'
                    ' row, and that row makes fName appear in the list on the next Save As.
                    Dim Col_Num As String = readerInelastic("Col_Num").ToString
                    Dim Lp As String = readerInelastic("Lp").ToString
                    Dim Jn As String = readerInelastic("Jn").ToString
                    Dim Mn As String = readerInelastic("Mn").ToString
                    Dim Ju As String = readerInelastic("Ju").ToString
                    Dim Mu As String = readerInelastic("Mu").ToString
                    Dim PRC As String = readerInelastic("PRC").ToString
                    Dim EA As String = readerInelastic("EA").ToString
                    Dim JG As String = readerInelastic("JG").ToString
                    Dim Interaction As String = readerInelastic("Interaction").ToString
#End Region
#Region "FOMM"
                    Dim A0 As String = readerInelastic("A0").ToString
                    Dim A1 As String = readerInelastic("A1").ToString
                    Dim A2 As String = readerInelastic("A2").ToString
                    Dim A3 As String = readerInelastic("A3").ToString

                    Dim B0 As String = readerInelastic("B0").ToString
                    Dim B1 As String = readerInelastic("B1").ToString
                    Dim B2 As String = readerInelastic("B2").ToString
                    Dim B3 As String = readerInelastic("B3").ToString
#End Region
#Region "Moment-Rotation"
                    Dim PA1 As String = readerInelastic("PA1").ToString
                    Dim PA2 As String = readerInelastic("PA2").ToString
                    Dim PA3 As String = readerInelastic("PA3").ToString
                    Dim PA4 As String = readerInelastic("PA4").ToString
                    Dim PA5 As String = readerInelastic("PA5").ToString
                    Dim PA6 As String = readerInelastic("PA6").ToString
                    Dim PA7 As String = readerInelastic("PA7").ToString

                    Dim PB1 As String = readerInelastic("PB1").ToString
                    Dim PB2 As String = readerInelastic("PB2").ToString
                    Dim PB3 As String = readerInelastic("PB3").ToString
                    Dim PB4 As String = readerInelastic("PB4").ToString
                    Dim PB5 As String = readerInelastic("PB5").ToString
                    Dim PB6 As String = readerInelastic("PB6").ToString
                    Dim PB7 As String = readerInelastic("PB7").ToString

                    Dim M1 As String = readerInelastic("M1").ToString
                    Dim M2 As String = readerInelastic("M2").ToString
                    Dim M3 As String = readerInelastic("M3").ToString
                    Dim M4 As String = readerInelastic("M4").ToString
                    Dim M5 As String = readerInelastic("M5").ToString
                    Dim M6 As String = readerInelastic("M6").ToString
                    Dim M7 As String = readerInelastic("M7").ToString

                    Dim Qp1 As String = readerInelastic("Qp1").ToString
                    Dim Qp2 As String = readerInelastic("Qp2").ToString
                    Dim Qp3 As String = readerInelastic("Qp3").ToString
                    Dim Qp4 As String = readerInelastic("Qp4").ToString
                    Dim Qp5 As String = readerInelastic("Qp5").ToString
                    Dim Qp6 As String = readerInelastic("Qp6").ToString
                    Dim Qp7 As String = readerInelastic("Qp7").ToString
#End Region
#Region "Beam+Column"
                    Dim HH As String = readerInelastic("HH").ToString
#End Region
#Region "Column"
                    Dim UU As String = readerInelastic("UU").ToString
#End Region
#Region "SELLEZOFlex5PDH.FRM"
                    Dim ST As String = readerInelastic("ST").ToString
                    ' The Inelastic column G is held in G1 and passed to the adapter in G's
                    ' position.
                    Dim G1 As String = readerInelastic("G").ToString
#End Region
#Region "SELLEZOFlex5PDH.VB"
                    Dim IREV4 As String = readerInelastic("IREV4").ToString
                    Dim NLBAR As String = readerInelastic("NLBAR").ToString
                    ' The column YS is read into YS1, and the same value goes into the Insert
                    ' argument list.
                    Dim YS1 As String = readerInelastic("YS").ToString
                    Dim IREV1 As String = readerInelastic("IREV1").ToString
                    Dim IREV2 As String = readerInelastic("IREV2").ToString
#End Region
#Region "phifiber.vb"
                    Dim YSHOOP As String = readerInelastic("YSHOOP").ToString
#End Region
#Region "property.vb"
                    Dim EM As String = readerInelastic("EM").ToString
                    Dim RATIO3 As String = readerInelastic("RATIO3").ToString
                    Dim PRC_replace As String = readerInelastic("PRC_replace").ToString
                    Dim PHL_replace As String = readerInelastic("PHL_replace").ToString
                    Dim SMAT31 As String = readerInelastic("SMAT31").ToString

                    Dim NLBARB As String = readerInelastic("NLBARB").ToString
                    Dim SMAT33 As String = readerInelastic("SMAT33").ToString

                    Dim NLBARS As String = readerInelastic("NLBARS").ToString
                    Dim SMAT35 As String = readerInelastic("SMAT35").ToString

                    Dim ECU As String = readerInelastic("ECU").ToString
                    Dim ESU As String = readerInelastic("ESU").ToString
#End Region
#Region "springs.vb"
                    Dim RHOOPDIA As String = readerInelastic("RHOOPDIA").ToString
                    Dim RHOOPSPA As String = readerInelastic("RHOOPSPA").ToString
                    Dim STRPERIOD As String = readerInelastic("STRPERIOD").ToString
                    Dim SPLICELT As String = readerInelastic("SPLICELT").ToString
#End Region

#Region "SELLEZOFlex5PDH.VB (Find Stiffness k) + Interface"
                    Dim f1 As String = readerInelastic("f1").ToString
                    Dim f2 As String = readerInelastic("f2").ToString
                    Dim f3 As String = readerInelastic("f3").ToString
                    Dim f4 As String = readerInelastic("f4").ToString
                    Dim f5 As String = readerInelastic("f5").ToString
                    Dim f6 As String = readerInelastic("f6").ToString
                    Dim f7 As String = readerInelastic("f7").ToString
                    Dim f8 As String = readerInelastic("f8").ToString
                    Dim f9 As String = readerInelastic("f9").ToString
                    Dim f10 As String = readerInelastic("f10").ToString
                    Dim f11 As String = readerInelastic("f11").ToString
                    Dim f12 As String = readerInelastic("f12").ToString
                    Dim f13 As String = readerInelastic("f13").ToString
                    Dim f14 As String = readerInelastic("f14").ToString
#End Region

                    Dim kx As String = readerInelastic("kx").ToString
                    Dim kz As String = readerInelastic("kz").ToString
                    Dim kry As String = readerInelastic("kry").ToString

                    Dim ICHOICE3 As String = readerInelastic("ICHOICE3").ToString
                    Dim VCI As String = readerInelastic("VCI").ToString
                    Dim VCF As String = readerInelastic("VCF").ToString
                    Dim VS As String = readerInelastic("VS").ToString

                    Dim C As String = readerInelastic("C").ToString

                    Dim ALFA As String = readerInelastic("ALFA").ToString

                    Dim ENDI As String = readerInelastic("ENDI").ToString
                    Dim PTII As String = readerInelastic("PTII").ToString
                    Dim HCI As String = readerInelastic("HCI").ToString
                    Dim BCI As String = readerInelastic("BCI").ToString
                    Dim HBI As String = readerInelastic("HBI").ToString
                    Dim BBI As String = readerInelastic("BBI").ToString
                    Dim PRESI As String = readerInelastic("PRESI").ToString

                    Dim ENDJ As String = readerInelastic("ENDJ").ToString
                    Dim PTIJ As String = readerInelastic("PTIJ").ToString
                    Dim HCJ As String = readerInelastic("HCJ").ToString
                    Dim BCJ As String = readerInelastic("BCJ").ToString
                    Dim HBJ As String = readerInelastic("HBJ").ToString
                    Dim BBJ As String = readerInelastic("BBJ").ToString
                    Dim PRESJ As String = readerInelastic("PRESJ").ToString

                    Dim Value1 As String = readerInelastic("Value1").ToString

                    Dim Obj2 As New Instruct.AccessDatabase1DataSetTableAdapters.InelasticTableAdapter
                    ' Besides fName and fType, every value read above is passed in the adapter's
                    ' order, followed by four Nothing arguments, so those last four columns are
                    ' empty in the copy. If the argument order differs from the adapter signature,
                    ' values land in the wrong columns without any error.
                    Obj2.Insert(fName, fType, Col_Num, Lp, Jn, Mn, Ju, Mu, PRC, EA, JG, Interaction, A0, A1, A2, A3, B0, B1, B2, B3, PA1, PA2, PA3, PA4, PA5, PA6, PA7, PB1, PB2, PB3, PB4, PB5, PB6, PB7, M1, M2, M3, M4, M5, M6, M7, Qp1, Qp2, Qp3, Qp4, Qp5, Qp6, Qp7, HH, UU, ST, G1, IREV4, NLBAR, YS1, IREV1, IREV2, YSHOOP, EM, RATIO3, PRC_replace, PHL_replace, SMAT31, NLBARB, SMAT33, NLBARS, SMAT35, ECU, ESU, RHOOPDIA, RHOOPSPA, STRPERIOD, SPLICELT, f1, f2, f3, f4, f5, f6, f7, f8, f9, f10, f11, f12, f13, f14, kx, kz, kry, ICHOICE3, VCI, VCF, VS, C, ALFA, ENDI, PTII, HCI, BCI, HBI, BBI, PRESI, ENDJ, PTIJ, HCJ, BCJ, HBJ, BBJ, PRESJ, Value1, Nothing, Nothing, Nothing, Nothing)

                End While
            Catch ex As Exception
                MsgBox(ex.Message)
                ' Template and DeadLoad rows, and any Inelastic rows already inserted, remain
                ' under fName after this early exit.
                Return
            Finally
                ' readerInelastic is tested because it stays Nothing when ExecuteReader throws.
                If readerInelastic IsNot Nothing Then readerInelastic.Close()

                ' This Close leaves myConn closed for any later use outside this method.
                myConn.Close()
            End Try

            Dim eachForm2 As Form
            ' Every open child form is closed before the copy is shown. The three menu items and
            ' the toolbar are disabled inside the loop, so they change only when at least one
            ' child was open.
            For Each eachForm2 In Me.MdiChildren
                eachForm2.Close()
                ' ToolStrip is enabled again after the Select Case. ViewGeneratedDataFile, Print
                ' and FundationSprings stay disabled when this method ends.
                ToolStrip.Enabled = False
                ViewGeneratedDataFileToolStripMenuItem.Enabled = False
                PrintToolStripMenuItem.Enabled = False
                FundationSpringsToolStripMenuItem.Enabled = False
            Next

            ' f names the form type that was in use. The same kind of form is reopened, now titled
            ' with the new project name. A value of f that matches no Case shows no form, but the
            ' toolbar and projectName are still updated below.
            Select Case f
                Case "RectMCForm"
                    ' Making the form an MDI child of Me keeps it inside this window, and the loop
                    ' above will close it on the next Save As.
                    RectMCForm.MdiParent = Me
                    RectMCForm.Text = fName
                    ' The two MC forms put focus on TextBox1. Every other case below focuses
                    ' ModelRichTextBox instead.
                    RectMCForm.TextBox1.Select()
                    RectMCForm.Show()
                Case "CirMCForm"
                    CirMCForm.MdiParent = Me
                    CirMCForm.Text = fName
                    CirMCForm.TextBox1.Select()
                    CirMCForm.Show()
                ' From here on, each Case repeats the same four steps for one form: set MdiParent,
                ' set Text to fName, select ModelRichTextBox, then Show.
                Case "SELLEZOFlex5PDHForm"
                    SELLEZOFlex5PDHForm.MdiParent = Me
                    SELLEZOFlex5PDHForm.Text = fName
                    SELLEZOFlex5PDHForm.ModelRichTextBox.Select()
                    SELLEZOFlex5PDHForm.Show()
                Case "SELLEZOFlex5PHForm"
                    SELLEZOFlex5PHForm.MdiParent = Me
                    SELLEZOFlex5PHForm.Text = fName
                    SELLEZOFlex5PHForm.ModelRichTextBox.Select()
                    SELLEZOFlex5PHForm.Show()
                Case "SELLEZOFlex5PForm"
                    SELLEZOFlex5PForm.MdiParent = Me
                    SELLEZOFlex5PForm.Text = fName
                    SELLEZOFlex5PForm.ModelRichTextBox.Select()
                    SELLEZOFlex5PForm.Show()
                Case "BCFlex5PDHForm"
                    BCFlex5PDHForm.MdiParent = Me
                    BCFlex5PDHForm.Text = fName
                    BCFlex5PDHForm.ModelRichTextBox.Select()
                    BCFlex5PDHForm.Show()
                Case "BCFlex5PHForm"
                    BCFlex5PHForm.MdiParent = Me
                    BCFlex5PHForm.Text = fName
                    BCFlex5PHForm.ModelRichTextBox.Select()
                    BCFlex5PHForm.Show()
                Case "BCFlex5PForm"
                    BCFlex5PForm.MdiParent = Me
                    BCFlex5PForm.Text = fName
                    BCFlex5PForm.ModelRichTextBox.Select()
                    BCFlex5PForm.Show()

                Case "SELLEZOFix5PDHForm"
                    SELLEZOFix5PDHForm.MdiParent = Me
                    SELLEZOFix5PDHForm.Text = fName
                    SELLEZOFix5PDHForm.ModelRichTextBox.Select()
                    SELLEZOFix5PDHForm.Show()
                Case "SELLEZOFix5PHForm"
                    SELLEZOFix5PHForm.MdiParent = Me
                    SELLEZOFix5PHForm.Text = fName
                    SELLEZOFix5PHForm.ModelRichTextBox.Select()
                    SELLEZOFix5PHForm.Show()
                Case "SELLEZOFix5PForm"
                    SELLEZOFix5PForm.MdiParent = Me
                    SELLEZOFix5PForm.Text = fName
                    SELLEZOFix5PForm.ModelRichTextBox.Select()
                    SELLEZOFix5PForm.Show()
                Case "BCFix5PDHForm"
                    BCFix5PDHForm.MdiParent = Me
                    BCFix5PDHForm.Text = fName
                    BCFix5PDHForm.ModelRichTextBox.Select()
                    BCFix5PDHForm.Show()
                Case "BCFix5PHForm"
                    BCFix5PHForm.MdiParent = Me
                    BCFix5PHForm.Text = fName
                    BCFix5PHForm.ModelRichTextBox.Select()
                    BCFix5PHForm.Show()
                Case "BCFix5PForm"
                    BCFix5PForm.MdiParent = Me
                    BCFix5PForm.Text = fName
                    BCFix5PForm.ModelRichTextBox.Select()
                    BCFix5PForm.Show()
                Case "SELLEZOFlex4PDHForm"
                    SELLEZOFlex4PDHForm.MdiParent = Me
                    SELLEZOFlex4PDHForm.Text = fName
                    SELLEZOFlex4PDHForm.ModelRichTextBox.Select()
                    SELLEZOFlex4PDHForm.Show()
                Case "SELLEZOFlex4PHForm"
                    SELLEZOFlex4PHForm.MdiParent = Me
                    SELLEZOFlex4PHForm.Text = fName
                    SELLEZOFlex4PHForm.ModelRichTextBox.Select()
                    SELLEZOFlex4PHForm.Show()
                Case "SELLEZOFlex4PForm"
                    SELLEZOFlex4PForm.MdiParent = Me
                    SELLEZOFlex4PForm.Text = fName
                    SELLEZOFlex4PForm.ModelRichTextBox.Select()
                    SELLEZOFlex4PForm.Show()

                Case "SELLEZOFix4PDHForm"
                    SELLEZOFix4PDHForm.MdiParent = Me
                    SELLEZOFix4PDHForm.Text = fName
                    SELLEZOFix4PDHForm.ModelRichTextBox.Select()
                    SELLEZOFix4PDHForm.Show()
                Case "SELLEZOFix4PHForm"
                    SELLEZOFix4PHForm.MdiParent = Me
                    SELLEZOFix4PHForm.Text = fName
                    SELLEZOFix4PHForm.ModelRichTextBox.Select()
                    SELLEZOFix4PHForm.Show()
                Case "SELLEZOFix4PForm"
                    SELLEZOFix4PForm.MdiParent = Me
                    SELLEZOFix4PForm.Text = fName
                    SELLEZOFix4PForm.ModelRichTextBox.Select()
                    SELLEZOFix4PForm.Show()

                Case "BCFix4PDHForm"
                    BCFix4PDHForm.MdiParent = Me
                    BCFix4PDHForm.Text = fName
                    BCFix4PDHForm.ModelRichTextBox.Select()
                    BCFix4PDHForm.Show()
                Case "BCFix4PHForm"
                    BCFix4PHForm.MdiParent = Me
                    BCFix4PHForm.Text = fName
                    BCFix4PHForm.ModelRichTextBox.Select()
                    BCFix4PHForm.Show()
                Case "BCFix4PForm"
                    BCFix4PForm.MdiParent = Me
                    BCFix4PForm.Text = fName
                    BCFix4PForm.ModelRichTextBox.Select()
                    BCFix4PForm.Show()

                Case "BCFlex4PDHForm"
                    BCFlex4PDHForm.MdiParent = Me
                    BCFlex4PDHForm.Text = fName
                    BCFlex4PDHForm.ModelRichTextBox.Select()
                    BCFlex4PDHForm.Show()
                Case "BCFlex4PHForm"
                    BCFlex4PHForm.MdiParent = Me
                    BCFlex4PHForm.Text = fName
                    BCFlex4PHForm.ModelRichTextBox.Select()
                    BCFlex4PHForm.Show()
                Case "BCFlex4PForm"
                    BCFlex4PForm.MdiParent = Me
                    BCFlex4PForm.Text = fName
                    BCFlex4PForm.ModelRichTextBox.Select()
                    BCFlex4PForm.Show()

                Case "SELLEZOFix6CBForm"
                    SELLEZOFix6CBForm.MdiParent = Me
                    SELLEZOFix6CBForm.Text = fName
                    SELLEZOFix6CBForm.ModelRichTextBox.Select()
                    SELLEZOFix6CBForm.Show()
                Case "SELLEZOFlex6CBForm"
                    SELLEZOFlex6CBForm.MdiParent = Me
                    SELLEZOFlex6CBForm.Text = fName
                    SELLEZOFlex6CBForm.ModelRichTextBox.Select()
                    SELLEZOFlex6CBForm.Show()
                Case "BCFix6CBForm"
                    BCFix6CBForm.MdiParent = Me
                    BCFix6CBForm.Text = fName
                    BCFix6CBForm.ModelRichTextBox.Select()
                    BCFix6CBForm.Show()
                Case "BCFlex6CBForm"
                    BCFlex6CBForm.MdiParent = Me
                    BCFlex6CBForm.Text = fName
                    BCFlex6CBForm.ModelRichTextBox.Select()
                    BCFlex6CBForm.Show()

                Case "SELLEZOFix5CBForm"
                    SELLEZOFix5CBForm.MdiParent = Me
                    SELLEZOFix5CBForm.Text = fName
                    SELLEZOFix5CBForm.ModelRichTextBox.Select()
                    SELLEZOFix5CBForm.Show()
                Case "SELLEZOFlex5CBForm"
                    SELLEZOFlex5CBForm.MdiParent = Me
                    SELLEZOFlex5CBForm.Text = fName
                    SELLEZOFlex5CBForm.ModelRichTextBox.Select()
                    SELLEZOFlex5CBForm.Show()
                Case "BCFix5CBForm"
                    BCFix5CBForm.MdiParent = Me
                    BCFix5CBForm.Text = fName
                    BCFix5CBForm.ModelRichTextBox.Select()
                    BCFix5CBForm.Show()
                Case "BCFlex5CBForm"
                    BCFlex5CBForm.MdiParent = Me
                    BCFlex5CBForm.Text = fName
                    BCFlex5CBForm.ModelRichTextBox.Select()
                    BCFlex5CBForm.Show()

                Case "SELLEZOFix4CBForm"
                    SELLEZOFix4CBForm.MdiParent = Me
                    SELLEZOFix4CBForm.Text = fName
                    SELLEZOFix4CBForm.ModelRichTextBox.Select()
                    SELLEZOFix4CBForm.Show()
                Case "SELLEZOFlex4CBForm"
                    SELLEZOFlex4CBForm.MdiParent = Me
                    SELLEZOFlex4CBForm.Text = fName
                    SELLEZOFlex4CBForm.ModelRichTextBox.Select()
                    SELLEZOFlex4CBForm.Show()
                Case "BCFix4CBForm"
                    BCFix4CBForm.MdiParent = Me
                    BCFix4CBForm.Text = fName
                    BCFix4CBForm.ModelRichTextBox.Select()
                    BCFix4CBForm.Show()
                Case "BCFlex4CBForm"
                    BCFlex4CBForm.MdiParent = Me
                    BCFlex4CBForm.Text = fName
                    BCFlex4CBForm.ModelRichTextBox.Select()
                    BCFlex4CBForm.Show()

                Case "SELLEZOFix3CBForm"
                    SELLEZOFix3CBForm.MdiParent = Me
                    SELLEZOFix3CBForm.Text = fName
                    SELLEZOFix3CBForm.ModelRichTextBox.Select()
                    SELLEZOFix3CBForm.Show()
                Case "SELLEZOFlex3CBForm"
                    SELLEZOFlex3CBForm.MdiParent = Me
                    SELLEZOFlex3CBForm.Text = fName
                    SELLEZOFlex3CBForm.ModelRichTextBox.Select()
                    SELLEZOFlex3CBForm.Show()
                Case "BCFix3CBForm"
                    BCFix3CBForm.MdiParent = Me
                    BCFix3CBForm.Text = fName
                    BCFix3CBForm.ModelRichTextBox.Select()
                    BCFix3CBForm.Show()
                Case "BCFlex3CBForm"
                    BCFlex3CBForm.MdiParent = Me
                    BCFlex3CBForm.Text = fName
                    BCFlex3CBForm.ModelRichTextBox.Select()
                    BCFlex3CBForm.Show()

                Case "SELLEZOFix2CBForm"
                    SELLEZOFix2CBForm.MdiParent = Me
                    SELLEZOFix2CBForm.Text = fName
                    SELLEZOFix2CBForm.ModelRichTextBox.Select()
                    SELLEZOFix2CBForm.Show()
                Case "SELLEZOFlex2CBForm"
                    SELLEZOFlex2CBForm.MdiParent = Me
                    SELLEZOFlex2CBForm.Text = fName
                    SELLEZOFlex2CBForm.ModelRichTextBox.Select()
                    SELLEZOFlex2CBForm.Show()
                Case "BCFix2CBForm"
                    BCFix2CBForm.MdiParent = Me
                    BCFix2CBForm.Text = fName
                    BCFix2CBForm.ModelRichTextBox.Select()
                    BCFix2CBForm.Show()
                Case "BCFlex2CBForm"
                    BCFlex2CBForm.MdiParent = Me
                    BCFlex2CBForm.Text = fName
                    BCFlex2CBForm.ModelRichTextBox.Select()
                    BCFlex2CBForm.Show()

                Case "SELLEZOFix1CBForm"
                    SELLEZOFix1CBForm.MdiParent = Me
                    SELLEZOFix1CBForm.Text = fName
                    SELLEZOFix1CBForm.ModelRichTextBox.Select()
                    SELLEZOFix1CBForm.Show()
                Case "SELLEZOFlex1CBForm"
                    SELLEZOFlex1CBForm.MdiParent = Me
                    SELLEZOFlex1CBForm.Text = fName
                    SELLEZOFlex1CBForm.ModelRichTextBox.Select()
                    SELLEZOFlex1CBForm.Show()
                Case "BCFix1CBForm"
                    BCFix1CBForm.MdiParent = Me
                    BCFix1CBForm.Text = fName
                    BCFix1CBForm.ModelRichTextBox.Select()
                    BCFix1CBForm.Show()
                Case "BCFlex1CBForm"
                    BCFlex1CBForm.MdiParent = Me
                    BCFlex1CBForm.Text = fName
                    BCFlex1CBForm.ModelRichTextBox.Select()
                    BCFlex1CBForm.Show()
            End Select
            ' The toolbar is enabled even when no Case matched, while ToolStripDropDownButton6 is
            ' turned off after each Save As.
            ToolStrip.Enabled = True
            ToolStripDropDownButton6.Enabled = False
            ' This assignment must come last. The three copy queries used projectName as their
            ' source, and from here on the rest of the program works on the new copy named fName.
            projectName = fName
        End If
    End Sub
#End Region


End Class
