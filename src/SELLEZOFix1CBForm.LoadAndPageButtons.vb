' Saves the form's input fields into one Template row, keyed by the form caption, and moves
' between four tab pages when buttons are clicked. templateUpdate copies control text into locals
' and binds them to a positional OleDb UPDATE. It opens and closes the shared connection myConn
' itself. It also stores the caption in pn, and InelasticFill later uses pn to reload the
' dataset's Inelastic table for the same project. Button12 first calls InelasticUpdate2 and then
' InelasticFill, so the dataset is refilled after that update.
Imports System.Data.OleDb

Partial Public Class SELLEZOFix1CBForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents AccessDatabase1DataSet As Instruct.AccessDatabase1DataSet
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents EsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents XsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Holds the project name taken from the form caption. It is the WHERE key of the Template
    ''' update and the filter value for InelasticFill, so both act on the same project.
    ''' </summary>
    Dim pn As String

    Private Sub templateUpdate()

        ' The caption serves as the project name. If no Template row has that Project_Name,
        ' ExecuteNonQuery changes zero rows and raises no error.
        pn = Me.Text

        Dim A As String
        Dim myCommand As OleDbCommand

        Dim M_model As String
        Dim T_title As String
        Dim L1 As String
        Dim L2 As String
        Dim L3 As String
        Dim L4 As String
        Dim S1 As String
        Dim S2 As String
        Dim S3 As String
        Dim S4 As String
        Dim S5 As String
        Dim N As String
        Dim I As String
        Dim CS As String
        Dim C1 As String
        Dim C2 As String
        Dim C3 As String
        Dim C4 As String
        Dim CE As String
        Dim W1 As String
        Dim W2 As String
        Dim W3 As String
        Dim W4 As String
        Dim W5 As String
        Dim E1 As String
        Dim G1 As String
        Dim Izz1 As String
        Dim Iyy1 As String
        Dim A1 As String
        Dim V1 As String
        Dim Xs As String
        Dim Es As String
        Dim Xc As String
        Dim D1 As String


        M_model = ModelRichTextBox.Text
        T_title = TitleRichTextBox.Text
        L1 = TextBox1.Text
        ' L2–L4, S3–S5, C2–C4 and W3–W5 are set to empty strings here. The UPDATE therefore
        ' overwrites those columns with empty text instead of leaving their stored values alone.
        L2 = ""
        L3 = ""
        L4 = ""
        S1 = TextBox5.Text
        S2 = TextBox6.Text
        S3 = ""
        S4 = ""
        S5 = ""
        D1 = TextBox10.Text
        Xc = TextBox11.Text
        N = ComboBox5.Text
        I = ComboBox6.Text
        CS = TextBox78.Text
        C1 = TextBox69.Text
        C2 = ""
        C3 = ""
        C4 = ""
        CE = TextBox79.Text
        W1 = TextBox73.Text
        W2 = TextBox74.Text
        W3 = ""
        W4 = ""
        W5 = ""
        E1 = TextBox37.Text
        G1 = TextBox38.Text
        Izz1 = TextBox40.Text
        Iyy1 = TextBox40.Text
        A1 = TextBox41.Text
        V1 = V1TextBox.Text
        Xs = XsTextBox.Text
        Es = EsTextBox.Text

        ' OleDb binds ? placeholders by position, not by parameter name. The AddWithValue calls
        ' below must follow this column order exactly; for example, Xs and Es are the seventh and
        ' eighth in both lists. Project_Name, the WHERE key, is bound last, so adding a column
        ' means inserting its parameter at the matching position before it.
        A = "UPDATE Template SET Model = ?, Title = ?, L1 = ?, L2 = ?, L3 = ?, L4 = ?, " & _
            "Xs = ?, Es = ?, S1 = ?, S2 = ?, S3 = ?, S4 = ?, S5 = ?, D = ?, " & _
            "Xc = ?, N = ?, I = ?, CS = ?, C1 = ?, C2 = ?, C3 = ?, C4 = ?, CE = ?, W1 = ?, " & _
            "W2 = ?, W3 = ?, W4 = ?, W5 = ?, E = ?, G = ?, Izz = ?, Iyy = ?, A = ?, " & _
            "V1 = ? Where Project_Name = ?"
        myCommand = New OleDb.OleDbCommand(A, myConn)
        myCommand.CommandType = CommandType.Text
        ' Each value is passed as the raw text of its control. An entry that the target column's
        ' type cannot take can make ExecuteNonQuery throw.
        myCommand.Parameters.AddWithValue("@Model", M_model)
        myCommand.Parameters.AddWithValue("@Title", T_title)
        myCommand.Parameters.AddWithValue("@L1", L1)
        myCommand.Parameters.AddWithValue("@L2", L2)
        myCommand.Parameters.AddWithValue("@L3", L3)
        myCommand.Parameters.AddWithValue("@L4", L4)
        myCommand.Parameters.AddWithValue("@Xs", Xs)
        myCommand.Parameters.AddWithValue("@Es", Es)
        myCommand.Parameters.AddWithValue("@S1", S1)
        myCommand.Parameters.AddWithValue("@S2", S2)
        myCommand.Parameters.AddWithValue("@S3", S3)
        myCommand.Parameters.AddWithValue("@S4", S4)
        myCommand.Parameters.AddWithValue("@S5", S5)
        myCommand.Parameters.AddWithValue("@D", D1)
        myCommand.Parameters.AddWithValue("@Xc", Xc)
        myCommand.Parameters.AddWithValue("@N", N)
        myCommand.Parameters.AddWithValue("@I", I)
        myCommand.Parameters.AddWithValue("@CS", CS)
        myCommand.Parameters.AddWithValue("@C1", C1)
        myCommand.Parameters.AddWithValue("@C2", C2)
        myCommand.Parameters.AddWithValue("@C3", C3)
        myCommand.Parameters.AddWithValue("@C4", C4)
        myCommand.Parameters.AddWithValue("@CE", CE)
        myCommand.Parameters.AddWithValue("@W1", W1)
        myCommand.Parameters.AddWithValue("@W2", W2)
        myCommand.Parameters.AddWithValue("@W3", W3)
        myCommand.Parameters.AddWithValue("@W4", W4)
        myCommand.Parameters.AddWithValue("@W5", W5)
        myCommand.Parameters.AddWithValue("@E", E1)
        myCommand.Parameters.AddWithValue("@G", G1)
        myCommand.Parameters.AddWithValue("@Izz", Izz1)
        myCommand.Parameters.AddWithValue("@Iyy", Iyy1)
        myCommand.Parameters.AddWithValue("@A", A1)
        myCommand.Parameters.AddWithValue("@V1", V1)
        myCommand.Parameters.AddWithValue("@Project_Name", pn)
        'Open your connection here
        myConn.Open()
        ' Open sits outside the Try, so a failed Open needs no Close. Once the connection is open,
        ' Finally closes it even if the update throws. The exception still reaches the caller, and
        ' myConn is left closed for the next use.
        Try
            myCommand.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Buttons 1 and 9 go to TabPage2, Button2 returns to TabPage1, Buttons 3 and 8 go to TabPage3,
    ''' and Button10 goes to TabPage4. Together they act as forward and back steps between the
    ''' pages.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TabControl1.SelectTab(Me.TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.SelectTab(Me.TabPage1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.TabControl1.SelectTab(Me.TabPage3)
        ' Puts keyboard focus on TextBox37 when the page opens, so the user can type there without
        ' clicking first.
        Me.TextBox37.Select()
    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.TabControl1.SelectTab(Me.TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.TabControl1.SelectTab(Me.TabPage4)
        ' Likewise puts focus on TextBox42 when TabPage4 is shown.
        Me.TextBox42.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.TabControl1.SelectTab(Me.TabPage3)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' InelasticFill runs after InelasticUpdate2, so the dataset reflects the Inelastic table
        ' as it stands after that call.
        InelasticUpdate2()
        InelasticFill()
    End Sub

    Private Sub InelasticFill()
        ' The rows are selected by pn, the project name that templateUpdate last took from the
        ' caption. If pn has not been set yet, the filter value is Nothing.
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)
    End Sub

End Class
