' Draws a chart of axial load against plastic rotation capacity, combining a cubic curve with
' seven entered data points, then writes a failure description beside each of seven results.
' drawCurve calls calculateB first, then evaluates the cubic in B0 to B3 at 101 loads. The curve
' and the points go to an Office Web Components chart, with load on the vertical axis. Loads come
' from TextBox1 to TextBox7 and their rotation partners from TextBox8 to TextBox14, all read with
' Val, so text that is not a number counts as 0. A separate button opens a help page for the
' coefficients.
Partial Public Class Dialog34
    Inherits System.Windows.Forms.Form

    Private Sub drawCurve()
        ' This runs ahead of the loop below, which reads B0 through B3.
        calculateB()
        Dim curve, curveK, MCR, preK As Object
        Dim num As Integer = 100
        ' Declaring an array with bound 100 gives 101 slots, indices 0 to 100, which matches the
        ' loop bound.
        Dim dataPP(num) As Object
        Dim Pp(num) As Object
        Dim i As Integer
        For i = 0 To 100
            ' The loads span from TextBox1 to TextBox7, widened by a tenth of that span on each
            ' side, in 100 equal steps. For example, with 0 and 100 the range runs from -10 to 110
            ' in steps of 1.2, so Pp(0) is -10 and Pp(100) is 110.
            Pp(i) = Val(TextBox1.Text) - (Val(TextBox7.Text) - Val(TextBox1.Text)) / 10 + _
                (Val(TextBox7.Text) + (Val(TextBox7.Text) - Val(TextBox1.Text)) / 10 - (Val(TextBox1.Text) - _
                (Val(TextBox7.Text) - Val(TextBox1.Text)) / 10)) / 100 * i
            ' Copying into a Double does the cubic's arithmetic on a number rather than on a
            ' late-bound Object.
            Dim ppObj As Double = Pp(i)
            dataPP(i) = B0 + B1 * ppObj + B2 * ppObj * ppObj + B3 * ppObj * ppObj * ppObj
        Next i

        ' Clearing first rebuilds the chart from nothing on each call, so series from an earlier
        ' draw do not pile up.
        AxChartSpace1.Clear()
        AxChartSpace1.Charts.Add()
        curveK = AxChartSpace1.Constants
        AxChartSpace1.Charts(0).SeriesCollection.Add(0)
        AxChartSpace1.Charts(0).SeriesCollection.Add(1)
        AxChartSpace1.Charts(0).HasTitle = True
        preK = AxChartSpace1.Charts(0).Title
        preK.Caption = "P -       p  Curve"
        preK.Font = "Times New Roman"
        preK.Font.Size = 10
        preK.Font.Bold = True


        ' Late-bound Object variables hold the axis and title objects, so their members are
        ' resolved only at run time.
        curve = AxChartSpace1.Charts(0).Axes(OWC10.ChartAxisPositionEnum.chAxisPositionBottom)
        curve.HasTitle = True
        curve.Title.Caption = "Plastic  Rotation  Capacity"
        curve.Title.Font = "Times New Roman"
        curve.Title.Font.Size = 10
        curve.Title.Font.Bold = True

        MCR = AxChartSpace1.Charts(0).Axes(OWC10.ChartAxisPositionEnum.chAxisPositionLeft)
        MCR.HasTitle = True
        MCR.Title.Caption = "Axial  Load   P  ( kip )"
        MCR.Title.Font = "Times New Roman"
        MCR.Title.Font.Size = 10
        MCR.Title.Font.Bold = True


        AxChartSpace1.Size = New System.Drawing.Size(430, 300)

        AxChartSpace1.Charts(0).SeriesCollection(0).Type = OWC10.ChartChartTypeEnum.chChartTypeScatterLine
        ' The axes are swapped here: the cubic's output goes on the horizontal axis and the load
        ' goes on the vertical axis, which matches the axis titles.
        AxChartSpace1.Charts(0).SeriesCollection(0).SetData(OWC10.ChartDimensionsEnum.chDimXValues, -1, (dataPP))
        AxChartSpace1.Charts(0).SeriesCollection(0).SetData(OWC10.ChartDimensionsEnum.chDimYValues, -1, (Pp))
        AxChartSpace1.Charts(0).SeriesCollection(0).Marker.Style = OWC10.ChartMarkerStyleEnum.chMarkerStyleNone
        AxChartSpace1.Charts(0).SeriesCollection(0).Marker.Size = 2
        AxChartSpace1.Charts(0).SeriesCollection(0).Line.Weight = OWC10.LineWeightEnum.owcLineWeightMedium
        AxChartSpace1.Charts(0).SeriesCollection(0).Line.Color = "Red"
        Dim X, Y As Object
        ' The points are plotted as pairs by index, so TextBox1 is paired with TextBox8, and so on
        ' up to TextBox7 with TextBox14.
        X = New Object() {Val(TextBox1.Text), Val(TextBox2.Text), Val(TextBox3.Text), Val(TextBox4.Text), Val(TextBox5.Text), Val(TextBox6.Text), Val(TextBox7.Text)}
        Y = New Object() {Val(TextBox8.Text), Val(TextBox9.Text), Val(TextBox10.Text), Val(TextBox11.Text), Val(TextBox12.Text), Val(TextBox13.Text), Val(TextBox14.Text)}

        AxChartSpace1.Charts(0).SeriesCollection(1).Type = OWC10.ChartChartTypeEnum.chChartTypeScatterMarkers
        ' As with the curve, rotation goes on X and load on Y, so the markers sit on the same axes
        ' as the red line.
        AxChartSpace1.Charts(0).SeriesCollection(1).SetData(OWC10.ChartDimensionsEnum.chDimXValues, -1, (Y))
        AxChartSpace1.Charts(0).SeriesCollection(1).SetData(OWC10.ChartDimensionsEnum.chDimYValues, -1, (X))
        AxChartSpace1.Charts(0).SeriesCollection(1).Marker.Style = OWC10.ChartMarkerStyleEnum.chMarkerStyleCircle
        AxChartSpace1.Charts(0).SeriesCollection(1).Marker.Size = 8
        AxChartSpace1.Charts(0).SeriesCollection(1).Line.Color = "Black"

        ' The match is on the exact text. A code written as "5" or "5.0" falls through every case
        ' and leaves the label as it was. The code "10.00" clears the label.
        Select Case f8TextBox.Text
            Case "5.00"
                Label23.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            Case "6.00"
                Label23.Text = "Buckling of longitudinal rebars."
            Case "7.00"
                Label23.Text = "Longitudinal steel's strain reaches 0.09."
            Case "10.00"
                Label23.Text = ""
            Case "11.00"
                Label23.Text = "Longitudinal rebar lap splice failure."
            Case "12.00"
                Label23.Text = "Longitudinal rebar low cycle fatigue."
        End Select

        ' The same lookup repeats for each of the seven code boxes, f8 to f14, which fill Label23
        ' down to Label17 in that order.
        Select Case f9TextBox.Text
            Case "5.00"
                Label22.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            Case "6.00"
                Label22.Text = "Buckling of longitudinal rebars."
            Case "7.00"
                Label22.Text = "Longitudinal steel's strain reaches 0.09."
            Case "10.00"
                Label22.Text = ""
            Case "11.00"
                Label22.Text = "Longitudinal rebar lap splice failure."
            Case "12.00"
                Label22.Text = "Longitudinal rebar low cycle fatigue."
        End Select

        Select Case f10TextBox.Text
            Case "5.00"
                Label21.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            Case "6.00"
                Label21.Text = "Buckling of longitudinal rebars."
            Case "7.00"
                Label21.Text = "Longitudinal steel's strain reaches 0.09."
            Case "10.00"
                Label21.Text = ""
            Case "11.00"
                Label21.Text = "Longitudinal rebar lap splice failure."
            Case "12.00"
                Label21.Text = "Longitudinal rebar low cycle fatigue."
        End Select

        Select Case f11TextBox.Text
            Case "5.00"
                Label20.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            Case "6.00"
                Label20.Text = "Buckling of longitudinal rebars."
            Case "7.00"
                Label20.Text = "Longitudinal steel's strain reaches 0.09."
            Case "10.00"
                Label20.Text = ""
            Case "11.00"
                Label20.Text = "Longitudinal rebar lap splice failure."
            Case "12.00"
                Label20.Text = "Longitudinal rebar low cycle fatigue."
        End Select

        Select Case f12TextBox.Text
            Case "5.00"
                Label19.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            Case "6.00"
                Label19.Text = "Buckling of longitudinal rebars."
            Case "7.00"
                Label19.Text = "Longitudinal steel's strain reaches 0.09."
            Case "10.00"
                Label19.Text = ""
            Case "11.00"
                Label19.Text = "Longitudinal rebar lap splice failure."
            Case "12.00"
                Label19.Text = "Longitudinal rebar low cycle fatigue."
        End Select

        Select Case f13TextBox.Text
            Case "5.00"
                Label18.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            Case "6.00"
                Label18.Text = "Buckling of longitudinal rebars."
            Case "7.00"
                Label18.Text = "Longitudinal steel's strain reaches 0.09."
            Case "10.00"
                Label18.Text = ""
            Case "11.00"
                Label18.Text = "Longitudinal rebar lap splice failure."
            Case "12.00"
                Label18.Text = "Longitudinal rebar low cycle fatigue."
        End Select

        Select Case f14TextBox.Text
            Case "5.00"
                Label17.Text = "Concrete extreme fiber strain reaches its ultimate compression strain."
            Case "6.00"
                Label17.Text = "Buckling of longitudinal rebars."
            Case "7.00"
                Label17.Text = "Longitudinal steel's strain reaches 0.09."
            Case "10.00"
                Label17.Text = ""
            Case "11.00"
                Label17.Text = "Longitudinal rebar lap splice failure."
            Case "12.00"
                Label17.Text = "Longitudinal rebar low cycle fatigue."
        End Select
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' An open help window is closed before Show, so each click opens the page afresh instead
        ' of leaving a stale one.
        If B0B1B2B3HelpForm.ShowInTaskbar Then
            B0B1B2B3HelpForm.Close()
        End If
        B0B1B2B3HelpForm.Show()
        ' The page is found under a Help1 folder in the application's own directory, so that
        ' folder must be installed beside the program.
        B0B1B2B3HelpForm.WebBrowser1.Navigate(My.Application.Info.DirectoryPath & "\Help1\B0B1B2B3.htm")
        B0B1B2B3HelpForm.WebBrowser1.Show()
    End Sub

End Class
