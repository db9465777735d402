' Lets the user pick a text file, then preview it or print it in small monospaced type, either
' whole or as a page range. The preview and print buttons first count the file's lines to estimate
' a page total, then hand PrintDocument1 to a dialog. PrintDocument1's BeginPrint then opens the
' class-level reader and sets the page counters, and each PrintPage call draws the next page's
' lines from that same reader. For a page range, pages before the first requested one are read and
' discarded rather than drawn, because the reader only moves forward. Page setup choices set the
' orientation used in the page estimate.
Imports System.Drawing.Printing
Imports System.IO
Public Class PrintForm
    ''' <summary>
    ''' Reader shared by BeginPrint, which reopens it for each print job, and PrintPage, which reads
    ''' from it page after page; the click handlers count lines with a separate local reader of the
    ''' same name.
    ''' </summary>
    Dim streamToPrint As StreamReader
    Private printFont As Font
    ''' <summary>
    ''' Estimated page count for the chosen file, shown as the "of" figure in each page header and
    ''' used as the upper bound of the print dialog's range.
    ''' </summary>
    Private totalPages As Integer
    ''' <summary>
    ''' Last page number to print; BeginPrint sets it to totalPages or to the dialog's ToPage.
    ''' </summary>
    Private maxPage As Integer
    ''' <summary>
    ''' Number of the page being printed, shown in the header; in a range print it starts at the
    ''' dialog's FromPage.
    ''' </summary>
    Private page As Integer
    ''' <summary>
    ''' In a range print, the page of the file the reader is currently positioned at, used to skip
    ''' the pages before page.
    ''' </summary>
    Private realPage As Integer = 1

    Private Sub PrintForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Offers two paths built from the directory box and caption of the Dialog17 form, one
        ' ending in .dat and one in Out.dat, then appends every entry of the two combo boxes on
        ' Form2, so the list follows whatever those forms hold when this form loads.
        Dim str1 As String = Dialog17.DirectoryTextBox.Text

        ComboBox1.Items.Clear()
        ComboBox1.Items.Add(str1 & "\" & Dialog17.Text & ".dat")
        ComboBox1.Items.Add(str1 & "\" & Dialog17.Text & "Out.dat")

        Dim count1, count2 As Integer
        count1 = Form2.ComboBox1.Items.Count
        For count2 = 0 To count1 - 1
            ComboBox1.Items.Add(Form2.ComboBox1.Items(count2).ToString)
        Next
        count1 = Form2.ComboBox2.Items.Count
        For count2 = 0 To count1 - 1
            ComboBox1.Items.Add(Form2.ComboBox2.Items(count2).ToString)
        Next

    End Sub


    Private Sub PrintPreviewDialog1_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only an empty choice is rejected here; a path that cannot be opened raises an exception
        ' that the Catch below shows as a message.
        If ComboBox1.Text <> "" Then
            Try
                PrintPreviewDialog1.Document = PrintDocument1
                PrintPreviewDialog1.AllowTransparency = False
                With PrintPreviewDialog1
                    .Height = 850
                    .Width = 1050
                    .AutoScroll = True
                End With
                ' Counts the file's lines with a local reader so the preview can show a page
                ' total; this reader is closed after counting, and BeginPrint opens its own.
                Dim streamToPrint As Object = New StreamReader(ComboBox1.Text)
                Dim count As Integer = 0
                Dim line As String = Nothing
                Do While (count >= 0)
                    line = streamToPrint.ReadLine()
                    If line Is Nothing Then
                        Exit Do
                    End If
                    count = count + 1
                Loop

                ' Rounds up to whole pages: 200 lines in portrait give 200 \ 96 = 2 with 8 left
                ' over, so 3 pages; landscape uses 69 lines per page instead. The orientation read
                ' here is the one in place before the setup dialog's page settings are assigned a
                ' few lines down.
                If PrintDocument1.DefaultPageSettings.Landscape = False Then

                    totalPages = count \ 96
                    If (count Mod 96) > 0 Then
                        totalPages = totalPages + 1
                    End If
                Else
                    totalPages = count \ 69
                    If (count Mod 69) > 0 Then
                        totalPages = totalPages + 1
                    End If
                End If

                streamToPrint.Close()
                PrintPreviewDialog1.Document = PrintDocument1
                printFont = New Font("Courier New", 6)
                page = 1
                maxPage = totalPages

                PrintDocument1.PrinterSettings.PrinterName = _
                      PageSetupDialog1.PrinterSettings.PrinterName
                PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings

                ' Forces a whole-document preview, so BeginPrint takes its all-pages branch and
                ' numbers pages from 1.
                PrintDocument1.PrinterSettings.PrintRange = PrintRange.AllPages

                ' Showing the preview runs BeginPrint and the PrintPage calls on PrintDocument1 to
                ' render the pages.
                PrintPreviewDialog1.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Finally
                ' The local reader declared inside Try is out of scope here, so this closes the
                ' class-level reader that BeginPrint opened for the preview.
                If streamToPrint IsNot Nothing Then
                    streamToPrint.Close()
                End If
            End Try
        Else
            MsgBox("                      Please Choose a File Name to be Printed!                  ", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim result As DialogResult = PageSetupDialog1.ShowDialog()
        PageSetupDialog1.Document = PrintDocument1
        ' If the result is OK then use the chosen page settings.
        If result = DialogResult.OK Then
            ' Copying the settings on OK makes the next preview or print use the chosen
            ' orientation both in the page estimate and in the margins that PrintPage lays lines
            ' out in.
            PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.Text <> "" Then
            Try
                ' Initialize the PrintDialog and PrintDocument objects. 
                PrintDialog1.Document = PrintDocument1
                ' Same line count and rounding as the preview, so the dialog can offer pages 1 to
                ' totalPages.
                Dim streamToPrint As Object = New StreamReader(ComboBox1.Text)
                Dim count As Integer = 0
                Dim line As String = Nothing
                Do While (count >= 0)
                    line = streamToPrint.ReadLine()
                    If line Is Nothing Then
                        Exit Do
                    End If
                    count = count + 1
                Loop

                If PrintDocument1.DefaultPageSettings.Landscape = False Then

                    totalPages = count \ 96
                    If (count Mod 96) > 0 Then
                        totalPages = totalPages + 1
                    End If
                Else
                    totalPages = count \ 69
                    If (count Mod 69) > 0 Then
                        totalPages = totalPages + 1
                    End If
                End If

                streamToPrint.Close()

                ' With the document attached, the dialog shows and edits the document's own
                ' printer settings, so these bounds set the page range the user can pick from.
                PrintDialog1.AllowSomePages = True
                PrintDocument1.PrinterSettings.MinimumPage = 1
                PrintDocument1.PrinterSettings.MaximumPage = totalPages
                PrintDocument1.PrinterSettings.FromPage = 1
                PrintDocument1.PrinterSettings.ToPage = totalPages

                ' Allow the user to choose a page range.
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    'CHANGE THE FONT TO ANYTHING YOU WANT - 10 POINT FONTS WORK WELL AT 8.5 X 11
                    printFont = New Font("Courier New", 6)
                    ' Copies the dialog's choices, including any page range, onto the document
                    ' before Print raises BeginPrint and one PrintPage call per page.
                    PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
                    PrintDocument1.Print()
                    Me.Close()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Finally
                ' As in the preview handler, this closes the class-level reader left open by the
                ' print job.
                If streamToPrint IsNot Nothing Then
                    streamToPrint.Close()
                End If
            End Try
        Else
            MsgBox("                      Please Choose a File Name to be Printed!                  ", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, _
        ByVal e As System.Drawing.Printing.PrintEventArgs) _
        Handles PrintDocument1.BeginPrint
        'CHANGE THE FONT TO ANYTHING YOU WANT - 10 POINT FONTS WORK WELL AT 8.5 X 11
        printFont = New Font("Courier New", 6)
        ' Closes any reader left from an earlier job, so each job starts reading at the file's
        ' first line.
        If streamToPrint IsNot Nothing Then
            streamToPrint.Close()
        End If
        ' Range print: page starts at the requested first page while realPage starts at 1, so
        ' PrintPage reads forward through the skipped pages; FromPage on the document's settings
        ' is then set back to 1.
        If PrintDialog1.PrinterSettings.PrintRange = PrintRange.SomePages Then
            realPage = 1
            page = PrintDocument1.PrinterSettings.FromPage
            maxPage = PrintDocument1.PrinterSettings.ToPage
            PrintDocument1.PrinterSettings.FromPage = 1
            streamToPrint = New StreamReader(ComboBox1.Text)
        End If
        ' A whole-file print, which the preview forces, numbers pages from 1 up to the estimated
        ' total.
        If PrintDocument1.PrinterSettings.PrintRange = PrintRange.AllPages Then
            page = 1
            maxPage = totalPages
            streamToPrint = New StreamReader(ComboBox1.Text)
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles PrintDocument1.PrintPage
        Dim moreLines As Integer = 0
        Dim linesPerPage As Single = 0
        Dim yPosExact As Single = 0
        Dim xPos As Single = e.MarginBounds.Left
        Dim topMargin As Single = e.MarginBounds.Top
        Dim line As String = Nothing

        ' Calculate the number of lines per page.
        linesPerPage = e.MarginBounds.Height / _
           printFont.GetHeight(e.Graphics)


        ' Each call continues from wherever the reader stopped on the previous page.
        If PrintDocument1.PrinterSettings.PrintRange = PrintRange.AllPages Then
            ' Print each line of the file.
            Do While moreLines < linesPerPage
                line = streamToPrint.ReadLine()

                If line Is Nothing Then
                    Exit Do
                End If

                ' Calculate the position in the file and print.
                yPosExact = topMargin + (moreLines * _
                   printFont.GetHeight(e.Graphics))
                e.Graphics.DrawString(line, printFont, _
                   Brushes.Black, xPos, yPosExact, New StringFormat)
                ' Increment the number of lines printed.
                moreLines += 1
            Loop

            ' Print the page number at the top so you ' have some sort of reference for the pages.
            Dim pnFont As New Font("Courier New", 6)
            ' The header is drawn near the page's top-left corner with totalPages from the click
            ' handler's fixed-lines estimate, not from linesPerPage, so the two figures are worked
            ' out independently.
            e.Graphics.DrawString("Page " & page.ToString & _
               " of " & totalPages.ToString, pnFont, _
               Brushes.Black, 1, 1)
            pnFont.Dispose()


            ' A last line that is not null means the page filled before the file ended, so another
            ' page is requested; if the file ends exactly at a page boundary, the next call finds
            ' no line and prints only its header.
            If Not (line Is Nothing) Then
                e.HasMorePages = True
                page = page + 1
            Else
                e.HasMorePages = False
            End If

        End If
        ' The For bounds are fixed on entry, so with realPage 1 and page 3 the loop reads pages 1
        ' and 2 without drawing, raising realPage to 3, then draws page 3; later calls run a
        ' single pass because realPage equals page.
        If PrintDocument1.PrinterSettings.PrintRange = PrintRange.SomePages Then


            Dim x As Integer

            For x = realPage To page
                Do While moreLines < linesPerPage
                    line = streamToPrint.ReadLine()

                    If line Is Nothing Then
                        Exit Do
                    End If
                    ' Calculate the position in the file and print.
                    If page = realPage Then
                        yPosExact = topMargin + (moreLines * printFont.GetHeight(e.Graphics))
                        e.Graphics.DrawString(line, printFont, Brushes.Black, xPos, yPosExact, New StringFormat)
                    End If
                    moreLines += 1
                Loop
                ' Resets the line count so each pass consumes exactly one page's worth of lines.
                moreLines = 0
                If Not realPage = page Then
                    realPage = realPage + 1
                End If
            Next
            Dim pnFont As New Font("Courier New", 6)
            e.Graphics.DrawString("Page " & page.ToString & _
               " of " & totalPages.ToString, pnFont, _
               Brushes.Black, 1, 1)
            pnFont.Dispose()

            page = page + 1
            ' Stops after maxPage, the dialog's ToPage, even if the file has more lines; reaching
            ' the end of the file earlier does not stop the job, and the remaining pages get only
            ' a header.
            e.HasMorePages = page <= maxPage
            ' Keeps realPage in step with page, so the next call's loop runs once.
            realPage = realPage + 1


        End If
    End Sub

    ''' <summary>
    ''' Decides whether another page follows from the page counter alone and draws nothing. With
    ''' FromPage 2 and ToPage 4, the first call moves page from 1 to 2 and then to 3, the second
    ''' moves it to 4, and the third stops and sets page back to 1.
    ''' </summary>
    Private Sub docTest(ByVal sender As Object, _
                ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        If (e.PageSettings.PrinterSettings.PrintRange = Printing.PrintRange.SomePages) _
            AndAlso (page = 1) Then
            page = e.PageSettings.PrinterSettings.FromPage
        End If

        If (page >= e.PageSettings.PrinterSettings.MaximumPage) _
           OrElse (e.PageSettings.PrinterSettings.PrintRange = _
                         Printing.PrintRange.SomePages _
                   AndAlso e.PageSettings.PrinterSettings.ToPage <= page) Then

            e.HasMorePages = False
            page = 1
        Else
            e.HasMorePages = True
            page = page + 1
        End If
    End Sub

    ''' <summary>
    ''' Prints lines wrapped to the margin width, moving down by each line's measured height so that
    ''' a wrapped line takes several rows; it reads from the shared reader and font that BeginPrint
    ''' prepares.
    ''' </summary>
    Private Sub test_PrintPage(ByVal sender As Object, _
                               ByVal ev As PrintPageEventArgs)
        Dim yPos As Single = 0
        Dim xPos As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim line As String = Nothing
        Dim stringSize As New SizeF

        yPos = topMargin
        ' Keeps drawing while the next line would start above the bottom margin.
        Do While yPos < ev.MarginBounds.Top + ev.MarginBounds.Size.Height
            line = streamToPrint.ReadLine()
            Dim myFormat As StringFormat = StringFormat.GenericTypographic
            ' Set the text alignment for this StringFormat to left align
            myFormat.Alignment = StringAlignment.Near
            ' Set the vertical alignment for this StringFormat to top align
            myFormat.LineAlignment = StringAlignment.Near
            ' Set flags so that only complete lines are included in the string
            ' (up to the bottom of the text display region) and wrapped on entire words
            myFormat.FormatFlags = StringFormatFlags.LineLimit
            myFormat.Trimming = StringTrimming.Word
            ' Stop printing when there are no more lines to print.
            If line Is Nothing Then
                Exit Do
            End If
            ' A blank line is drawn as one space so it still measures a line's height and pushes
            ' yPos down.
            If line.Equals("") Then
                line = " "
            End If

            stringSize = ev.Graphics.MeasureString(line, printFont, _
                     New SizeF(ev.MarginBounds.Size.Width, ev.MarginBounds.Size.Height), myFormat)

            ev.Graphics.DrawString(line, printFont, Brushes.Black, _
                     New RectangleF(xPos, yPos, _
                     ev.MarginBounds.Size.Width, ev.MarginBounds.Size.Height), myFormat)

            yPos = yPos + stringSize.Height
        Loop

        ' Check to see if there are more lines to print.
        If Not (line Is Nothing) Then
            ' More lines means print another page.
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub

End Class
