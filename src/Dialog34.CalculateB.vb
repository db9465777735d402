' Fits a cubic Y ≈ B0 + B1·X + B2·X² + B3·X³ by least squares to seven (X, Y) pairs typed into
' TextBox1–TextBox14. It does this with small matrix helpers: transpose, multiply, and a
' Gauss-Jordan inverse built on three row operations. On load, the dialog reads the Inelastic row
' whose keys are the form caption and the hidden TextBox15, fills the input and f boxes, and calls
' drawCurve once the seventh X is present. Button1 opens Dialog31 or Dialog36 based on the section
' text in TextBox16, or lets Dialog37 choose when that text is empty, and redraws after OK.
Imports System.Data.OleDb
Partial Public Class Dialog34

    ''' <summary>
    ''' CDbl throws on empty or non-numeric text, so all fourteen boxes must hold numbers before
    ''' this runs; the results are assigned to B0 through B3.
    ''' </summary>
    Private Sub calculateB()

        'STRAIN SOLVER
        Dim X1, X2, X3, X4, X5, X6, X7 As Double
        Dim Y1, Y2, Y3, Y4, Y5, Y6, Y7 As Double

        X1 = CDbl(TextBox1.Text)
        X2 = CDbl(TextBox2.Text)
        X3 = CDbl(TextBox3.Text)
        X4 = CDbl(TextBox4.Text)
        X5 = CDbl(TextBox5.Text)
        X6 = CDbl(TextBox6.Text)
        X7 = CDbl(TextBox7.Text)

        Y1 = CDbl(TextBox8.Text)
        Y2 = CDbl(TextBox9.Text)
        Y3 = CDbl(TextBox10.Text)
        Y4 = CDbl(TextBox11.Text)
        Y5 = CDbl(TextBox12.Text)
        Y6 = CDbl(TextBox13.Text)
        Y7 = CDbl(TextBox14.Text)


        Dim A As Double(,)
        ' A is the 7×4 design matrix, where row i holds 1, Xi, Xi², Xi³; for example X = 2 gives
        ' the row 1, 2, 4, 8.
        A = New Double(6, 3) {}
        A(0, 0) = 1
        A(0, 1) = X1
        A(0, 2) = X1 ^ 2
        A(0, 3) = X1 ^ 3
        A(1, 0) = 1
        A(1, 1) = X2
        A(1, 2) = X2 ^ 2
        A(1, 3) = X2 ^ 3
        A(2, 0) = 1
        A(2, 1) = X3
        A(2, 2) = X3 ^ 2
        A(2, 3) = X3 ^ 3
        A(3, 0) = 1
        A(3, 1) = X4
        A(3, 2) = X4 ^ 2
        A(3, 3) = X4 ^ 3
        A(4, 0) = 1
        A(4, 1) = X5
        A(4, 2) = X5 ^ 2
        A(4, 3) = X5 ^ 3
        A(5, 0) = 1
        A(5, 1) = X6
        A(5, 2) = X6 ^ 2
        A(5, 3) = X6 ^ 3
        A(6, 0) = 1
        A(6, 1) = X7
        A(6, 2) = X7 ^ 2
        A(6, 3) = X7 ^ 3

        Dim C As Double(,)
        ' C is a 7×1 column holding the observed Y values in the same row order as A.
        C = New Double(6, 0) {}
        C(0, 0) = Y1
        C(1, 0) = Y2
        C(2, 0) = Y3
        C(3, 0) = Y4
        C(4, 0) = Y5
        C(5, 0) = Y6
        C(6, 0) = Y7

        ' This solves the normal equations, coefficients = (AᵀA)⁻¹·(AᵀC), with shapes pa 4×7, pb
        ' 4×4, pd 4×1 and pe 4×1; AᵀA is invertible only when at least four of the X values
        ' differ.
        Dim pa(,) As Double = TransposeMatrix(A)
        Dim pb(,) As Double = MultiplyMatrix(pa, A)
        Dim pc(,) As Double = InverseMatrix(pb)
        Dim pd(,) As Double = MultiplyMatrix(pa, C)
        Dim pe(,) As Double = MultiplyMatrix(pc, pd)

        ' Row k of pe is the coefficient of X^k, so B0 is the constant term and B3 is the cubic
        ' term.
        B0 = pe(0, 0)
        B1 = pe(1, 0)
        B2 = pe(2, 0)
        B3 = pe(3, 0)

    End Sub
    ''' <summary>
    ''' Sizes the result from the source's upper bounds, which works because VB arrays start at
    ''' zero, then copies (i, j) to (j, i); the 7×4 A becomes 4×7.
    ''' </summary>
    Function TransposeMatrix(ByVal p(,) As Double) As Double(,)

        Dim i, j, tr0, tr1, n1, n2 As Integer


        tr0 = p.GetLowerBound(0)
        tr1 = p.GetUpperBound(0)
        n1 = p.GetLowerBound(1)
        n2 = p.GetUpperBound(1)

        Dim tranp(n2, tr1) As Double

        For i = tr0 To tr1
            For j = n1 To n2
                ' GetValue returns Object, which is converted back to Double on assignment.
                tranp(j, i) = p.GetValue(i, j)
            Next j
        Next i

        TransposeMatrix = tranp
    End Function
    ''' <summary>
    ''' Returns a·b with a's row count and b's column count; the inner index k runs over b's rows
    ''' and also indexes a's columns, so a must have as many columns as b has rows.
    ''' </summary>
    Function MultiplyMatrix(ByVal a(,) As Double, ByVal b(,) As Double) As Double(,)

        Dim i, j, k, tr0, tr1, n1, n2, c1, c2 As Integer

        'first check if multiplaction is possible  
        tr0 = a.GetLowerBound(0)
        tr1 = a.GetUpperBound(0)
        n1 = a.GetLowerBound(1)
        n2 = a.GetUpperBound(1)
        c1 = b.GetUpperBound(0)
        c2 = b.GetUpperBound(1)


        ' New Double arrays start at zero, so each entry builds up as the sum over k of
        ' a(j,k)·b(k,i); for example, pa (4×7) times A (7×4) gives a 4×4 result.
        Dim resin(tr1, c2) As Double
        For i = 0 To c2
            For j = 0 To tr1
                For k = 0 To c1
                    resin(j, i) = resin(j, i) + b(k, i) * a(j, k)
                Next k
            Next j
        Next i
        MultiplyMatrix = resin
    End Function
    ''' <summary>
    ''' Gauss-Jordan elimination applies every row operation to both arr and an identity matrix, so
    ''' invArr ends up as the inverse once arr is reduced to the identity; the caller's array is
    ''' changed in place, and the input is expected to be square.
    ''' </summary>
    Function InverseMatrix(ByVal arr(,) As Double) As Double(,)
        Dim rowlen As Integer = arr.GetLength(0)
        Dim collen As Integer = arr.GetLength(1)
        Dim temp As Double

        Dim n As Integer = rowlen

        Dim invArr(rowlen - 1, collen - 1) As Double

        Dim tempR As Integer

        For r As Integer = 0 To n - 1
            For c As Integer = 0 To n - 1
                ' In VB, True converts to -1 and False to 0, so negating CShort(r = c) puts 1 on
                ' the diagonal and 0 elsewhere, giving the identity.
                invArr(r, c) = -(CShort((r = c)))
            Next
        Next
        'Form Gaussian Matrix and Convert to Identity Matrix
        For r As Integer = 0 To n - 1
            ' Only a zero or subnormal pivot passes this test. The loop swaps row r with each
            ' later row in turn, so with n = 4 and r = 1 the row order becomes 0, 3, 1, 2, and row
            ' r now holds what was the last row.
            If Math.Abs(arr(r, r)) <= 1.0E-323 Then
                For tempR = r + 1 To n - 1
                    RowSwap(arr, n, r, tempR)
                    RowSwap(invArr, n, r, tempR)
                Next
            End If
            ' Dividing row r by its pivot makes the diagonal entry 1; invArr receives the same
            ' factor so the two matrices stay in step.
            temp = 1 / arr(r, r)
            RowScale(arr, n, temp, r)
            RowScale(invArr, n, temp, r)
            For c As Integer = 0 To n - 1
                If c <> r Then
                    ' Since the pivot is now 1, adding -arr(c, r) times row r to row c sets column
                    ' r of row c to zero; doing this for every other row clears the whole column.
                    temp = -arr(c, r)
                    RowScaleAdd(arr, n, temp, r, c)
                    RowScaleAdd(invArr, n, temp, r, c)
                End If
            Next
        Next

        InverseMatrix = invArr

    End Function
    ''' <summary>
    ''' Arrays are reference types, so even passed ByVal the caller's array is the one changed; cols
    ''' is the number of columns to walk.
    ''' </summary>
    Private Sub RowSwap(ByVal arr(,) As Double, ByVal cols As Integer, ByVal r0 As Integer, ByVal r1 As Integer)
        Dim temp As Double
        For j As Integer = 0 To cols - 1
            temp = arr(r0, j)
            arr(r0, j) = arr(r1, j)
            arr(r1, j) = temp
        Next
    End Sub
    ''' <summary>
    ''' Multiplies each of the first cols entries of row r by a, in place.
    ''' </summary>
    Private Sub RowScale(ByVal arr(,) As Double, ByVal cols As Integer, ByVal a As Double, ByVal r As Integer)
        For j As Integer = 0 To cols - 1
            arr(r, j) = arr(r, j) * a
        Next
    End Sub
    ''' <summary>
    ''' Adds a times row r0 into row r1, in place; row r0 itself is left as it was.
    ''' </summary>
    Private Sub RowScaleAdd(ByVal arr(,) As Double, ByVal cols As Integer, ByVal a As Double, ByVal r0 As Integer, ByVal r1 As Integer)
        For j As Integer = 0 To cols - 1
            arr(r1, j) = arr(r1, j) + a * arr(r0, j)
        Next
    End Sub
    ''' <summary>
    ''' resetCurve and findType run first, and then the stored data is loaded; the form caption
    ''' serves as the project key and the hidden TextBox15 as the column key.
    ''' </summary>
    Private Sub Dialog34_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        resetCurve()

        findType()

        Dim pb As String = Text
        Dim cn As String = TextBox15.Text
        TextBox15.Visible = False
        TextBox16.Visible = False
        TextBox31.Visible = False

        f8TextBox.Visible = False
        f9TextBox.Visible = False
        f10TextBox.Visible = False
        f11TextBox.Visible = False
        f12TextBox.Visible = False
        f13TextBox.Visible = False
        f14TextBox.Visible = False

        ' Fills the bound Inelastic table through the table adapter, using the same two keys as
        ' the reader query below.
        Me.InelasticTableAdapter.FillByColNum(Me.AccessDatabase1DataSet.Inelastic, pb, cn)
        TextBox1.Select()


        ' OleDb matches ? placeholders by position, not by name, so the AddWithValue calls must
        ' stay in the same order as the placeholders.
        Dim strSave1 As String = "Select * from Inelastic where Project_Name = ? AND Col_Num = ?"
        Dim cmd2 As New OleDbCommand(strSave1, myConn)
        cmd2.Parameters.AddWithValue("@Project_Name", pb)
        cmd2.Parameters.AddWithValue("@Col_Num", cn)
        myConn.Open()

        Dim myReader As OleDbDataReader = Nothing
        ' If ExecuteReader fails, the connection is closed before the exception is rethrown,
        ' because the Finally block below covers only the reading step.
        Try
            myReader = cmd2.ExecuteReader()
        Catch
            myConn.Close()
            Throw
        End Try

        Try
            ' When several rows match, each one overwrites the boxes, so the last row read wins.
            ' Any exception during reading is caught and dropped, and Finally still closes both
            ' the reader and the connection.
            Do While myReader.Read()

                TextBox1.Text = (myReader.Item("PB1"))
                TextBox2.Text = (myReader.Item("PB2"))
                TextBox3.Text = (myReader.Item("PB3"))
                TextBox4.Text = (myReader.Item("PB4"))
                TextBox5.Text = (myReader.Item("PB5"))
                TextBox6.Text = (myReader.Item("PB6"))
                TextBox7.Text = (myReader.Item("PB7"))

                TextBox8.Text = (myReader.Item("Qp1"))
                TextBox9.Text = (myReader.Item("Qp2"))
                TextBox10.Text = (myReader.Item("Qp3"))
                TextBox11.Text = (myReader.Item("Qp4"))
                TextBox12.Text = (myReader.Item("Qp5"))
                TextBox13.Text = (myReader.Item("Qp6"))
                TextBox14.Text = (myReader.Item("Qp7"))


                f8TextBox.Text = (myReader.Item("f8"))
                f9TextBox.Text = (myReader.Item("f9"))
                f10TextBox.Text = (myReader.Item("f10"))
                f11TextBox.Text = (myReader.Item("f11"))
                f12TextBox.Text = (myReader.Item("f12"))
                f13TextBox.Text = (myReader.Item("f13"))
                f14TextBox.Text = (myReader.Item("f14"))

            Loop

        Catch myException As Exception

        Finally
            'Always call Close when done reading.
            myReader.Close()
            myConn.Close()
        End Try

        ' Each empty f value clears its matching label, so only labels for stored f values remain
        ' visible.
        If f8TextBox.Text = "" Then Label23.Text = ""
        If f9TextBox.Text = "" Then Label22.Text = ""
        If f10TextBox.Text = "" Then Label21.Text = ""
        If f11TextBox.Text = "" Then Label20.Text = ""
        If f12TextBox.Text = "" Then Label19.Text = ""
        If f13TextBox.Text = "" Then Label18.Text = ""
        If f14TextBox.Text = "" Then Label17.Text = ""

        ' A non-empty seventh X box is taken as the sign that saved data exists to plot.
        If TextBox7.Text <> "" Then
            drawCurve()
        End If

    End Sub
    ''' <summary>
    ''' TextBox16 holds the section type. When it is empty, Dialog37's RadioButton1 leads to
    ''' Dialog31 and RadioButton2 to Dialog36. Each handled branch exits, and any other text does
    ''' nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If TextBox16.Text = "" Then

            Dialog37.Text = Text
            Dialog37.ShowDialog()

            If Dialog37.DialogResult = System.Windows.Forms.DialogResult.OK Then

                If Dialog37.RadioButton1.Checked = True Then

                    showDialog31()

                    If Dialog31.DialogResult = System.Windows.Forms.DialogResult.OK Then

                        drawCurve()

                    End If
                End If
                If Dialog37.RadioButton2.Checked = True Then

                    showDialog36()

                    If Dialog36.DialogResult = System.Windows.Forms.DialogResult.OK Then

                        drawCurve()

                    End If
                End If
            End If

            Exit Sub

        End If

        If TextBox16.Text = "Circular Section with Steel Rebars" Then

            showDialog31()

            If Dialog31.DialogResult = System.Windows.Forms.DialogResult.OK Then

                drawCurve()

            End If

            Exit Sub

        End If

        If TextBox16.Text = "Rectangular Concrete Section" Then

            showDialog36()

            If Dialog36.DialogResult = System.Windows.Forms.DialogResult.OK Then

                drawCurve()

            End If

            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' Fills Dialog31's fields with "7", the column number and "B", copies the caption, and shows
    ''' it modally; the caller then reads Dialog31.DialogResult.
    ''' </summary>
    Private Sub showDialog31()

        Dialog31.TextBox13.Text = "7"
        Dialog31.TextBox14.Text = TextBox15.Text
        Dialog31.TextBox15.Text = "B"
        Dialog31.Text = Text
        Dialog31.ShowDialog()

    End Sub
    ''' <summary>
    ''' Works the same way as showDialog31 but targets Dialog36.
    ''' </summary>
    Private Sub showDialog36()

        Dialog36.TextBox13.Text = "7"
        Dialog36.TextBox14.Text = TextBox15.Text
        Dialog36.TextBox15.Text = "B"
        Dialog36.Text = Text
        Dialog36.ShowDialog()

    End Sub
    ''' <summary>
    ''' Enter sends a Tab keystroke so focus moves to the next control; TextBox1 through TextBox13
    ''' each repeat this handler, and TextBox14 has none.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox6.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox8_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox8.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox9_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox9.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox10_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox11_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox11.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox12_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox12.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    Private Sub TextBox13_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox13.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then

                SendKeys.Send("{TAB}")

            End If
        Catch myException As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Draws only when the seventh X box has text; otherwise it shows a message asking the user to
    ''' enter data.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If TextBox7.Text <> "" Then

            drawCurve()

        Else

            MsgBox("                            Please enter data then try again!                               " _
            , MsgBoxStyle.Information)

        End If

    End Sub
    ''' <summary>
    ''' Clears the chart space and rebuilds a single chart with two series, a title, and bottom and
    ''' left axis titles.
    ''' </summary>
    Private Sub resetCurve()

        Dim ax As Object
        Dim ay As Object
        Dim oConst As Object

        AxChartSpace1.Clear()

        AxChartSpace1.Charts.Add(-1)

        oConst = AxChartSpace1.Constants


        AxChartSpace1.Charts(0).SeriesCollection.Add(0)
        AxChartSpace1.Charts(0).SeriesCollection.Add(1)
        AxChartSpace1.Charts(0).HasTitle = True
        ax = AxChartSpace1.Charts(0).Title
        ax.Caption = "P -       p  Curve"
        ax.Font = "Times New Roman"
        ax.Font.Size = 10
        ax.Font.Bold = True

        ax = AxChartSpace1.Charts(0).Axes(OWC10.ChartAxisPositionEnum.chAxisPositionBottom)
        ax.HasTitle = True
        ax.Title.Caption = "Plastic  Rotation  Capacity"
        ax.Title.Font = "Times New Roman"
        ax.Title.Font.Size = 10
        ax.Title.Font.Bold = True

        ay = AxChartSpace1.Charts(0).Axes(OWC10.ChartAxisPositionEnum.chAxisPositionLeft)
        ay.HasTitle = True
        ay.Title.Caption = "Axial  Load   P  ( kip )"
        ay.Title.Font = "Times New Roman"
        ay.Title.Font.Size = 10
        ay.Title.Font.Bold = True


        ' The chart control is resized to a fixed 430×300 pixels every time the chart is reset.
        AxChartSpace1.Size = New System.Drawing.Size(430, 300)

        AxChartSpace1.Charts(0).SeriesCollection(0).Type = 25

    End Sub

End Class
