' Saves the design values typed into this form back to the database, moves the user between tab
' pages, and reloads the Inelastic table for the current project. templateUpdate copies the window
' caption into pn and every input field into one parameterized OleDb UPDATE of the Template row
' whose Project_Name matches that caption. InelasticFill passes the same pn to the Inelastic table
' adapter, so it sees whatever value pn holds when it is called. The Button*_Click handlers only
' switch tabs and sometimes place the cursor in the first field of the new page.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix6CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Project key shared by templateUpdate, which assigns it from the caption, and InelasticFill,
    ''' which reads it. If InelasticFill runs before any assignment, pn is Nothing.
    ''' </summary>
    Dim pn As String

#Region "DatabaseCode"


#End Region

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents ModelRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents TitleRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents V1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents S7TextBox As System.Windows.Forms.TextBox
    Friend WithEvents S6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents L6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents L5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents W7TextBox As System.Windows.Forms.TextBox
    Friend WithEvents W6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents C6TextBox As System.Windows.Forms.TextBox
    Friend WithEvents C5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents XsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Writes one row: the caption picks the row, and the form fields supply the new values. Every
    ''' value is sent as the text in its control, so an empty box sends an empty string. Any
    ''' conversion to the column types is left to the provider.
    ''' </summary>
    Private Sub templateUpdate()
        ' The caption is the row key. If no Template row has this Project_Name, the update changes
        ' nothing and raises no error. If several rows share it, all of them are overwritten.
        pn = Me.Text
        Dim model As String = ModelRichTextBox.Text
        Dim title As String = TitleRichTextBox.Text
        Dim L1 As String = TextBox1.Text
        Dim L2 As String = TextBox2.Text
        Dim L3 As String = TextBox3.Text
        Dim L4 As String = TextBox4.Text
        Dim Xs As String = XsTextBox.Text
        Dim L5 As String = L5TextBox.Text
        Dim L6 As String = L6TextBox.Text
        Dim Es As String = EsTextBox.Text
        Dim S1 As String = TextBox5.Text
        Dim S2 As String = TextBox6.Text
        Dim S3 As String = TextBox7.Text
        Dim S4 As String = TextBox8.Text
        Dim S5 As String = TextBox9.Text
        Dim S6 As String = S6TextBox.Text
        Dim S7 As String = S7TextBox.Text
        Dim D As String = TextBox10.Text
        Dim Xc As String = Me.TextBox11.Text
        ' Both combo boxes give their current Text, not a selected index or value.
        Dim n As String = ComboBox5.Text
        Dim i As String = ComboBox6.Text
        Dim CS, C1, C2, C3, C4, C5, C6, Ce As String
        CS = TextBox78.Text
        C1 = TextBox69.Text
        C2 = TextBox70.Text
        C3 = TextBox71.Text
        C4 = TextBox72.Text
        C5 = C5TextBox.Text
        C6 = C6TextBox.Text
        Ce = TextBox79.Text
        Dim W1, W2, W3, W4, W5, W6, W7 As String
        W1 = TextBox73.Text
        W2 = TextBox74.Text
        W3 = TextBox75.Text
        W4 = TextBox76.Text
        W5 = TextBox77.Text
        W6 = W6TextBox.Text
        W7 = W7TextBox.Text
        Dim E As String = TextBox37.Text
        Dim G As String = TextBox38.Text
        Dim Izz As String = TextBox40.Text
        Dim Iyy As String = TextBox40.Text
        Dim A As String = TextBox41.Text
        Dim v1 As String = V1TextBox.Text


        'update sql
        Dim cmdstring As String = "UPDATE Template SET Model = ?" & _
        ", Title = ?" & _
        ", L1 = ?" & _
        ", L2 = ?" & _
        ", L3 = ?" & _
        ", L4 = ?" & _
        ", L5 = ?" & _
        ", L6 = ?" & _
        ", Xs = ?" & _
        ", Es = ?" & _
        ", S1 = ?" & _
        ", S2 = ?" & _
        ", S3 = ?" & _
        ", S4 = ?" & _
        ", S5 = ?" & _
        ", S6 = ?" & _
        ", S7 = ?" & _
        ", D = ?" & _
        ", Xc = ?" & _
        ", N = ?" & _
        ", I = ?" & _
        ", CS = ?" & _
        ", C1 = ?" & _
        ", C2 = ?" & _
        ", C3 = ?" & _
        ", C4 = ?" & _
        ", C5 = ?" & _
        ", C6 = ?" & _
        ", CE = ?" & _
        ", W1 = ?" & _
        ", W2 = ?" & _
        ", W3 = ?" & _
        ", W4 = ?" & _
        ", W5 = ?" & _
        ", W6 = ?" & _
        ", W7 = ?" & _
        ", E = ?" & _
        ", G = ?" & _
        ", Izz = ?" & _
        ", Iyy = ?" & _
        ", A = ?" & _
        ", V1 = ?" & _
        " Where Project_Name = ?"

        ' OleDb ignores parameter names and binds the ? markers by position. The order of
        ' AddWithValue calls below must match the order of columns in cmdstring exactly. There are
        ' 42 SET markers plus 1 WHERE marker, so 43 calls. A new column needs its ? and its
        ' AddWithValue at the same position. Otherwise every later value shifts into the next
        ' column.
        Dim myCmds As New OleDbCommand(cmdstring, myConn)
        myCmds.CommandType = CommandType.Text
        ' The SQL lists L5, L6, Xs, Es, in a different order from the variable reads above. The
        ' additions follow the SQL, which is the order that counts.
        myCmds.Parameters.AddWithValue("Model", model)
        myCmds.Parameters.AddWithValue("Title", title)
        myCmds.Parameters.AddWithValue("L1", L1)
        myCmds.Parameters.AddWithValue("L2", L2)
        myCmds.Parameters.AddWithValue("L3", L3)
        myCmds.Parameters.AddWithValue("L4", L4)
        myCmds.Parameters.AddWithValue("L5", L5)
        myCmds.Parameters.AddWithValue("L6", L6)
        myCmds.Parameters.AddWithValue("Xs", Xs)
        myCmds.Parameters.AddWithValue("Es", Es)
        myCmds.Parameters.AddWithValue("S1", S1)
        myCmds.Parameters.AddWithValue("S2", S2)
        myCmds.Parameters.AddWithValue("S3", S3)
        myCmds.Parameters.AddWithValue("S4", S4)
        myCmds.Parameters.AddWithValue("S5", S5)
        myCmds.Parameters.AddWithValue("S6", S6)
        myCmds.Parameters.AddWithValue("S7", S7)
        myCmds.Parameters.AddWithValue("D", D)
        myCmds.Parameters.AddWithValue("Xc", Xc)
        myCmds.Parameters.AddWithValue("N", n)
        myCmds.Parameters.AddWithValue("I", i)
        myCmds.Parameters.AddWithValue("CS", CS)
        myCmds.Parameters.AddWithValue("C1", C1)
        myCmds.Parameters.AddWithValue("C2", C2)
        myCmds.Parameters.AddWithValue("C3", C3)
        myCmds.Parameters.AddWithValue("C4", C4)
        myCmds.Parameters.AddWithValue("C5", C5)
        myCmds.Parameters.AddWithValue("C6", C6)
        myCmds.Parameters.AddWithValue("CE", Ce)
        myCmds.Parameters.AddWithValue("W1", W1)
        myCmds.Parameters.AddWithValue("W2", W2)
        myCmds.Parameters.AddWithValue("W3", W3)
        myCmds.Parameters.AddWithValue("W4", W4)
        myCmds.Parameters.AddWithValue("W5", W5)
        myCmds.Parameters.AddWithValue("W6", W6)
        myCmds.Parameters.AddWithValue("W7", W7)
        myCmds.Parameters.AddWithValue("E", E)
        myCmds.Parameters.AddWithValue("G", G)
        myCmds.Parameters.AddWithValue("Izz", Izz)
        myCmds.Parameters.AddWithValue("Iyy", Iyy)
        myCmds.Parameters.AddWithValue("A", A)
        myCmds.Parameters.AddWithValue("V1", v1)
        ' Added last because the WHERE marker is the last ? in the command text.
        myCmds.Parameters.AddWithValue("Project_Name", pn)
        ' Open is called before the Try. If opening fails, Close is not reached and the exception
        ' goes straight to the caller without executing the update.
        myConn.Open()
        ' Close runs in Finally, so the shared connection is closed even if this call throws.
        Try
            myCmds.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Button1 and Button9 both lead to TabPage2. One is presumably placed on each neighbouring
    ''' page so the user can step forward and back.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl1.SelectTab(TabPage1)
    End Sub

    ''' <summary>
    ''' The tab is selected first so that TextBox37 is on the visible page when it takes focus.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabControl1.SelectTab(TabPage3)
        TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    ''' <summary>
    ''' The tab is selected before TextBox42.Select() for the same reason: the control must be on
    ''' the shown page to receive focus.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        TextBox42.Select()

    End Sub

    ''' <summary>
    ''' Returns to TabPage3 without moving focus, unlike Button3, which also selects TextBox37.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(TabPage3)

    End Sub
    ''' <summary>
    ''' Refreshes the dataset's Inelastic table for the current project. Call it after pn has been
    ''' set, for example after templateUpdate, or it queries with the previous or a Nothing value.
    ''' </summary>
    Private Sub InelasticFill()
        ' pn is passed as the single argument of the adapter's FillByProjectName query, and the
        ' results go into AccessDatabase1DataSet.Inelastic.
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

    End Sub
End Class
