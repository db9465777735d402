' Saves the form's current inputs to the Template row of an Access database and handles the
' buttons that move between the tabs of TabControl1. templateUpdate copies text from the form's
' text boxes and combo boxes into one parameterized UPDATE, keyed by the project name taken from
' the form caption. It stores that key in pn, and InelasticFill later uses pn to load the
' Inelastic table. Both methods rely on one shared connection that is opened just before the
' command runs and closed right after it.
Imports System.Data.OleDb

Partial Public Class SELLEZOFlex2CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Project-name key for the database rows. templateUpdate sets it from the form caption, and
    ''' InelasticFill filters by whatever value it holds when called.
    ''' </summary>
    Dim pn As String
    ''' <summary>
    ''' One connection object is shared by every instance of this form. The code keeps it closed
    ''' between commands, because calling Open on a connection that is already open throws. At run
    ''' time, |DataDirectory| is replaced by the application's data directory.
    ''' </summary>
    Private Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents V1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents EsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents XsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents InelasticDataGridView As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Writes every template field for the current project in a single statement. It reads the
    ''' controls as they are at call time, so an empty box sends an empty string rather than a null.
    ''' </summary>
    Private Sub templateUpdate()
        pn = Me.Text
        Dim Model, Title, l1, l2, l3, l4, s1, s2, s3, s4, s5, d, xc, n, c1, c2, c3, c4, i, cs, ce, w1, w2, w3, w4, w5, e, g, Izz, Iyy, a, v1, xs, es As String

        Model = ModelRichTextBox.Text
        Title = TitleRichTextBox.Text
        l1 = TextBox1.Text
        l2 = TextBox2.Text
        ' The unused slots (L3, L4, S4, S5, C3, C4, W4, W5) are written as empty strings, so they
        ' overwrite whatever those columns held before.
        l3 = ""
        l4 = ""
        s1 = TextBox5.Text
        s2 = TextBox6.Text
        s3 = TextBox7.Text
        s4 = ""
        s5 = ""
        d = TextBox10.Text
        xc = TextBox11.Text
        n = ComboBox5.Text
        i = ComboBox6.Text
        cs = TextBox78.Text
        c1 = TextBox69.Text
        c2 = TextBox70.Text
        c3 = ""
        c4 = ""
        ce = TextBox79.Text
        w1 = TextBox73.Text
        w2 = TextBox74.Text
        w3 = TextBox75.Text
        w4 = ""
        w5 = ""
        e = TextBox37.Text
        g = TextBox38.Text
        Izz = TextBox40.Text
        Iyy = TextBox40.Text
        a = TextBox41.Text
        v1 = V1TextBox.Text
        xs = XsTextBox.Text
        es = EsTextBox.Text

        Dim sqld As String
        ' OleDb ignores parameter names and binds the ? markers by position. The AddWithValue
        ' calls below must therefore follow this column order exactly; for example, Xs and Es come
        ' right after L4 here, not next to V1. If no row has this Project_Name, nothing is changed
        ' and no error is raised.
        sqld = "UPDATE Template SET Model = ?, Title = ?, L1 = ?, L2 = ?, L3 = ?, L4 = ?, Xs = ?, Es = ?, S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, D = ?, Xc = ?, N = ?, I = ?, CS = ?, C1 = ?, C2 = ?, C3 = ?, C4 = ?, CE = ?, W1 = ?, W2 = ?, W3 = ?, W4 = ?, W5 = ?, E = ?, G = ?, Izz = ?, Iyy = ?, A = ?, V1 = ? Where Project_Name = ?"
        Dim command As New OleDbCommand(sqld, myConn)
        command.CommandType = CommandType.Text
        ' AddWithValue with String values makes every parameter text-typed. Any conversion to a
        ' column's own type is left to the database.
        command.Parameters.AddWithValue("@Model", Model)
        command.Parameters.AddWithValue("@Title", Title)
        command.Parameters.AddWithValue("@L1", l1)
        command.Parameters.AddWithValue("@L2", l2)
        command.Parameters.AddWithValue("@L3", l3)
        command.Parameters.AddWithValue("@L4", l4)
        command.Parameters.AddWithValue("@Xs", xs)
        command.Parameters.AddWithValue("@Es", es)
        command.Parameters.AddWithValue("@S1", s1)
        command.Parameters.AddWithValue("@S2", s2)
        command.Parameters.AddWithValue("@S3", s3)
        command.Parameters.AddWithValue("@S4", s4)
        command.Parameters.AddWithValue("@S5", s5)
        command.Parameters.AddWithValue("@D", d)
        command.Parameters.AddWithValue("@Xc", xc)
        command.Parameters.AddWithValue("@N", n)
        command.Parameters.AddWithValue("@I", i)
        command.Parameters.AddWithValue("@CS", cs)
        command.Parameters.AddWithValue("@C1", c1)
        command.Parameters.AddWithValue("@C2", c2)
        command.Parameters.AddWithValue("@C3", c3)
        command.Parameters.AddWithValue("@C4", c4)
        command.Parameters.AddWithValue("@CE", ce)
        command.Parameters.AddWithValue("@W1", w1)
        command.Parameters.AddWithValue("@W2", w2)
        command.Parameters.AddWithValue("@W3", w3)
        command.Parameters.AddWithValue("@W4", w4)
        command.Parameters.AddWithValue("@W5", w5)
        command.Parameters.AddWithValue("@E", e)
        command.Parameters.AddWithValue("@G", g)
        command.Parameters.AddWithValue("@Izz", Izz)
        command.Parameters.AddWithValue("@Iyy", Iyy)
        command.Parameters.AddWithValue("@A", a)
        command.Parameters.AddWithValue("@V1", v1)
        command.Parameters.AddWithValue("@Project_Name", pn)
        ' Open runs before Try, so if it fails there is no open connection for Finally to close.
        ' Once it is open, the Finally block closes the shared connection even when the update
        ' throws, so the next Open still works.
        myConn.Open()
        Try
            command.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

#Region " TabPages Sync sub "

    ''' <summary>
    ''' Button1 and Button2 both switch to TabPage5.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TabControl1.SelectTab(TabPage5)
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        TabControl1.SelectTab(TabPage1)
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl1.SelectTab(TabPage5)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabControl1.SelectTab(TabPage3)
        ' Moves focus to the first input on the newly shown page, so typing can start at once.
        TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        ' Rows(0) needs at least one row in the grid; on an empty grid the index throws before
        ' focus reaches TextBox42.
        InelasticDataGridView.CurrentCell = InelasticDataGridView.Rows(0).Cells(0)
        TextBox42.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(TabPage3)
    End Sub
#End Region

    ''' <summary>
    ''' Reloads the Inelastic table of the dataset with only the rows whose project name equals pn.
    ''' Call it after pn is set, since a null or stale pn selects the wrong rows or none.
    ''' </summary>
    Private Sub InelasticFill()

        InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

    End Sub

End Class
