' Edits the inelastic settings for one column of a project. The project name comes from the form's
' caption and the column number from TextBox15, and both must be set before Load runs because Load
' uses them to fill the Inelastic data set. ComboBox1 and ICHOICE3TextBox mirror each other: "1"
' goes with index 0 and an enabled GroupBox1, and "0" goes with index 1 and a disabled one. The OK
' button writes that flag and the five group values back with an UPDATE. Button1 lets the user
' choose a cross-section type once through Dialog37, stores it in TextBox16 and Template.V1, and
' then opens Dialog31 or Dialog36. All database work uses one shared connection that is opened and
' closed around each command.
Imports System.Data
Imports System.Data.OleDb
Public Class Dialog39
    ''' <summary>
    ''' |DataDirectory| is replaced at run time by the application's data directory, so the database
    ''' file is looked up there.
    ''' </summary>
    Public DBLocation As String = "|DataDirectory|\AccessDatabase1.mdb"
    ''' <summary>
    ''' Built once from DBLocation when the instance is created, so changing DBLocation afterwards
    ''' leaves this string unchanged.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & DBLocation & ";"
    ''' <summary>
    ''' Set by findType to the template type followed by "Form": a Template_Type of "X" gives
    ''' "XForm".
    ''' </summary>
    Dim f As String = ""
    Dim fType As String = ""

    ''' <summary>
    ''' Shared by every instance of the dialog, so each method opens it just before executing and
    ''' closes it afterwards. Opening it while it is already open would make OleDbConnection.Open
    ''' throw.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    ''' <summary>
    ''' Looks up the Template row whose Project_Name equals the caption and stores its Template_Type
    ''' in fType and f. If several rows match, the last one read wins; if none match, both fields
    ''' keep their previous values.
    ''' </summary>
    Private Sub findType()
        Dim FT As String = Me.Text
        ' OleDb binds ? placeholders by position, not by parameter name, so the Add calls must
        ' follow the placeholder order.
        Dim sSQL As String = "Select * from Template Where Project_Name = ?"
        Dim myCmd As New OleDbCommand(sSQL, myConn)
        myCmd.Parameters.AddWithValue("@Project_Name", FT)
        myConn.Open()
        Dim dbReader As OleDbDataReader = myCmd.ExecuteReader()
        Try
            While dbReader.Read()
                ' An error while reading, such as a null Template_Type that cannot become a
                ' String, is absorbed by the empty Catch and leaves fType as it was.
                fType = dbReader("Template_Type")
                f = fType & "Form"
            End While
        Catch ex As Exception
        Finally
            ' Runs whether or not reading failed, so the shared connection is closed again for the
            ' next method.
            dbReader.Close()
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' DialogResult is set only after savedata returns, so if the UPDATE throws, the dialog stays
    ''' open instead of reporting OK.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        savedata()
        DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Writes the flag and the five group values as text to the Inelastic row matched by caption
    ''' and column number. An UPDATE inserts nothing, so a column with no existing row saves
    ''' nothing.
    ''' </summary>
    Private Sub savedata()
        Dim FN As String = Me.Text
        Dim CNum As String = ""
        CNum = TextBox15.Text
        Dim CN As String = ""
        Dim CI As String = ""
        Dim ST As String = ""
        Dim VIC As String = "" ''''''''''set for calc
        Dim VFC As String = "" ''''''''''set for calc
        Dim VS As String = ""
        Dim C As String = ""
        Dim ALFA As String = ""
        CN = ICHOICE3TextBox.Text
        VIC = VCITextBox.Text
        VFC = VCFTextBox.Text
        ST = VSTextBox.Text
        C = CTextBox.Text
        ALFA = ALFATextBox.Text

        ' The eight parameters below are added in exactly this placeholder order. Swapping two Add
        ' lines would write values into the wrong columns, even though the names would still look
        ' right.
        Dim SSQL As String = "UPDATE Inelastic SET ICHOICE3 = ?, VCI = ?, VCF = ?, VS = ?, C = ?, ALFA = ? Where Project_Name = ? AND Col_Num = ?"

        Dim myCmd As New OleDbCommand(SSQL, myConn)
        myCmd.CommandType = CommandType.Text
        myCmd.Parameters.AddWithValue("@ICHOICE3", CN)
        myCmd.Parameters.AddWithValue("@VCI", VIC)
        myCmd.Parameters.AddWithValue("@VCF", VFC)
        myCmd.Parameters.AddWithValue("@VS", ST)
        myCmd.Parameters.AddWithValue("@C", C)
        myCmd.Parameters.AddWithValue("@ALFA", ALFA)
        myCmd.Parameters.AddWithValue("@Project_Name", FN)
        myCmd.Parameters.AddWithValue("@Col_Num", CNum)
        myConn.Open()
        Try
            myCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same UPDATE as savedata, but takes the project name from TextBox1 of the default
    ''' Dialog16 instance instead of from this form's caption.
    ''' </summary>
    Private Sub testsavedata()
        Dim CC As String = ICHOICE3TextBox.Text
        Dim VIP As String = VCITextBox.Text
        Dim VFP As String = VCFTextBox.Text
        Dim ST As String = VSTextBox.Text
        Dim C As String = CTextBox.Text
        Dim ALFA As String = ALFATextBox.Text
        Dim F7 As String = Dialog16.TextBox1.Text

        Dim SSQL As String = "UPDATE Inelastic SET ICHOICE3 = ?, VCI = ?, VCF = ?, VS = ?, C = ?, ALFA = ? Where Project_Name = ? AND Col_Num = ?"

        Dim myCmd As New OleDbCommand(SSQL, myConn)
        myCmd.CommandType = CommandType.Text
        myCmd.Parameters.AddWithValue("@ICHOICE3", CC)
        myCmd.Parameters.AddWithValue("@VCI", VIP)
        myCmd.Parameters.AddWithValue("@VCF", VFP)
        myCmd.Parameters.AddWithValue("@VS", ST)
        myCmd.Parameters.AddWithValue("@C", C)
        myCmd.Parameters.AddWithValue("@ALFA", ALFA)
        myCmd.Parameters.AddWithValue("@Project_Name", F7)
        myCmd.Parameters.AddWithValue("@Col_Num", TextBox15.Text)
        myConn.Open()
        Try
            myCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Stores the cross-section description from TextBox16 in the project's Template.V1. Button1
    ''' calls it right after setting TextBox16, so the stored value matches what the dialog holds.
    ''' </summary>
    Private Sub saveV1()
        Dim FN As String = Me.Text
        Dim sSQL As String = "UPDATE Template SET V1 = ? Where Project_Name = ?"
        Dim myCmd As New OleDbCommand(sSQL, myConn)
        myCmd.CommandType = CommandType.Text
        myCmd.Parameters.AddWithValue("@V1", TextBox16.Text)
        myCmd.Parameters.AddWithValue("@Project_Name", FN)
        myConn.Open()
        Try
            myCmd.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Closes with Cancel without running any UPDATE.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Clears the controls before the fill, so a column with no Inelastic row shows blanks instead
    ''' of values left over from an earlier use of the dialog.
    ''' </summary>
    Private Sub Dialog39_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FN As String = Me.Text 'SELECTION NEED TO SET WITHIN Project_Name and Col_Num
        Dim CNum As String = ""
        CNum = TextBox15.Text
        ComboBox1.Text = Nothing '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''reset comboboxx1 = nothing
        GroupBox1.Enabled = False '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''disable groupbox1
        ICHOICE3TextBox.Text = "" ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''empty textboxes
        VCITextBox.Text = ""
        VCFTextBox.Text = ""
        VSTextBox.Text = ""
        CTextBox.Text = ""
        ALFATextBox.Text = ""

        ' Loads the rows matching the caption and column number. The checks below read
        ' ICHOICE3TextBox afterwards, so they depend on it showing the filled row's ICHOICE3.
        Me.InelasticTableAdapter.FillByColNum(Me.AccessDatabase1DataSet.Inelastic, FN, CNum)
        ' Any value other than "0", "1" or blank falls through all three lines, leaving ComboBox1
        ' cleared and GroupBox1 disabled from the reset above.
        If ICHOICE3TextBox.Text = "0" Then ComboBox1.SelectedIndex = 1 : GroupBox1.Enabled = False
        If ICHOICE3TextBox.Text = "1" Then ComboBox1.SelectedIndex = 0 : GroupBox1.Enabled = True
        If ICHOICE3TextBox.Text = "" Then ComboBox1.Text = "" : GroupBox1.Enabled = False
        ' Hidden after the fill because these boxes carry values passed between dialogs, not user
        ' input.
        TextBox15.Visible = False
        TextBox16.Visible = False
        TextBox1.Visible = False
        LTextBox.Visible = False
    End Sub


    ''' <summary>
    ''' Reads the row with a data reader instead of the table adapter and copies each column into
    ''' the text boxes. Besides what Load hides, it also hides ICHOICE3TextBox.
    ''' </summary>
    Private Sub test1()
        Dim Sfrm As String = Me.Text 'formtext 'SELECTION NEED TO SET WITHIN Project_Name and Col_Num
        ComboBox1.Text = Nothing '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''reset comboboxx1 = nothing
        GroupBox1.Enabled = False '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''disable groupbox1
        ICHOICE3TextBox.Text = "" ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''empty textboxes
        VCITextBox.Text = ""
        VCFTextBox.Text = ""
        VSTextBox.Text = ""
        CTextBox.Text = ""
        ALFATextBox.Text = ""
        Dim sSQL As String = "Select * from Inelastic Where Project_Name = ? AND Col_Num = ?"
        Dim myCmd As New OleDbCommand(sSQL, myConn)
        myCmd.Parameters.AddWithValue("@Project_Name", Sfrm)
        myCmd.Parameters.AddWithValue("@Col_Num", TextBox15.Text)

        myConn.Open()
        Dim dbReader As OleDbDataReader = myCmd.ExecuteReader()
        Try
            While dbReader.Read()
                ' Assigning the flag raises ICHOICE3TextBox_TextChanged, which already syncs the
                ' combo for "0" and "1". The three lines below repeat that sync and also handle a
                ' blank flag.
                ICHOICE3TextBox.Text = dbReader("ICHOICE3")
                If ICHOICE3TextBox.Text = "0" Then ComboBox1.SelectedIndex = 1 : GroupBox1.Enabled = False
                If ICHOICE3TextBox.Text = "1" Then ComboBox1.SelectedIndex = 0 : GroupBox1.Enabled = True
                If ICHOICE3TextBox.Text = "" Then ComboBox1.Text = "" : GroupBox1.Enabled = False
                ' A null column makes this String assignment throw, and the empty Catch absorbs
                ' it, so later fields stay blank.
                VCITextBox.Text = dbReader("VCI")
                VCFTextBox.Text = dbReader("VCF")
                VSTextBox.Text = dbReader("VS")
                CTextBox.Text = dbReader("C")
                ALFATextBox.Text = dbReader("ALFA")
            End While
        Catch ex As Exception
        Finally
            dbReader.Close()
            myConn.Close()
        End Try
        TextBox15.Visible = False
        TextBox16.Visible = False
        TextBox1.Visible = False
        LTextBox.Visible = False
        ICHOICE3TextBox.Visible = False
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user changes, so the SelectedIndex assignments made
    ''' in code elsewhere do not re-enter this handler.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        If ComboBox1.SelectedIndex = 0 Then
            GroupBox1.Enabled = True
            ' Only VCITextBox decides whether the group holds data; if it is blank, the prompt is
            ' skipped even when other boxes are filled.
            If VCITextBox.Text <> "" Then
                Dim ANSW1 As MsgBoxResult = MsgBox("                            Would you like to reset " & _
             "the values of the following GroupBox ?                               ", MsgBoxStyle.YesNo)
                ' Answering No keeps the old values, while the flag still becomes "1".
                If ANSW1 = MsgBoxResult.Yes Then
                    VCITextBox.Text = ""
                    VCFTextBox.Text = ""
                    VSTextBox.Text = ""
                    CTextBox.Text = ""
                    ALFATextBox.Text = ""
                Else : End If
            End If
            ' Setting the flag fires ICHOICE3TextBox_TextChanged, which re-applies index 0 and
            ' enables the group; savedata later writes this flag.
            ICHOICE3TextBox.Text = "1"
        End If

        If ComboBox1.SelectedIndex = 1 Then
            GroupBox1.Enabled = False
            If VCITextBox.Text <> "" Then
                Dim ANSW2 As MsgBoxResult = MsgBox("                            Click 'OK' the values " & _
                             "of the following GroupBox will be removed !                               ", MsgBoxStyle.OkCancel)
                ' On Cancel the values stay in the disabled group and are still written by
                ' savedata together with flag "0".
                If ANSW2 = MsgBoxResult.Ok Then
                    VCITextBox.Text = ""
                    VCFTextBox.Text = ""
                    VSTextBox.Text = ""
                    CTextBox.Text = ""
                    ALFATextBox.Text = ""
                    GroupBox1.Enabled = False
                Else : End If
            End If
            ICHOICE3TextBox.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Keeps ComboBox1 and GroupBox1 in step whenever the flag changes, whether from loading, from
    ''' test1 or from the combo handler. A blank or any other value changes nothing here.
    ''' </summary>
    Private Sub ICHOICE3TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ICHOICE3TextBox.TextChanged
        If ICHOICE3TextBox.Text = "1" Then ComboBox1.SelectedIndex = 0 : GroupBox1.Enabled = True
        If ICHOICE3TextBox.Text = "0" Then ComboBox1.SelectedIndex = 1 : GroupBox1.Enabled = False
    End Sub

    ''' <summary>
    ''' On first use (TextBox16 empty), asks Dialog37 for a section type, confirms it, stores it and
    ''' opens the matching editor. Later clicks go straight to the editor for the stored
    ''' description.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox16.Text = "" Then
            ''''''''''''''''''''''''''''''''''''''''''''''''setvariabe for calculation'''''''''''''''''''''''''''''''''''''''''''''
            Dialog37.Text = Me.Text
            Dialog37.ShowDialog()
            If Dialog37.DialogResult = Windows.Forms.DialogResult.OK Then
                If Dialog37.RadioButton1.Checked = True Then
                    Dim ANSW As MsgBoxResult = MsgBox("                            Click  'OK'  to  select " & _
                 " Circular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    ' Cancelling exits before TextBox16 is set, so the next click asks for the
                    ' section type again.
                    If ANSW = MsgBoxResult.Ok Then
                        TextBox16.Text = "Circular Section with Steel Rebars"
                        saveV1()
                        showDialog31()
                    Else : Exit Sub
                    End If
                End If

                If Dialog37.RadioButton2.Checked = True Then
                    Dim ANSW2 As MsgBoxResult = MsgBox("                            Click  'OK'  to  select " & _
                 " Rectangular  Cross  Section .                               ", MsgBoxStyle.OkCancel)
                    If ANSW2 = MsgBoxResult.Ok Then
                        TextBox16.Text = "Rectangular Concrete Section"
                        saveV1()
                        showDialog36()
                    Else : Exit Sub
                    End If
                End If
            End If
        Else
            ' Only these two exact descriptions open an editor; any other text in TextBox16 makes
            ' the click do nothing.
            If TextBox16.Text = "Circular Section with Steel Rebars" Then showDialog31() _
            Else If TextBox16.Text = "Rectangular Concrete Section" Then showDialog36()
        End If
    End Sub

    ''' <summary>
    ''' Passes "S", the column number, TextBox1, LTextBox and the caption to the default Dialog31
    ''' instance, then shows it modally, so this form waits until it closes.
    ''' </summary>
    Private Sub showDialog31()
        Dialog31.TextBox13.Text = "S"
        Dialog31.TextBox14.Text = TextBox15.Text
        Dialog31.TextBox16.Text = TextBox1.Text
        Dialog31.LTextBox.Text = LTextBox.Text
        Dialog31.Text = Me.Text
        Dialog31.ShowDialog()
    End Sub

    ''' <summary>
    ''' Does the same hand-off as showDialog31, here for the rectangular-section editor Dialog36.
    ''' </summary>
    Private Sub showDialog36()
        Dialog36.TextBox13.Text = "S"
        Dialog36.TextBox14.Text = TextBox15.Text
        Dialog36.TextBox16.Text = TextBox1.Text
        Dialog36.LTextBox.Text = LTextBox.Text
        Dialog36.Text = Me.Text
        Dialog36.ShowDialog()
    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so the user can step through the group fields with Enter. The same
    ''' pattern repeats in each KeyDown handler below.
    ''' </summary>
    Private Sub VCITextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCITextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub VCFTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VCFTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub VSTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VSTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CTextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ALFATextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ALFATextBox.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same Enter-to-Tab conversion as VCITextBox_KeyDown.
    ''' </summary>
    Private Sub PTIJTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub HCJTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BCJTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub HBJTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BBJTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PRESJTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PTIITextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub HCITextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BCITextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub HBITextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BBITextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PRESITextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When ShearfailureHelpForm.ShowInTaskbar is True, the help form is closed before Show, and
    ''' then its browser is pointed at the column shear-failure page.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        If ShearfailureHelpForm.ShowInTaskbar = True Then
            ShearfailureHelpForm.Close()
        End If

        ShearfailureHelpForm.Show()

        ' The path is built from the executable's folder, so the Help1 folder must sit beside the
        ' installed program.
        ShearfailureHelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\ColumnShearFailureCheck.htm")
        ShearfailureHelpForm.WebBrowser1.Show()
    End Sub
End Class
