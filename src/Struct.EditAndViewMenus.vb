' Wires the main MDI window's Exit, Copy, Paste, toolbar and status bar menu items, plus its load
' and close events and a data file viewer. Copy and Paste act on the focused control of the active
' MDI child and move that control's whole Text through the clipboard. Closing deletes the files
' listed in Form2's two combo boxes. The viewer builds a path from Dialog17's directory box and
' projectName, then loads the file's lines into InputText.
Option Explicit On
Partial Public Class Struct
    Inherits System.Windows.Forms.Form

    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip

    ''' <summary>
    ''' Application.Exit closes every open form, so the FormClosed cleanup below also runs on this
    ''' path.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Dim ActiveS As System.Windows.Forms.Form = Me.ActiveMdiChild
        If Not ActiveS Is Nothing Then
            Try
                ' The clipboard is cleared only for the four handled control types, so Copy leaves
                ' it untouched when another kind of control has focus.
                If TypeOf ActiveS.ActiveControl Is TextBox OrElse TypeOf ActiveS.ActiveControl Is ComboBox OrElse TypeOf ActiveS.ActiveControl Is RichTextBox OrElse TypeOf ActiveS.ActiveControl Is ListBox Then System.Windows.Forms.Clipboard.Clear()

                If TypeOf ActiveS.ActiveControl Is TextBox Then
                    ' This copies the full Text, not the selection. Clipboard.SetText throws on an
                    ' empty string, so an empty box reaches the Catch after the clipboard was
                    ' already cleared.
                    System.Windows.Forms.Clipboard.SetText(ActiveS.ActiveControl.Text)
                ElseIf TypeOf ActiveS.ActiveControl Is ComboBox Then
                    System.Windows.Forms.Clipboard.SetText(ActiveS.ActiveControl.Text)
                ElseIf TypeOf ActiveS.ActiveControl Is RichTextBox Then
                    System.Windows.Forms.Clipboard.SetText(ActiveS.ActiveControl.Text)
                ElseIf TypeOf ActiveS.ActiveControl Is ListBox Then
                    System.Windows.Forms.Clipboard.SetText(ActiveS.ActiveControl.Text)
                End If

            Catch
                MessageBox.Show("Please try again.")
            End Try
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        ' There is no Nothing check here. With no active child, reading ActiveControl throws and
        ' the Catch shows its message.
        Dim ActiveS As System.Windows.Forms.Form = Me.ActiveMdiChild

        Try
            If TypeOf ActiveS.ActiveControl Is TextBox Then
                ' Paste replaces the whole Text instead of inserting at the caret. For a ListBox,
                ' setting Text selects a matching item if one exists.
                ActiveS.ActiveControl.Text = System.Windows.Forms.Clipboard.GetText
            ElseIf TypeOf ActiveS.ActiveControl Is ComboBox Then
                ActiveS.ActiveControl.Text = System.Windows.Forms.Clipboard.GetText
            ElseIf TypeOf ActiveS.ActiveControl Is RichTextBox Then
                ActiveS.ActiveControl.Text = System.Windows.Forms.Clipboard.GetText
            ElseIf TypeOf ActiveS.ActiveControl Is ListBox Then
                ActiveS.ActiveControl.Text = System.Windows.Forms.Clipboard.GetText
            End If
        Catch
            MessageBox.Show("Please try again.")
        End Try
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' Visibility mirrors the item's Checked state as it stands when the Click handler runs.
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub Struct_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim i, count1 As Integer
        Dim support1 As String

        ' Only paths that still exist are deleted, so duplicate or already removed entries are
        ' skipped without error.
        count1 = Form2.ComboBox1.Items.Count
        If count1 > 0 Then
            For i = 0 To count1 - 1
                support1 = Form2.ComboBox1.Items(i).ToString
                If System.IO.File.Exists(support1) = True Then My.Computer.FileSystem.DeleteFile(support1)
                support1 = ""
            Next
        End If

        Dim j, count2 As Integer
        Dim support2 As String

        count2 = Form2.ComboBox2.Items.Count
        If count2 > 0 Then
            For j = 0 To count2 - 1
                support2 = Form2.ComboBox2.Items(j).ToString
                If System.IO.File.Exists(support2) = True Then My.Computer.FileSystem.DeleteFile(support2)
                support2 = ""
            Next
        End If
    End Sub

    Private Sub Struct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The toolstrip and these menu items start disabled, and StartScreen opens inside this
        ' window as its first child.
        ToolStrip.Enabled = False
        ViewGeneratedDataFileToolStripMenuItem.Enabled = False
        PrintToolStripMenuItem.Enabled = False
        FundationSpringsToolStripMenuItem.Enabled = False
        StartScreen.MdiParent = Me
        StartScreen.Text = "Start"
        StartScreen.Show()
    End Sub

    Private Sub ViewGeneratedDataFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewGeneratedDataFileToolStripMenuItem.Click
        Dim filename As String
        ' For example, directory C:\Out with projectName Beam gives C:\Out\Beam.dat.
        filename = Dialog17.DirectoryTextBox.Text & "\" & projectName & ".dat"

        Try
            Using Reader As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(filename)
                ' The list is cleared only after the file opens. If opening fails, the message
                ' appears and the dialog still shows the previous contents.
                InputText.ListBox1.Items.Clear()
                Do While Reader.EndOfStream = False
                    InputText.ListBox1.Items.Add(Reader.ReadLine)
                Loop
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' The caption shows the path that was read, and ShowDialog blocks until InputText is
        ' closed.
        InputText.Text = filename
        InputText.ShowDialog()
    End Sub

End Class
