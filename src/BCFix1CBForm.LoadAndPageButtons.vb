' Saves the form's edit boxes into two database tables and switches between tab pages.
' templateUpdate writes the general fields into the project's Template row, and InelasticUpdate2
' writes the inelastic fields into one Inelastic row. Both find the project by the form's caption,
' which they store in pn. Button12 runs InelasticUpdate2 and then InelasticFill, so the dataset is
' reloaded with the same pn that was just written. Each command opens the shared connection, runs,
' and closes it again.
Imports System.Data.OleDb

Partial Public Class BCFix1CBForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Project name copied from the form caption by each update method and read by InelasticFill,
    ''' so a fill uses whatever value the last update stored.
    ''' </summary>
    Private pn As String

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Typed dataset whose Inelastic table InelasticFill replaces after a save.
    ''' </summary>
    Friend WithEvents AccessDatabase1DataSet As Instruct.AccessDatabase1DataSet
    Friend WithEvents V1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox

#Region "Update Sub"

    ''' <summary>
    ''' Gathers every field as text into locals first, then binds them in the same order as the
    ''' column list of the UPDATE.
    ''' </summary>
    Private Sub templateUpdate()

        ' The caption picks the row; a caption with no matching Project_Name updates nothing and
        ' raises no error.
        pn = Me.Text

        Dim modelData As String = Me.ModelRichTextBox.Text
        Dim titleData As String = Me.TitleRichTextBox.Text

        Dim l1 As String = Me.TextBox1.Text
        ' These slots have no edit box, so every save overwrites L2–L4, S3–S5, C2–C4 and W3–W5
        ' with empty text.
        Dim l2 As String = ""
        Dim l3 As String = ""
        Dim l4 As String = ""
        Dim s1 As String = Me.TextBox5.Text
        Dim s2 As String = Me.TextBox6.Text
        Dim s3 As String = ""
        Dim s4 As String = ""
        Dim s5 As String = ""
        Dim d As String = Me.TextBox10.Text
        Dim xc As String = Me.TextBox11.Text

        Dim n As String = Me.ComboBox5.Text
        Dim i As String = Me.ComboBox6.Text

        Dim cs As String = Me.TextBox78.Text
        Dim c1 As String = Me.TextBox69.Text
        Dim c2 As String = ""
        Dim c3 As String = ""
        Dim c4 As String = ""
        Dim ce As String = Me.TextBox79.Text

        Dim w1 As String = Me.TextBox73.Text
        Dim w2 As String = Me.TextBox74.Text
        Dim w3 As String = ""
        Dim w4 As String = ""
        Dim w5 As String = ""

        Dim e As String = Me.TextBox37.Text
        Dim g As String = Me.TextBox38.Text
        Dim izz As String = Me.TextBox40.Text
        Dim iyy As String = Me.TextBox40.Text
        Dim area As String = Me.TextBox41.Text
        Dim V1 As String = Me.V1TextBox.Text

        ' Thirty-three placeholders: 32 SET values in the order written, then Project_Name for the
        ' WHERE clause.
        Dim updateString As String = "UPDATE Template SET Model = ?, Title = ?" & _
            ", L1 = ?" & _
            ", L2 = ?" & _
            ", L3 = ?" & _
            ", L4 = ?" & _
            ", S1 = ?" & _
            ", S2 = ?" & _
            ", S3 = ?" & _
            ", S4 = ?" & _
            ", S5 = ?" & _
            ", D = ?" & _
            ", Xc = ?" & _
            ", N = ?" & _
            ", I = ?" & _
            ", CS = ?" & _
            ", C1 = ?" & _
            ", C2 = ?" & _
            ", C3 = ?" & _
            ", C4 = ?" & _
            ", CE = ?" & _
            ", W1 = ?" & _
            ", W2 = ?" & _
            ", W3 = ?" & _
            ", W4 = ?" & _
            ", W5 = ?" & _
            ", E = ?" & _
            ", G = ?" & _
            ", Izz = ?" & _
            ", Iyy = ?" & _
            ", A = ?" & _
            ", V1 = ? " & _
            "Where Project_Name = ?"

        Dim updateCMD As OleDbCommand = New OleDbCommand(updateString, myConn)
        updateCMD.CommandType = CommandType.Text
        ' OLE DB ignores the "@" names and binds by call order, so a new column must go in at the
        ' same position in both the SQL and this list.
        updateCMD.Parameters.AddWithValue("@Model", modelData)
        updateCMD.Parameters.AddWithValue("@Title", titleData)
        updateCMD.Parameters.AddWithValue("@L1", l1)
        updateCMD.Parameters.AddWithValue("@L2", l2)
        updateCMD.Parameters.AddWithValue("@L3", l3)
        updateCMD.Parameters.AddWithValue("@L4", l4)
        updateCMD.Parameters.AddWithValue("@S1", s1)
        updateCMD.Parameters.AddWithValue("@S2", s2)
        updateCMD.Parameters.AddWithValue("@S3", s3)
        updateCMD.Parameters.AddWithValue("@S4", s4)
        updateCMD.Parameters.AddWithValue("@S5", s5)
        updateCMD.Parameters.AddWithValue("@D", d)
        updateCMD.Parameters.AddWithValue("@Xc", xc)
        updateCMD.Parameters.AddWithValue("@N", n)
        updateCMD.Parameters.AddWithValue("@I", i)
        updateCMD.Parameters.AddWithValue("@CS", cs)
        updateCMD.Parameters.AddWithValue("@C1", c1)
        updateCMD.Parameters.AddWithValue("@C2", c2)
        updateCMD.Parameters.AddWithValue("@C3", c3)
        updateCMD.Parameters.AddWithValue("@C4", c4)
        updateCMD.Parameters.AddWithValue("@CE", ce)
        updateCMD.Parameters.AddWithValue("@W1", w1)
        updateCMD.Parameters.AddWithValue("@W2", w2)
        updateCMD.Parameters.AddWithValue("@W3", w3)
        updateCMD.Parameters.AddWithValue("@W4", w4)
        updateCMD.Parameters.AddWithValue("@W5", w5)
        updateCMD.Parameters.AddWithValue("@E", e)
        updateCMD.Parameters.AddWithValue("@G", g)
        updateCMD.Parameters.AddWithValue("@Izz", izz)
        updateCMD.Parameters.AddWithValue("@Iyy", iyy)
        updateCMD.Parameters.AddWithValue("@A", area)
        updateCMD.Parameters.AddWithValue("@V1", V1)
        updateCMD.Parameters.AddWithValue("@Project_Name", pn)
        ' Open expects a closed connection; calling Open on an OleDbConnection that is already
        ' open throws InvalidOperationException.
        myConn.Open()
        updateCMD.ExecuteNonQuery()
        myConn.Close()
    End Sub
#End Region

#Region "Tab Buttons"

    ''' <summary>
    ''' These handlers only switch tab pages; Button3 and Button10 also put the cursor in the first
    ''' edit box of the page they show.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.TabControl1.SelectTab(TabPage1)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.TabControl1.SelectTab(TabPage3)
        Me.TextBox37.Select()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.TabControl1.SelectTab(TabPage2)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectTab(TabPage4)
        Me.TextBox42.Select()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectTab(TabPage3)
    End Sub

    ''' <summary>
    ''' The save must run first: InelasticUpdate2 sets pn and writes the row, then InelasticFill
    ''' reads it back, so the dataset shows the stored values.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        InelasticUpdate2()
        InelasticFill()
    End Sub

#End Region


#Region "Inelastic fill"

    Private Sub InelasticFill()
        ' Replaces the dataset's Inelastic rows with those whose project name equals pn.
        Me.InelasticTableAdapter.FillByProjectName(Me.AccessDatabase1DataSet.Inelastic, pn)

    End Sub

    ''' <summary>
    ''' Saves the inelastic values shown in the edit boxes onto the Inelastic row of this project
    ''' and of the column in TextBox68. The other fields of that row stay as stored.
    ''' </summary>
    Private Sub InelasticUpdate2()
        pn = Me.Text
        Dim mySqlString As String = "UPDATE Inelastic SET Lp = ?, Jn = ?, Mn = ?, Ju = ?, Mu = ?, PRC = ?, EA = ?, JG = ?" & _
            ", Interaction = ?, A0 = ?, A1 = ?, A2 = ?, A3 = ?, B0 = ?, B1 = ?, B2 = ?, B3 = ? Where Project_Name = ? AND Col_Num = ?"
        ' OLE DB binds ? by position: the values follow the SET list, then the two WHERE values.
        Dim updateValues As String() = {TextBox42.Text, TextBox43.Text, TextBox44.Text, TextBox45.Text, TextBox46.Text, _
            TextBox47.Text, TextBox48.Text, TextBox49.Text, ComboBox4.Text, TextBox50.Text, TextBox51.Text, TextBox66.Text, _
            TextBox67.Text, TextBox52.Text, TextBox53.Text, TextBox54.Text, TextBox55.Text, pn, TextBox68.Text}
        ' Seventeen SET values plus the two keys make 19 entries. TextBox66 and TextBox67 supply
        ' A2 and A3 between TextBox51 and TextBox52, so the box numbers do not follow column
        ' order.
        Dim myCommand3 As New OleDbCommand(mySqlString, myConn)
        For Each updateValue As String In updateValues
            ' Every value is added as a string, and the name "?" plays no part in binding; only
            ' the loop order does.
            myCommand3.Parameters.AddWithValue("?", updateValue)
        Next
        myConn.Open()
        ' Finally closes the connection even when the update throws, so a later Open on the same
        ' connection can succeed.
        Try
            myCommand3.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub

#End Region

End Class
