' Stand-in for PMCurve.exe, the outside section program that RectMCForm, CirMCForm, Dialog31 and
' Dialog36 run from the PMCurve folder beside Instruct.exe. It is not that program: it is a plain
' fiber moment-curvature analysis of the section its input describes, written for Instruct from what
' the forms write into the input and read back from the files below.
'
' Like the original it asks on its console for the folder, the input file name and the output file
' name, one line each. From the input it takes the section record after the "|NMAT" line (42 values,
' see SectionFromRecord) and the joint loads: 'FX' is a column's axial load (lb, compression
' positive), its positive 'MY' the largest curvature analysed (1/in), and the "'disp. from 0 to ...'"
' line ends with the number of curvature steps. Each column (joint 1, 2 ...) is analysed on its own.
' Concrete: Mander's model, confined in the core, unconfined in the cover down to zero at the
' spalling strain, no tension. Steel: bilinear with the post-yield stiffness ratio. It writes:
'   tempControlPoints.out  a line a control point: column (0, 1 ...), step, code, axial load (lb),
'                          moment (lb-in), curvature (1/in), extreme concrete strain. Codes: 1.00
'                          first yield (a tension bar at yield or the extreme concrete fiber at
'                          the unconfined peak strain), 3.00 the extreme concrete fiber at 0.004 or
'                          3.50 a tension bar at 0.015, whichever comes first, and the ultimate:
'                          5.00 the confined core at its ultimate strain, 7.00 a tension bar at
'                          0.09, or 10.00 the last step when neither came.
'   tempShear.out          a block after "MAT. NO." a column: VCI, VCF (kip), AE (in2), VS (kip),
'                          THETA, DPRIME (in), MU, C (in), one "NAME = value" line each.
'   the output file        the section's properties, its moment-curvature curve and control points.
' Nothing in Instruct reads the scratch files temp10.out ... temp60.out and tempPMCurve.out, so they
' are not written.
Imports System.Globalization
Imports System.IO
Imports System.Text

Module PMCurve

    Private Enum Material
        CoverConcrete
        CoreConcrete
        Bar
    End Enum

    Private Structure Fiber
        Public Kind As Material
        Public Y As Double
        Public Area As Double
    End Structure

    ''' <summary>A column's state after one curvature step.</summary>
    Private Structure State
        Public Phi, Moment, Strain0, TopStrain, CoreStrain, BarStrain As Double
    End Structure

    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly Input As Stream = Console.OpenStandardInput()

    ''' <summary>The section: its fibers (heights above mid-depth) and its materials.</summary>
    Private Class Section
        Public Fibers As New List(Of Fiber)
        Public Top, CoreTop As Double
        Public Fc, Ec, Eco, Esp, Fcc, Ecc, Ecu As Double
        Public Fy, Es, Hardening, RhoS, Fyh As Double
        Public GrossArea, CoreDepth, ShearSteel As Double
        Public Shape As String

        Public Sub Add(kind As Material, y As Double, area As Double)
            Fibers.Add(New Fiber With {.Kind = kind, .Y = y, .Area = area})
        End Sub

        ''' <summary>Bars of one diameter at height y; their area is taken out of the core concrete.</summary>
        Public Sub AddBars(count As Integer, diameter As Double, y As Double)
            Dim area As Double = count * Math.PI * diameter * diameter / 4
            Add(Material.Bar, y, area)
            Add(Material.CoreConcrete, y, -area)
        End Sub

        Public Function Stress(kind As Material, e As Double) As Double
            If kind = Material.Bar Then
                Dim ey As Double = Fy / Es
                If Math.Abs(e) <= ey Then Return Es * e
                Return Math.Sign(e) * (Fy + Hardening * Es * (Math.Abs(e) - ey))
            End If
            If e <= 0 Then Return 0
            If kind = Material.CoreConcrete Then Return Mander(Fcc, Ecc, e)
            If e >= Esp Then Return 0
            If e > 2 * Eco Then Return Mander(Fc, Eco, 2 * Eco) * (Esp - e) / (Esp - 2 * Eco)
            Return Mander(Fc, Eco, e)
        End Function

        Private Function Mander(peak As Double, peakStrain As Double, e As Double) As Double
            Dim x As Double = e / peakStrain
            Dim r As Double = Ec / (Ec - peak / peakStrain)
            Return peak * x * r / (r - 1 + Math.Pow(x, r))
        End Function

        ''' <summary>The axial force (compression positive) at a strain e0 at mid-depth and curvature phi.</summary>
        Public Function Force(e0 As Double, phi As Double, ByRef moment As Double) As Double
            Dim n As Double = 0
            moment = 0
            For Each f As Fiber In Fibers
                Dim part As Double = Stress(f.Kind, e0 + phi * f.Y) * f.Area
                n += part
                moment += part * f.Y
            Next
            Return n
        End Function
    End Class

    Sub Main()
        Console.WriteLine("PMCurve (Instruct stand-in): moment-curvature analysis of a section")
        Console.Write("Folder: ")
        Dim folder As String = Answer()
        Console.Write("Input file: ")
        Dim inName As String = Answer()
        Console.Write("Output file: ")
        Dim outName As String = Answer()
        If Path.DirectorySeparatorChar = "/"c Then folder = folder.Replace("\"c, "/"c)

        Dim lines() As String = File.ReadAllLines(Path.Combine(folder, inName))
        Dim record As New List(Of Double)
        Dim loads As New SortedDictionary(Of Integer, Double)
        Dim limits As New SortedDictionary(Of Integer, Double)
        Dim steps As Integer = 2000
        For i As Integer = 0 To lines.Length - 1
            Dim t As String = lines(i).Trim()
            Dim words() As String = t.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If t.IndexOf("|NMAT") > 0 Then
                Dim rec As String = lines(i + 1).Trim()
                If rec.StartsWith("'") Then rec = rec.Substring(rec.IndexOf("'"c, 1) + 1)
                Dim j As Integer = i + 1
                Do
                    record.AddRange(rec.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(w) Val(w)))
                    j += 1
                    If record.Count >= 42 Then Exit Do
                    rec = lines(j)
                Loop
            ElseIf t.Contains("'FX'") Then
                loads(CInt(Val(words(0)))) = Val(words(5))
            ElseIf t.Contains("'MY'") AndAlso Val(words(5)) > 0 Then
                limits(CInt(Val(words(0)))) = Val(words(5))
            ElseIf t.StartsWith("'disp.") Then
                steps = CInt(Val(words(words.Length - 1)))
            End If
        Next

        Dim s As Section = SectionFromRecord(record.ToArray())
        Dim report As New StringBuilder
        report.AppendLine("PMCurve (Instruct stand-in): fiber moment-curvature analysis of " & inName)
        report.AppendLine(String.Format(Inv, "{0} section, f'c = {1:0} psi, f'cc = {2:0} psi at strain {3:0.0000}, ultimate core strain {4:0.0000}", s.Shape, s.Fc, s.Fcc, s.Ecc, s.Ecu))
        report.AppendLine(String.Format(Inv, "fy = {0:0} psi, Es = {1:0} psi, post-yield ratio {2}, transverse steel ratio {3:0.00000}, {4} fibers", s.Fy, s.Es, s.Hardening, s.RhoS, s.Fibers.Count))
        Dim points As New StringBuilder
        Dim shear As New StringBuilder
        For Each joint As Integer In limits.Keys
            Dim p As Double = If(loads.ContainsKey(joint), loads(joint), 0)
            Analyse(s, joint - 1, p, limits(joint), steps, report, points, shear)
        Next
        File.WriteAllText(Path.Combine(folder, "tempControlPoints.out"), points.ToString())
        File.WriteAllText(Path.Combine(folder, "tempShear.out"), shear.ToString())
        File.WriteAllText(Path.Combine(folder, outName), report.ToString())
        Console.WriteLine("Written: " & outName & ", tempControlPoints.out, tempShear.out")
    End Sub

    ''' <summary>
    ''' One line from standard input, read a byte at a time, so that when the answers of several runs
    ''' come down one pipe, those of the later runs stay in it for them.
    ''' </summary>
    Private Function Answer() As String
        Dim bytes As New List(Of Byte)
        Do
            Dim b As Integer = Input.ReadByte()
            If b < 0 OrElse b = 10 Then Exit Do
            bytes.Add(CByte(b))
        Loop
        Return Encoding.UTF8.GetString(bytes.ToArray()).Trim()
    End Function

    ''' <summary>
    ''' The section from its record (positions from 0; stresses in psi, lengths in in), as the forms
    ''' write it: 1 fy, 2 Es, 3 shape (3 rectangular, else circular), 6 unconfined strain at peak
    ''' stress, 7 spalling strain, 8 steel strain at peak stress, 10 f'c, 13 confinement effectiveness,
    ''' 22 post-yield stiffness ratio, 33 hoop yield stress.
    ''' Rectangular: 4 depth in the bending direction, 5 width, 11 and 12 transverse steel ratios
    ''' across and along the bending direction, 14 cover, 27 and 28 count and diameter of the top
    ''' bars, 29 and 30 of the bottom bars, 31 and 32 of the bars on each side.
    ''' Circular: 4 diameter, 5 cover, 11 hoop diameter, 12 hoop spacing, 14 bar diameter, 27 bars.
    ''' </summary>
    Private Function SectionFromRecord(r() As Double) As Section
        Const strips As Integer = 100
        Dim s As New Section With {.Fy = r(1), .Es = r(2), .Eco = r(6), .Esp = r(7), .Fc = r(10), .Hardening = r(22), .Fyh = r(33)}
        Dim cot30 As Double = 1 / Math.Tan(Math.PI / 6)
        Dim lateral As Double
        If r(3) = 3 Then
            Dim h As Double = r(4), b As Double = r(5), c As Double = r(14)
            s.Shape = "Rectangular"
            s.Top = h / 2
            s.CoreTop = h / 2 - c
            For i As Integer = 0 To strips - 1
                Dim y0 As Double = -h / 2 + h * i / strips, y1 As Double = y0 + h / strips
                Dim coreHeight As Double = Math.Max(0, Math.Min(y1, s.CoreTop) - Math.Max(y0, -s.CoreTop))
                s.Add(Material.CoverConcrete, (y0 + y1) / 2, b * (y1 - y0) - (b - 2 * c) * coreHeight)
                s.Add(Material.CoreConcrete, (y0 + y1) / 2, (b - 2 * c) * coreHeight)
            Next
            s.AddBars(CInt(r(27)), r(28), s.CoreTop - r(28) / 2)
            s.AddBars(CInt(r(29)), r(30), -s.CoreTop + r(30) / 2)
            ' Side bars split the clear height between the top and bottom rows into equal gaps.
            Dim n As Integer = CInt(r(31)), d As Double = r(32)
            Dim gap As Double = (h - 2 * c - n * d) / (n + 1)
            For k As Integer = 0 To n - 1
                s.AddBars(2, d, s.CoreTop - (k + 1) * gap - (k + 0.5) * d)
            Next
            s.RhoS = r(11) + r(12)
            lateral = r(13) * s.Fyh * s.RhoS / 2
            s.GrossArea = b * h
            s.CoreDepth = h - 2 * c
            s.ShearSteel = r(12) * b * s.Fyh * s.CoreDepth * cot30
        Else
            Dim radius As Double = r(4) / 2
            s.Shape = "Circular"
            s.Top = radius
            s.CoreTop = radius - r(5)
            For i As Integer = 0 To strips - 1
                Dim y0 As Double = -radius + 2 * radius * i / strips, y1 As Double = y0 + 2 * radius / strips
                Dim core As Double = Segment(s.CoreTop, y0, y1)
                s.Add(Material.CoverConcrete, (y0 + y1) / 2, Segment(radius, y0, y1) - core)
                s.Add(Material.CoreConcrete, (y0 + y1) / 2, core)
            Next
            ' The first bar at the top, the others evenly round the ring inside the cover.
            Dim n As Integer = CInt(r(27)), ring As Double = s.CoreTop - r(14) / 2
            For k As Integer = 0 To n - 1
                s.AddBars(1, r(14), ring * Math.Cos(2 * Math.PI * k / n))
            Next
            Dim hoop As Double = Math.PI * r(11) * r(11) / 4
            s.CoreDepth = 2 * s.CoreTop
            s.RhoS = 4 * hoop / (s.CoreDepth * r(12))
            lateral = 0.5 * r(13) * s.Fyh * s.RhoS
            s.GrossArea = Math.PI * radius * radius
            s.ShearSteel = Math.PI / 2 * hoop * s.Fyh * s.CoreDepth / r(12) * cot30
        End If
        s.Ec = 57000 * Math.Sqrt(s.Fc)
        s.Fcc = s.Fc * (-1.254 + 2.254 * Math.Sqrt(1 + 7.94 * lateral / s.Fc) - 2 * lateral / s.Fc)
        s.Ecc = s.Eco * (1 + 5 * (s.Fcc / s.Fc - 1))
        s.Ecu = 0.004 + 1.4 * s.RhoS * s.Fyh * r(8) / s.Fcc
        Return s
    End Function

    ''' <summary>The area of a circle of the given radius between the heights y0 and y1.</summary>
    Private Function Segment(radius As Double, y0 As Double, y1 As Double) As Double
        Dim f = Function(y As Double)
                    y = Math.Max(-radius, Math.Min(radius, y))
                    Return y * Math.Sqrt(radius * radius - y * y) + radius * radius * Math.Asin(y / radius)
                End Function
        Return f(y1) - f(y0)
    End Function

    ''' <summary>
    ''' Pushes one column under axial load p from zero to the curvature limit in equal steps, keeping
    ''' the axial force at p, and writes its curve, control points and shear capacity.
    ''' </summary>
    Private Sub Analyse(s As Section, column As Integer, p As Double, limit As Double, steps As Integer,
                        report As StringBuilder, points As StringBuilder, shear As StringBuilder)
        Dim ey As Double = s.Fy / s.Es
        Dim found As New Dictionary(Of String, State)
        Dim order As New List(Of String)
        Dim before As State = Solve(s, p, 0, 0)
        Dim last As State = before
        report.AppendLine()
        report.AppendLine(String.Format(Inv, "Column {0}: axial load {1:0.###} lb", column, p))
        report.AppendLine("   step    curvature (1/in)    moment (lb-in)    extreme concrete strain")
        For k As Integer = 1 To steps
            Dim now As State = Solve(s, p, limit * k / steps, before.Strain0)
            If Double.IsNaN(now.Moment) Then
                report.AppendLine(String.Format(Inv, "   No equilibrium under {0:0.###} lb past step {1}: the analysis ends.", p, k - 1))
                Exit For
            End If
            If k Mod 10 = 0 OrElse k = steps Then
                report.AppendLine(String.Format(Inv, "{0,7} {1,19:0.000000E+00} {2,17:0.000000E+00} {3,18:0.000000E+00}", k, now.Phi, now.Moment, now.TopStrain))
            End If
            ' Each event at the point between the two steps where its strain reaches its limit.
            If Not found.ContainsKey("1.00") Then
                Note(found, order, "1.00", k, before, now, Math.Min(Crossing(-before.BarStrain, -now.BarStrain, ey), Crossing(before.TopStrain, now.TopStrain, s.Eco)))
            End If
            If Not found.ContainsKey("3.00") AndAlso Not found.ContainsKey("3.50") Then
                Dim concrete As Double = Crossing(before.TopStrain, now.TopStrain, 0.004)
                Dim bar As Double = Crossing(-before.BarStrain, -now.BarStrain, 0.015)
                Note(found, order, If(concrete <= bar, "3.00", "3.50"), k, before, now, Math.Min(concrete, bar))
            End If
            If Not found.ContainsKey("5.00") AndAlso Not found.ContainsKey("7.00") Then
                Dim core As Double = Crossing(before.CoreStrain, now.CoreStrain, s.Ecu)
                Dim bar As Double = Crossing(-before.BarStrain, -now.BarStrain, 0.09)
                Note(found, order, If(core <= bar, "5.00", "7.00"), k, before, now, Math.Min(core, bar))
            End If
            before = now
            last = now
        Next
        If Not found.ContainsKey("5.00") AndAlso Not found.ContainsKey("7.00") Then
            found("10.00") = last
            order.Add("10.00")
        End If

        report.AppendLine("Control points: column, step, code, axial load, moment, curvature, extreme concrete strain")
        For Each code As String In order
            Dim st As State = found(code)
            Dim line As String = String.Format(Inv, "{0} {1} {2} {3:0.000000E+00} {4:0.000000E+00} {5:0.000000E+00} {6:0.000000E+00}",
                                               column, CInt(Math.Ceiling(st.Phi / limit * steps)), code, p, st.Moment, st.Phi, st.TopStrain)
            points.AppendLine(line)
            report.AppendLine(line)
        Next

        ' Shear capacity as the concrete, transverse steel and strut angle of the section give it:
        ' concrete 3.5 (initial) and 0.6 (large ductility) times the root of f'c on 0.8 Ag, steel
        ' across a 30 degree crack over the core depth; C is the neutral axis depth at the ultimate.
        Dim ultimate As State = found(order.Last())
        Dim yieldCurvature As Double = 0
        If found.ContainsKey("1.00") AndAlso (found.ContainsKey("3.00") OrElse found.ContainsKey("3.50")) Then
            Dim nominal As State = If(found.ContainsKey("3.00"), found("3.00"), found("3.50"))
            yieldCurvature = nominal.Moment / found("1.00").Moment * found("1.00").Phi
        End If
        Dim area As Double = 0.8 * s.GrossArea
        shear.AppendLine(String.Format(Inv, " Shear capacity, column {0}   MAT. NO.  1", column))
        shear.AppendLine(String.Format(Inv, "   VCI    = {0:0.00}", 3.5 * Math.Sqrt(s.Fc) * area / 1000))
        shear.AppendLine(String.Format(Inv, "   VCF    = {0:0.00}", 0.6 * Math.Sqrt(s.Fc) * area / 1000))
        shear.AppendLine(String.Format(Inv, "   AE     = {0:0.00}", area))
        shear.AppendLine(String.Format(Inv, "   VS     = {0:0.00}", s.ShearSteel / 1000))
        shear.AppendLine("   THETA  = 30.00")
        shear.AppendLine(String.Format(Inv, "   DPRIME = {0:0.00}", s.CoreDepth))
        shear.AppendLine(String.Format(Inv, "   MU     = {0:0.00}", If(yieldCurvature > 0, ultimate.Phi / yieldCurvature, 0)))
        shear.AppendLine(String.Format(Inv, "   C      = {0:0.00}", If(ultimate.Phi > 0, s.Top + ultimate.Strain0 / ultimate.Phi, 0)))
    End Sub

    ''' <summary>Keeps an event at the fraction t between two steps (t above 1: not in this step).</summary>
    Private Sub Note(found As Dictionary(Of String, State), order As List(Of String), code As String, k As Integer, a As State, b As State, t As Double)
        If t > 1 Then Return
        Dim st As State
        st.Phi = a.Phi + t * (b.Phi - a.Phi)
        st.Moment = a.Moment + t * (b.Moment - a.Moment)
        st.Strain0 = a.Strain0 + t * (b.Strain0 - a.Strain0)
        st.TopStrain = a.TopStrain + t * (b.TopStrain - a.TopStrain)
        st.CoreStrain = a.CoreStrain + t * (b.CoreStrain - a.CoreStrain)
        st.BarStrain = a.BarStrain + t * (b.BarStrain - a.BarStrain)
        found(code) = st
        order.Add(code)
    End Sub

    ''' <summary>Where between two steps a growing strain reaches its limit: 0 to 1, or 2 if it does not.</summary>
    Private Function Crossing(before As Double, after As Double, limit As Double) As Double
        If after < limit Then Return 2
        If before >= limit Then Return 0
        Return (limit - before) / (after - before)
    End Function

    ''' <summary>
    ''' The state at curvature phi with the axial force at p, by bisection on the strain at mid-depth
    ''' (starting next to the last step's); the moment is NaN where no strain gives p.
    ''' </summary>
    Private Function Solve(s As Section, p As Double, phi As Double, guess As Double) As State
        Dim m As Double
        Dim lo As Double = guess - 0.001, hi As Double = guess + 0.001, width As Double = 0.001
        Do While s.Force(lo, phi, m) > p
            lo -= width
            width *= 2
            If lo < -1 Then Return New State With {.Moment = Double.NaN}
        Loop
        width = 0.001
        Do While s.Force(hi, phi, m) < p
            hi += width
            width *= 2
            If hi > 1 Then Return New State With {.Moment = Double.NaN}
        Loop
        For i As Integer = 1 To 60
            Dim mid As Double = (lo + hi) / 2
            If s.Force(mid, phi, m) < p Then lo = mid Else hi = mid
            If hi - lo < 0.000000000001 Then Exit For
        Next
        Dim st As State
        st.Strain0 = (lo + hi) / 2
        s.Force(st.Strain0, phi, st.Moment)
        st.Phi = phi
        st.TopStrain = st.Strain0 + phi * s.Top
        st.CoreStrain = st.Strain0 + phi * s.CoreTop
        st.BarStrain = Double.MaxValue
        For Each f As Fiber In s.Fibers
            If f.Kind = Material.Bar Then st.BarStrain = Math.Min(st.BarStrain, st.Strain0 + phi * f.Y)
        Next
        Return st
    End Function

End Module
