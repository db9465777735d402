' Draws a scaled cross-section of a round column with its cover circle and ring of bars, and saves
' the dialog's inputs to an Access database. The form's title is used as the project name for both
' reading the Template table and updating the Inelastic table. All queries share one Shared
' connection. Each method opens it just before executing and closes it afterwards, so calls must
' not overlap while it is open.
Imports System.Data.OleDb
Partial Public Class Dialog31
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every Dialog31 instance uses this one connection object.
    ''' </summary>
    Shared myConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\AccessDatabase1.mdb")
    Private Sub findType()

        Dim Project_Name As String = Me.Text
        Dim myCommand As OleDbCommand
        Dim myReader As OleDbDataReader
        Dim SQL As String

        ' OleDb binds "?" placeholders by position, so the parameter name added below does not
        ' matter.
        SQL = "Select * from Template Where Project_Name = ?"
        myCommand = New OleDbCommand(SQL, myConn)
        myCommand.Parameters.AddWithValue("@Project_Name", Project_Name)
        ' The connection is closed here if ExecuteReader fails, because the Finally below only
        ' covers the read loop.
        myConn.Open()
        Try
            myReader = myCommand.ExecuteReader()
        Catch
            myConn.Close()
            Throw
        End Try
        Try
            ' Each matching row overwrites fType and f, so the last row read wins. If no row
            ' matches, both keep their earlier values.
            While myReader.Read()
                fType = myReader("Template_Type")
                f = fType & "Form"
            End While
        Catch ex As Exception
            Throw
        Finally
            myReader.Close()
            myConn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Scales the drawing so the outer diameter from TextBox1 fills the 348-unit square. With
    ''' TextBox1=24 and TextBox2=2, ratio is 14.5, the centre (circle_y) is 174, per is 29, the
    ''' outer circle spans 0..348 and the cover circle is 290 wide starting at 29.
    ''' </summary>
    Private Sub pictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim per, bar_diameter, circle_diameter, delta_angle As Single
        Dim ratio, Yield_diameter, circle_x, circle_y, bar_x, bar_y As Single
        Dim i As Integer
        Dim g As System.Drawing.Graphics = e.Graphics
        Const picture_Side As Single = 348.0

        bar_diameter = Val(TextBox1.Text)
        ratio = picture_Side / bar_diameter
        circle_y = bar_diameter / 2 * ratio
        per = Val(TextBox2.Text) * ratio

        bar_diameter = bar_diameter * ratio
        circle_diameter = (bar_diameter - per * 2)

        circle_x = (picture_Side - circle_diameter) / 2
        bar_x = (picture_Side - bar_diameter) / 2

        ' Both rectangles are centred squares, so the same offset serves for x and y.
        Dim r As New System.Drawing.RectangleF(bar_x, bar_x, bar_diameter, bar_diameter)
        Dim r1 As New System.Drawing.RectangleF(circle_x, circle_x, circle_diameter, circle_diameter)

        g.DrawEllipse(System.Drawing.Pens.Red, r)
        g.DrawEllipse(System.Drawing.Pens.Red, r1)

        If TextBox1.Text <> "" Then
            g.DrawLine(System.Drawing.Pens.Black, 0, circle_y, picture_Side, circle_y)
            g.DrawString(TextBox1.Text & "  inches", Font, Brushes.Black, 160, 160)
        End If

        Yield_diameter = Val(TextBox5.Text) * ratio
        ' bar_x is reused as the x of the first bar, which is centred horizontally with its top at
        ' per. That places it just inside the cover circle at twelve o'clock.
        bar_x = circle_y - Yield_diameter / 2


        Dim r2 As New System.Drawing.RectangleF(bar_x, per, Yield_diameter, Yield_diameter)
        g.FillEllipse(System.Drawing.Brushes.Red, r2)

        Dim total_bars As Integer = Val(TextBox6.Text)


        ' Starting at 2 skips the bar already drawn at the top. A count of 0 or 1 draws no further
        ' bars.
        For i = 2 To total_bars

            ' Bar centres lie on a circle of radius circle_y - per - Yield_diameter/2, clockwise
            ' from the top. With the numbers above and TextBox5=1, that radius is
            ' 174-29-7.25=137.75. Despite its name, delta_angle holds the x coordinate.
            delta_angle = circle_y + (circle_y - per - Yield_diameter / 2) * Math.Sin(2 * Math.PI * (i - 1) / total_bars)
            bar_y = circle_y - (circle_y - per - Yield_diameter / 2) * Math.Cos(2 * Math.PI * (i - 1) / total_bars)
            Dim r3 As New System.Drawing.RectangleF(delta_angle - Yield_diameter / 2, bar_y - Yield_diameter / 2, Yield_diameter, Yield_diameter)
            g.FillEllipse(System.Drawing.Brushes.Red, r3)
        Next i
    End Sub
    Private Sub draw()
        Dim proceed As Boolean
        ' Nothing is reset or drawn until TextBox1 holds a value, so Paint is only wired once a
        ' diameter exists.
        If TextBox1.Text <> "" Then
            If GroupBox1.Enabled = True Then
                ' Any combo text other than "User supplied" is forced back to the first item,
                ' "From analysis result".
                proceed = (ComboBox2.Text = "User supplied")
                If proceed = False Then
                    ComboBox2.SelectedIndex = 0
                    ComboBox2.Text = "From analysis result"
                End If

                proceed = (ComboBox1.Text = "User supplied")
                If proceed = False Then
                    ComboBox1.SelectedIndex = 0
                    ComboBox1.Text = "From analysis result"
                End If
            End If
            ' Value1 gets the default 0.005 only when it is empty.
            proceed = (Value1TextBox.Text = "")

            If proceed = True Then
                Value1TextBox.Text = "0.005"
            End If

            Panel1.Controls.Clear()
            pictureBox1.Dock = DockStyle.Fill

            ' Removing before adding keeps exactly one Paint subscription when draw runs
            ' repeatedly.
            RemoveHandler pictureBox1.Paint, AddressOf pictureBox1_Paint
            AddHandler pictureBox1.Paint, AddressOf pictureBox1_Paint

            Me.Controls.Add(pictureBox1)

            ' A control has a single parent, so this Add moves pictureBox1 from the form into
            ' Panel1.
            Panel1.Controls.Add(pictureBox1)
        End If
    End Sub
    ''' <summary>
    ''' Writes every input as text into the Inelastic row keyed by the form title and the column
    ''' number in TextBox14.
    ''' </summary>
    Private Sub savedata()
        Dim Project_Name As String = Me.Text
        Dim SQL As String
        Dim myCommand As OleDbCommand
        SQL = "UPDATE Inelastic SET HH = ?" & _
                                     ", UU = ?" & _
                                     ", ST = ?" & _
                                     ", G = ?" & _
                                     ", IREV4 = ?" & _
                                     ", NLBAR = ?" & _
                                     ", YS = ?" & _
                                     ", IREV1 = ?" & _
                                     ", IREV2 = ?" & _
                                     ", YSHOOP = ?" & _
                                     ", EM = ?" & _
                                     ", RATIO3 = ?" & _
                                     ", PRC_replace = ?" & _
                                     ", PHL_replace = ?" & _
                                     ", STRPERIOD = ?" & _
                                     ", SPLICELT = ?" & _
                                     ", Value1 = ?" & _
                                     " Where Project_Name = ?" & _
                                     " AND Col_Num = ?"

        myCommand = New OleDbCommand(SQL, myConn)
        myCommand.CommandType = CommandType.Text
        ' These values must be added in the same order as the "?" placeholders above, because
        ' OleDb matches them by position, not by name.
        myCommand.Parameters.AddWithValue("@HH", TextBox1.Text)
        myCommand.Parameters.AddWithValue("@UU", TextBox2.Text)
        myCommand.Parameters.AddWithValue("@ST", TextBox3.Text)
        myCommand.Parameters.AddWithValue("@G", TextBox4.Text)
        myCommand.Parameters.AddWithValue("@IREV4", TextBox5.Text)
        myCommand.Parameters.AddWithValue("@NLBAR", TextBox6.Text)
        myCommand.Parameters.AddWithValue("@YS", TextBox7.Text)
        myCommand.Parameters.AddWithValue("@IREV1", TextBox8.Text)
        myCommand.Parameters.AddWithValue("@IREV2", TextBox9.Text)
        myCommand.Parameters.AddWithValue("@YSHOOP", TextBox10.Text)
        myCommand.Parameters.AddWithValue("@EM", TextBox11.Text)
        myCommand.Parameters.AddWithValue("@RATIO3", TextBox12.Text)
        myCommand.Parameters.AddWithValue("@PRC_replace", ComboBox1.Text)
        myCommand.Parameters.AddWithValue("@PHL_replace", ComboBox2.Text)
        myCommand.Parameters.AddWithValue("@STRPERIOD", STRPERIODTextBox.Text)
        myCommand.Parameters.AddWithValue("@SPLICELT", SPLICELTTextBox.Text)
        myCommand.Parameters.AddWithValue("@Value1", Value1TextBox.Text)
        myCommand.Parameters.AddWithValue("@Project_Name", Project_Name)
        myCommand.Parameters.AddWithValue("@Col_Num", TextBox14.Text)

        ' The connection is closed even if the update fails. The exception still propagates to the
        ' caller.
        myConn.Open()
        Try
            myCommand.ExecuteNonQuery()
        Finally
            myConn.Close()
        End Try
    End Sub


End Class
