Imports System.IO
Imports System.Runtime.InteropServices
Imports Instruct

''' <summary>
''' Section analysis: the section forms run the PMCurve stand-in (its answers come on standard input,
''' which the runs share with this process) and hand its results on.
''' </summary>
Public Class SectionTests

    ''' <summary>
    ''' Declares the C library's pipe through P/Invoke. It fills fds(0) with the read end and fds(1)
    ''' with the write end of a new pipe, and returns 0 on success. AnsweringPMCurve uses it to put
    ''' scripted answers where standard input will read them.
    ''' </summary>
    <DllImport("libc")> Private Shared Function pipe(fds As Integer()) As Integer
    End Function
    ''' <summary>
    ''' dup returns a new descriptor for the same open file, so the original standard input can be
    ''' kept and restored later.
    ''' </summary>
    <DllImport("libc")> Private Shared Function dup(fd As Integer) As Integer
    End Function
    ''' <summary>
    ''' dup2 makes fd2 refer to the same file as fd, closing whatever fd2 held before. With fd2 = 0
    ''' it replaces this process's standard input.
    ''' </summary>
    <DllImport("libc")> Private Shared Function dup2(fd As Integer, fd2 As Integer) As Integer
    End Function
    ''' <summary>
    ''' The count and the result are IntPtr so they match the pointer-sized size_t and ssize_t of
    ''' the C signature on 32-bit and 64-bit runtimes alike.
    ''' </summary>
    <DllImport("libc")> Private Shared Function write(fd As Integer, buffer As Byte(), count As IntPtr) As IntPtr
    End Function
    ''' <summary>
    ''' close releases a descriptor. It is used for both pipe ends and for the saved copy of
    ''' standard input.
    ''' </summary>
    <DllImport("libc")> Private Shared Function close(fd As Integer) As Integer
    End Function

    ''' <summary>Runs the action with this process's standard input reading the answers to PMCurve's
    ''' three questions (folder, input file, output file), once for each run.</summary>
    Private Shared Sub AnsweringPMCurve(input As String, runs As Integer, action As Action)
        ' The folder is joined with a backslash onto the assembly's directory, the same form
        ' readTemp7 uses for its PMCurve folder, so the answers name the folder the forms read
        ' from.
        Dim folder As String = Path.GetDirectoryName(GetType(RectMCForm).Assembly.Location) & "\PMCurve"
        ' Each run consumes three LF-terminated lines: folder, input file, output file. For
        ' example, input "PMCurve1" with runs 2 gives six lines: folder, PMCurve1.dat,
        ' PMCurve1Out.dat, then the same three again. A further run would read end of file.
        Dim answers As String = String.Concat(Enumerable.Repeat(folder & vbLf & input & ".dat" & vbLf & input & "Out.dat" & vbLf, runs))
        ' Encoding.GetBytes adds no byte-order mark, so the first byte read is the first character
        ' of the folder path.
        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(answers)
        ' VB array bounds are inclusive, so fds(1) holds two descriptors, indexes 0 and 1.
        Dim fds(1) As Integer
        pipe(fds)
        ' All answers are written before anything reads them, so the text must fit in the pipe's
        ' buffer. Otherwise write waits for a reader that has not started yet.
        write(fds(1), bytes, New IntPtr(bytes.Length))
        ' Closing the write end lets the reader see end of file after the last answer instead of
        ' waiting for more input.
        close(fds(1))
        ' A duplicate of descriptor 0 is taken before it is replaced, so the Finally block can put
        ' the real standard input back.
        Dim saved As Integer = dup(0)
        ' From here, reads of standard input by this process, and by any child started afterwards
        ' that inherits descriptor 0, get the queued answers.
        dup2(fds(0), 0)
        ' Descriptor 0 now refers to the pipe's read end, so the separate read descriptor is
        ' closed and only one reference remains.
        close(fds(0))
        Try
            action()
        Finally
            ' Restoring in Finally gives back the original standard input even when the action
            ' throws an assertion failure. Any answers left unread are dropped along with the
            ' pipe.
            dup2(saved, 0)
            ' The saved duplicate is closed once it has been copied back onto descriptor 0.
            close(saved)
        End Try
    End Sub

    ''' <summary>
    ''' Boxes and values are paired by index. Values beyond the number of boxes are ignored, and too
    ''' few values raise an IndexOutOfRangeException partway through, leaving earlier boxes filled.
    ''' </summary>
    Private Shared Sub Fill(boxes As Control(), values As String())
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next
    End Sub

    ''' <summary>Dialog31's circular 36 in section, with the given maximum curvature analysed.</summary>
    Private Shared Sub FillCircular(c As Dialog31, curvatureLimit As String)
        ' Fifteen controls take fifteen values in order, so inserting a box means inserting its
        ' value at the same position. The curvature limit is always last and lands in
        ' Value1TextBox.
        Fill({c.TextBox1, c.TextBox2, c.TextBox3, c.TextBox4, c.TextBox5, c.TextBox6, c.TextBox7, c.TextBox8,
              c.TextBox9, c.TextBox10, c.STRPERIODTextBox, c.TextBox11, c.TextBox12, c.SPLICELTTextBox, c.Value1TextBox},
             {"36", "2", "4", "1600", "1.27", "20", "60", "0.5", "4", "60", "0.5", "29000", "0.01", "-1", curvatureLimit})
        c.ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>File > New > concrete bent > BC, Fix, 1CB: the model form the member dialogs serve.</summary>
    Private Shared Function NewOneColumnBent(main As Struct, name As String) As BCFix1CBForm
        ' The three answers follow the order in which the New menu is expected to raise Dialog41,
        ' Dialog30 and Dialog16. Each DirectCast throws if a different dialog arrives at that
        ' point.
        Using New ModalAnswers(Sub(d)
                                   DirectCast(d, Dialog41).RadioButton1.Checked = True
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   Dim c = DirectCast(d, Dialog30)
                                   c.RadioButton1.Checked = True
                                   c.RadioButton7.Checked = True
                                   c.RadioButton9.Checked = True
                                   d.DialogResult = DialogResult.OK
                               End Sub,
                               Sub(d)
                                   DirectCast(d, Dialog16).TextBox1.Text = name
                                   d.DialogResult = DialogResult.OK
                               End Sub)
            main.NewToolStripMenuItem.PerformClick()
        End Using
        ' If the answers led somewhere else, the active MDI child is not a BCFix1CBForm and this
        ' cast throws, failing the calling test here.
        Return DirectCast(main.ActiveMdiChild, BCFix1CBForm)
    End Function

    ''' <summary>
    ''' A 24 by 24 in section, cover 1.5 in, four 1.0 in bars at the bottom, two 0.5 in at the top,
    ''' f'c 4 ksi, fy 60 ksi, no strain hardening, no axial load. By hand (ACI stress block):
    ''' T = 4 x 0.785 x 60 = 188.5 kip, a = 188.5 / (0.85 x 4 x 24) = 2.31 in, d = 22 in,
    ''' M = 188.5 x (22 - 2.31 / 2) = 3929 kip-in; the fiber analysis with its curved concrete
    ''' stresses and the small top bars may differ by a few percent: 5% is allowed.
    ''' </summary>
    <Fact>
    Public Sub RectangularSectionShowsTheHandCalculatedYieldMoment()
        FreshDatabase()
        ' A GUID in "N" format, 32 hex digits with no hyphens, gives each run its own folder, so
        ' output copies from other runs cannot satisfy the final File.Exists check.
        Dim copies As String = Path.Combine(Path.GetTempPath(), "instruct-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(copies)
        ' shown stays Nothing unless the Dialog45 answer is reached, which the NotNull assertion
        ' after the UI work relies on.
        Dim shown As String() = Nothing
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       ' File > New > moment-curvature > rectangular, then Dialog16.
                       Dim rectangular As Action(Of Form)() = {Sub(d)
                                                                  DirectCast(d, Dialog41).RadioButton3.Checked = True
                                                                  d.DialogResult = DialogResult.OK
                                                              End Sub,
                                                              Sub(d)
                                                                  DirectCast(d, Dialog37).RadioButton2.Checked = True
                                                                  d.DialogResult = DialogResult.OK
                                                              End Sub}
                       ' No name, then a name and Cancel in the second naming dialog: nothing is stored or opened.
                       Using New ModalAnswers(rectangular.Concat({
                                              Sub(d) DirectCast(d, Dialog16).OK_Button.PerformClick(),
                                              Sub(d)
                                                  DirectCast(d, Dialog16).TextBox1.Text = "R0"
                                                  DirectCast(d, Dialog16).Cancel_Button.PerformClick()
                                              End Sub}).ToArray())
                           main.NewToolStripMenuItem.PerformClick()
                       End Using
                       ' The parameterised query must return no rows. Neither the empty-name OK
                       ' nor the Cancel after typing "R0" may store a project.
                       Assert.Empty(Query("Select Project_Name from Inelastic Where Project_Name = ?", "R0"))
                       ' The start screen still being active shows that no section form was opened
                       ' by the two refused attempts.
                       Assert.IsType(Of StartScreen)(main.ActiveMdiChild)
                       Using New ModalAnswers(rectangular.Concat({
                                              Sub(d)
                                                  DirectCast(d, Dialog16).TextBox1.Text = "R1"
                                                  d.DialogResult = DialogResult.OK
                                              End Sub}).ToArray())
                           main.NewToolStripMenuItem.PerformClick()
                       End Using
                       ' After a named OK, the rectangular section form must be the active child,
                       ' or this cast throws.
                       Dim form = DirectCast(main.ActiveMdiChild, RectMCForm)
                       ' Twenty-three controls take twenty-three values in order. The list differs
                       ' from the Dialog36 list in the rotation test only by TextBox16 before
                       ' Value1TextBox.
                       Fill({form.TextBox1, form.TextBox2, form.TextBox3, form.TextBox4, form.TextBox5, form.TextBox6, form.TextBox7,
                             form.TextBox8, form.TextBox9, form.TextBox10, form.TextBox11, form.TextBox22, form.TextBox23, form.TextBox24,
                             form.RHOOPDIATextBox, form.RHOOPSPATextBox, form.TextBox25, form.STRPERIODTextBox, form.TextBox26,
                             form.TextBox27, form.SPLICELTTextBox, form.TextBox16, form.Value1TextBox},
                            {"24", "24", "1.5", "4", "1600", "0.5", "2", "1.0", "4", "0.5", "0", "60", "0.005", "0.005",
                             "0.5", "4", "60", "0.5", "29000", "0", "-1", "0", "0.005"})
                       ' Two runs' worth of answers are queued, so up to two program launches
                       ' during Button3's work each read their three lines.
                       AnsweringPMCurve("PMCurve1", 2,
                                        Sub()
                                            Using New ModalAnswers(Sub(d)
                                                                       ' The chosen directory is the fresh copies folder,
                                                                       ' and the final check for R1Out.dat there depends on
                                                                       ' it.
                                                                       DirectCast(d, Dialog17).DirectoryTextBox.Text = copies
                                                                       d.DialogResult = DialogResult.OK
                                                                   End Sub,
                                                                   Sub(d)
                                                                       Dim r = DirectCast(d, Dialog45)
                                                                       ' The results are read while Dialog45 is still open,
                                                                       ' because the dialog's controls are only read inside
                                                                       ' this answer.
                                                                       shown = {r.TextBox43.Text, r.TextBox44.Text, r.TextBox45.Text, r.TextBox46.Text, r.Label58.Text}
                                                                       d.DialogResult = DialogResult.OK
                                                                   End Sub)
                                                form.Button3.PerformClick()
                                            End Using
                                        End Sub)
                       ' The main form is disposed on the UI thread that created it, before
                       ' control returns to the assertions.
                       main.Dispose()
                   End Sub)
        Assert.NotNull(shown)
        ' The accepted moment range is 3929 × 0.95 = 3732.55 to 3929 × 1.05 = 4125.45.
        Assert.InRange(Val(shown(1)), 3929 * 0.95, 3929 * 1.05)
        Assert.Equal("Tension rebar's strain reaches 0.015.", shown(4))
        ' The first three results must be positive, with the third above the first; the fourth
        ' must be positive.
        Assert.True(Val(shown(0)) > 0 AndAlso Val(shown(2)) > Val(shown(0)) AndAlso Val(shown(3)) > 0)
        Assert.True(File.Exists(Path.Combine(copies, "R1Out.dat")))
    End Sub

    ''' <summary>
    ''' From the model's inelastic page: Dialog37 (circular), Dialog31's run, Dialog38's OK, and the
    ''' results with the hinge length and plastic rotation land in the model's boxes. With the hinge
    ''' length "User supplied", the Lp typed in the model stays and the rotation uses it.
    ''' </summary>
    <Theory>
    <InlineData(0, "", 30.63)>
    <InlineData(1, "20", 20.0)>
    Public Sub CircularSectionDialogPutsItsResultsIntoTheModel(hingeOption As Integer, typedLp As String, lp As Double)
        FreshDatabase()
        Dim shown As String() = Nothing
        Dim model As BCFix1CBForm = Nothing
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       ' The model is created first, so Button11_Click has a one-column bent form
                       ' to write its results into.
                       model = NewOneColumnBent(main, "C1")
                       model.TextBox1.Text = "240"
                       ' An empty Lp goes with the computed-hinge option, and "20" with the
                       ' user-supplied option, matching the lp expected in each InlineData row.
                       model.TextBox42.Text = typedLp
                       Using answers As New ModalAnswers(Sub(d)
                                                             DirectCast(d, Dialog37).RadioButton1.Checked = True
                                                             d.DialogResult = DialogResult.OK
                                                         End Sub,
                                                         Sub(d)
                                                             Dim c = DirectCast(d, Dialog31)
                                                             FillCircular(c, "0.005")
                                                             ' The hinge-length option chosen here decides
                                                             ' whether the model's TextBox42 is overwritten or
                                                             ' keeps typedLp.
                                                             c.ComboBox2.SelectedIndex = hingeOption
                                                             ' BeginInvoke posts the click to the UI message
                                                             ' loop, so it runs after this answer returns and the
                                                             ' dialog is shown, not inside the answer itself.
                                                             c.BeginInvoke(Sub() c.Button3.PerformClick())
                                                         End Sub,
                                                         Sub(d)
                                                             Dim r = DirectCast(d, Dialog38)
                                                             shown = {r.TextBox43.Text, r.TextBox44.Text, r.TextBox45.Text, r.TextBox46.Text}
                                                             d.DialogResult = DialogResult.OK
                                                         End Sub)
                           answers.MessageAnswer = DialogResult.OK
                           ' The handler is invoked by name with two PMCurve1 runs of answers
                           ' queued on standard input.
                           AnsweringPMCurve("PMCurve1", 2, Sub() Handler(model, "Button11_Click"))
                       End Using
                       Assert.NotNull(shown)
                       ' Dialog38's four results must reach the model's TextBox43 to TextBox46
                       ' unchanged.
                       Assert.Equal(shown, {model.TextBox43.Text, model.TextBox44.Text, model.TextBox45.Text, model.TextBox46.Text})
                       ' Lp = 0.08 L + 0.15 fy db = 19.2 + 11.43 in, above 0.3 fy db; rotation = (phi u - phi y) Lp.
                       Assert.Equal(lp, Val(model.TextBox42.Text), 2)
                       ' For lp = 20 and curvatures 0.0001 and 0.0011, the expected rotation is
                       ' 0.001 × 20 = 0.02, within 0.00002.
                       Assert.Equal((Val(shown(2)) - Val(shown(0))) * lp, Val(model.TextBox47.Text), 0.00002)
                       main.Dispose()
                   End Sub)
        ' This check runs after the UI work, on values captured from Dialog38.
        Assert.True(Val(shown(1)) > 0 AndAlso Val(shown(2)) > Val(shown(0)))
    End Sub

    ''' <summary>
    ''' Dialog34's run through either section dialog with a curvature limit below first yield: the
    ''' control points hold no first-yield row, and the rotations are still put into Dialog34.
    ''' </summary>
    <Fact>
    Public Sub RotationCapacityRunBelowYieldStillFillsDialog34()
        FreshDatabase()
        ' One entry is added per section type, so a dialog that never reaches Dialog34 leaves the
        ' count short.
        Dim shown As New List(Of String)
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim model = NewOneColumnBent(main, "Y1")
                       model.TextBox42.Text = "20"
                       For Each circular In {True, False}
                           ' The Dialog34 answer is deferred so the dialog is up before Button1 is
                           ' clicked. It records the first pair's slot-3 frequency from f8TextBox
                           ' and its result from TextBox8, then cancels.
                           Using answers As New ModalAnswers(Sub(d) d.BeginInvoke(Sub()
                                                                                   Dim fit = DirectCast(d, Dialog34)
                                                                                   fit.Button1.PerformClick()
                                                                                   shown.Add(fit.f8TextBox.Text & " " & fit.TextBox8.Text)
                                                                                   d.DialogResult = DialogResult.Cancel
                                                                               End Sub),
                                                             Sub(d)
                                                                 ' Both radio buttons are set on every pass, so the
                                                                 ' second iteration switches cleanly from circular to
                                                                 ' rectangular.
                                                                 DirectCast(d, Dialog37).RadioButton1.Checked = circular
                                                                 DirectCast(d, Dialog37).RadioButton2.Checked = Not circular
                                                                 d.DialogResult = DialogResult.OK
                                                             End Sub,
                                                             Sub(d)
                                                                 If circular Then
                                                                     Dim c = DirectCast(d, Dialog31)
                                                                     FillCircular(c, "0.00001")
                                                                     c.BeginInvoke(Sub() c.Button3.PerformClick())
                                                                 Else
                                                                     Dim r = DirectCast(d, Dialog36)
                                                                     ' Twenty-two controls take twenty-two values in
                                                                     ' order. Value1TextBox is what readTemp7's capping
                                                                     ' pass compares against: each cap is the smaller of
                                                                     ' 1.3 times the slot-3 peak and this value, so any
                                                                     ' peak of at least about 7.7E-06 leaves the cap as
                                                                     ' the text "0.00001".
                                                                     Fill({r.TextBox1, r.TextBox2, r.TextBox3, r.TextBox4, r.TextBox5, r.TextBox6, r.TextBox7, r.TextBox8, r.TextBox9,
                                                                           r.TextBox10, r.TextBox11, r.TextBox22, r.TextBox23, r.TextBox24, r.RHOOPDIATextBox, r.RHOOPSPATextBox,
                                                                           r.TextBox25, r.STRPERIODTextBox, r.TextBox26, r.TextBox27, r.SPLICELTTextBox, r.Value1TextBox},
                                                                          {"24", "24", "1.5", "4", "1600", "0.5", "2", "1.0", "4", "0.5", "0", "60", "0.005", "0.005",
                                                                           "0.5", "4", "60", "0.5", "29000", "0", "-1", "0.00001"})
                                                                     r.BeginInvoke(Sub() r.Button3.PerformClick())
                                                                 End If
                                                             End Sub)
                               answers.MessageAnswer = DialogResult.OK
                               ' PMCurve7 answers are queued twice for each section type, and the
                               ' loop runs the whole sequence once per type.
                               AnsweringPMCurve("PMCurve7", 2, Sub() Handler(model, "Button13_Click"))
                           End Using
                       Next
                       main.Dispose()
                   End Sub)
        Assert.Equal(2, shown.Count)
        ' readTemp7 matches frequencies as exact two-decimal text, so f8TextBox must hold exactly
        ' "10.00", followed by a space and the result.
        Assert.All(shown, Sub(s) Assert.StartsWith("10.00 ", s))
    End Sub

    ''' <summary>Dialog34 fits a cubic to seven points of plastic rotation against axial load: points
    ''' taken from a cubic give back its coefficients B0 to B3, in the model's boxes.</summary>
    <Fact>
    Public Sub RotationCapacityFitGivesTheCubicsCoefficients()
        FreshDatabase()
        ' The cubic's coefficients are B0 to B3. The fit must recover each one from seven sampled
        ' points.
        Dim b As Double() = {0.03, 0.00002, -0.0000001, 0.00000000005}
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       Dim model = NewOneColumnBent(main, "F1")
                       Using New ModalAnswers(Sub(d)
                                                  Dim fit = DirectCast(d, Dialog34)
                                                  Dim loads = {fit.TextBox1, fit.TextBox2, fit.TextBox3, fit.TextBox4, fit.TextBox5, fit.TextBox6, fit.TextBox7}
                                                  Dim rotations = {fit.TextBox8, fit.TextBox9, fit.TextBox10, fit.TextBox11, fit.TextBox12, fit.TextBox13, fit.TextBox14}
                                                  For i As Integer = 0 To 6
                                                      ' Loads run from 0 to 600 in steps of 100. At p =
                                                      ' 100 the rotation is 0.03 + 0.002 − 0.001 + 0.00005
                                                      ' = 0.03105.
                                                      Dim p As Double = 100 * i
                                                      loads(i).Text = p.ToString()
                                                      ' The "R" format writes text that parses back to the
                                                      ' same Double, so the fit sees the exact cubic
                                                      ' values.
                                                      rotations(i).Text = (b(0) + b(1) * p + b(2) * p * p + b(3) * p * p * p).ToString("R")
                                                  Next
                                                  ' Button3 is clicked directly inside the answer,
                                                  ' with no BeginInvoke, so the fit runs while
                                                  ' Dialog34 is being answered.
                                                  fit.Button3.PerformClick()
                                              End Sub)
                           Handler(model, "Button13_Click")
                       End Using
                       Dim found = {model.TextBox52, model.TextBox53, model.TextBox54, model.TextBox55}
                       For i As Integer = 0 To 3
                           ' The tolerance is 0.01% of each coefficient's size. For B3 = 5E-11,
                           ' the found value may differ by at most 5E-15.
                           Assert.Equal(b(i), Val(found(i).Text), Math.Abs(b(i)) * 0.0001)
                       Next
                       main.Dispose()
                   End Sub)
    End Sub

End Class
