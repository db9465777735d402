Imports Microsoft.Office.Interop
Imports System


Partial Public Class Struct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings the structural dimensions tab of the current configuration form to the front inside
    ''' this window. The form is chosen by the name held in f, and every Case below follows one
    ''' pattern. If the form is already the active child, only its tab changes. Otherwise the active
    ''' child is hidden and the chosen form is parented here, titled, set to its first tab and
    ''' shown.
    ''' </summary>
    Private Sub StructuralDimensionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StructuralDimensionsToolStripMenuItem.Click
        ' f must hold one of the exact form names in the Case labels below. There is no Case Else,
        ' so an unmatched value, including Nothing, leaves the window unchanged.
        Select Case f
            ' Each label must stay paired with the form its body uses, because f is compared only
            ' as text and nothing ties the string to a form type. A new starter form needs its own
            ' Case copied from this block, with every form reference in it changed.
            Case Is = "SELLEZOFlex5PDHForm"
                ' This compares against the m_ backing field of My.Forms, which is read without
                ' creating the default instance. The bare form name used below goes through the
                ' My.Forms property, which builds a new instance when none exists or the old one
                ' was disposed. This test is therefore simply false for a form that has not been
                ' created yet.
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PDHForm Then
                    ' The form is already in front, so only its tab changes. It is not re-parented
                    ' or retitled, so its current caption is kept.
                    SELLEZOFlex5PDHForm.TabControl1.SelectTab(0)
                End If
                ' This is a separate If rather than an Else. The block above does not change
                ' ActiveMdiChild, so exactly one of the two blocks runs.
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PDHForm Then
                    ' Hide rather than Close leaves the previous child undisposed, so its My.Forms
                    ' default instance and the values entered in it are kept. When no MDI child
                    ' is active there is nothing to hide.
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    ' MdiParent has to be set before Show, or the form would open as a separate
                    ' top-level window instead of inside this one. Using the bare form name
                    ' creates the default instance here if it was never made or was disposed.
                    SELLEZOFlex5PDHForm.MdiParent = Me
                    ' The title is rewritten on every switch, so it follows the current
                    ' projectName rather than the value present when the form was first shown.
                    SELLEZOFlex5PDHForm.Text = projectName
                    ' Tab index 0 is the structural dimensions tab this command returns to.
                    ' Selecting it before Show means the form appears already on that page.
                    ' Reordering the tabs in the designer changes which page this command opens.
                    SELLEZOFlex5PDHForm.TabControl1.SelectTab(0)
                    ' Showing a form that was hidden earlier brings back the same instance with
                    ' its earlier contents, now as a child of this window.
                    SELLEZOFlex5PDHForm.Show()
                End If
            ' Under VB's default Option Compare Binary these string labels match case-sensitively,
            ' so a value such as "sellezoflex5phform" falls through every Case and the click does
            ' nothing. A project-level Option Compare Text would make the match case-insensitive.
            ' Whatever code assigns f has to produce the exact spelling used in these labels.
            Case Is = "SELLEZOFlex5PHForm"
                ' Is compares object references, not contents, so this branch is taken only for
                ' the My.Forms default instance. If other code built a second SELLEZOFlex5PHForm
                ' with New and made it the active child, this test is False. That instance is then
                ' hidden below, and the default instance is shown in its place.
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PHForm Then
                    SELLEZOFlex5PHForm.TabControl1.SelectTab(0)
                End If
                ' When no child is active and SELLEZOFlex5PHForm has never been created,
                ' ActiveMdiChild and m_SELLEZOFlex5PHForm are both Nothing. The test above is then
                ' True, and the bare name inside it creates the default instance. That makes this
                ' test True as well, so on that first click both blocks run and the form is
                ' parented, titled and shown.
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PHForm Then
                    ' Hide only makes the outgoing form invisible. Unlike Close, it raises neither
                    ' FormClosing nor FormClosed, so any handling the outgoing form attaches to
                    ' those events does not run when the user switches forms through this command.
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFlex5PHForm.MdiParent = Me
                    ' On the first Show of a new instance, WinForms raises the form's Load event
                    ' during Show, after this title and the tab choice are applied. Anything
                    ' SELLEZOFlex5PHForm's Load handler, if it has one, assigns to Text or the
                    ' selected tab therefore overrides these values on that first display.
                    SELLEZOFlex5PHForm.Text = projectName
                    SELLEZOFlex5PHForm.TabControl1.SelectTab(0)
                    SELLEZOFlex5PHForm.Show()
                End If
            ' Select Case tests the labels from top to bottom and runs only the first match. If
            ' the same string ever appeared in two labels, the later block could never run, and
            ' the click would go to the earlier form with no error.
            Case Is = "SELLEZOFlex5PForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PForm Then
                    SELLEZOFlex5PForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    ' WinForms raises an ArgumentException when MdiParent is set to a form that is
                    ' not an MDI container. This line, like its counterpart in every Case,
                    ' therefore relies on IsMdiContainer being True for this window by the time
                    ' the menu can be clicked.
                    SELLEZOFlex5PForm.MdiParent = Me
                    SELLEZOFlex5PForm.Text = projectName
                    SELLEZOFlex5PForm.TabControl1.SelectTab(0)
                    SELLEZOFlex5PForm.Show()
                End If
            Case Is = "BCFlex5PDHForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex5PDHForm Then
                    BCFlex5PDHForm.TabControl1.SelectTab(0)
                End If
                ' The form shown is decided by f alone, not by what is on screen. Example:
                ' SELLEZOFix5PForm is in front and f holds "BCFlex5PDHForm". This test is True, so
                ' SELLEZOFix5PForm is hidden and BCFlex5PDHForm is parented, titled, set to tab 0
                ' and shown.
                If Not ActiveMdiChild Is My.Forms.m_BCFlex5PDHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex5PDHForm.MdiParent = Me
                    BCFlex5PDHForm.Text = projectName
                    BCFlex5PDHForm.TabControl1.SelectTab(0)
                    ' Showing an MDI child activates it, so after this line BCFlex5PDHForm is the
                    ' ActiveMdiChild. A second click with f unchanged then matches the first If of
                    ' this Case and only resets the tab, without hiding or re-showing anything.
                    BCFlex5PDHForm.Show()
                End If
            Case Is = "BCFlex5PHForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex5PHForm Then
                    BCFlex5PHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex5PHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex5PHForm.MdiParent = Me
                    BCFlex5PHForm.Text = projectName
                    BCFlex5PHForm.TabControl1.SelectTab(0)
                    ' Load is raised only on an instance's first display. When this Show brings
                    ' back a BCFlex5PHForm hidden by an earlier switch, no Load handler runs
                    ' afterwards, and the title and tab just set are what the user sees.
                    BCFlex5PHForm.Show()
                End If
            Case Is = "BCFlex5PForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex5PForm Then
                    BCFlex5PForm.TabControl1.SelectTab(0)
                End If
                ' Worked case for a form the user has closed. Close disposes a non-modal MDI
                ' child, but m_BCFlex5PForm still refers to that disposed object, which is no
                ' longer the active child. This test is then True, the bare name on the following
                ' lines builds a fresh instance, and the values typed into the closed one are
                ' gone.
                If Not ActiveMdiChild Is My.Forms.m_BCFlex5PForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex5PForm.MdiParent = Me
                    BCFlex5PForm.Text = projectName
                    BCFlex5PForm.TabControl1.SelectTab(0)
                    BCFlex5PForm.Show()
                End If
            Case Is = "SELLEZOFix5PDHForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix5PDHForm Then
                    SELLEZOFix5PDHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix5PDHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix5PDHForm.MdiParent = Me
                    SELLEZOFix5PDHForm.Text = projectName
                    ' Both SelectTab calls in a Case must name the same index. Suppose only this
                    ' call were changed to 1. SELLEZOFix5PDHForm would then open on page 1 after a
                    ' switch from another form, but on page 0 after a repeat click while it is
                    ' already in front.
                    SELLEZOFix5PDHForm.TabControl1.SelectTab(0)
                    SELLEZOFix5PDHForm.Show()
                End If
            Case Is = "SELLEZOFix5PHForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix5PHForm Then
                    SELLEZOFix5PHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix5PHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix5PHForm.MdiParent = Me
                    ' While an MDI child is maximized, WinForms shows its Text in the parent's
                    ' title bar next to the parent's own caption. The projectName written here can
                    ' therefore also appear in this window's title while SELLEZOFix5PHForm is
                    ' maximized.
                    SELLEZOFix5PHForm.Text = projectName
                    SELLEZOFix5PHForm.TabControl1.SelectTab(0)
                    SELLEZOFix5PHForm.Show()
                End If
            Case Is = "SELLEZOFix5PForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix5PForm Then
                    SELLEZOFix5PForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix5PForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix5PForm.MdiParent = Me
                    SELLEZOFix5PForm.Text = projectName
                    SELLEZOFix5PForm.TabControl1.SelectTab(0)
                    SELLEZOFix5PForm.Show()
                End If
            Case Is = "BCFix5PDHForm"
                ' My.Forms keeps a separate set of default instances for each thread. This
                ' comparison and the bare names below refer to the instances of the UI thread that
                ' raises this Click, so a default instance created on another thread is a
                ' different object and would never match here.
                If ActiveMdiChild Is My.Forms.m_BCFix5PDHForm Then
                    BCFix5PDHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix5PDHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    ' The bare name is read through the My.Forms property, so BCFix5PDHForm's
                    ' constructor, including InitializeComponent, runs on this line if no live
                    ' instance exists yet. If that constructor throws, the handler stops after the
                    ' previous child was already hidden: that child stays hidden and nothing new
                    ' is shown.
                    BCFix5PDHForm.MdiParent = Me
                    BCFix5PDHForm.Text = projectName
                    BCFix5PDHForm.TabControl1.SelectTab(0)
                    BCFix5PDHForm.Show()
                End If
            Case Is = "BCFix5PHForm"
                If ActiveMdiChild Is My.Forms.m_BCFix5PHForm Then
                    BCFix5PHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix5PHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix5PHForm.MdiParent = Me
                    BCFix5PHForm.Text = projectName
                    BCFix5PHForm.TabControl1.SelectTab(0)
                    BCFix5PHForm.Show()
                End If
            Case Is = "BCFix5PForm"
                If ActiveMdiChild Is My.Forms.m_BCFix5PForm Then
                    BCFix5PForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix5PForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix5PForm.MdiParent = Me
                    BCFix5PForm.Text = projectName
                    BCFix5PForm.TabControl1.SelectTab(0)
                    BCFix5PForm.Show()
                End If
            Case Is = "SELLEZOFlex4PDHForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PDHForm Then
                    SELLEZOFlex4PDHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PDHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFlex4PDHForm.MdiParent = Me
                    SELLEZOFlex4PDHForm.Text = projectName
                    ' A form that has never been shown has no window handle for TabControl1 yet.
                    ' The TabControl keeps the requested index and applies it when the handle is
                    ' created during Show, which is why this call still takes effect before the
                    ' first Show.
                    SELLEZOFlex4PDHForm.TabControl1.SelectTab(0)
                    SELLEZOFlex4PDHForm.Show()
                End If
            Case Is = "SELLEZOFlex4PHForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PHForm Then
                    ' On the form already in front, SelectTab(0) changes the page only if another
                    ' tab is current. The TabControl raises SelectedIndexChanged only when the
                    ' index actually changes, so a repeat click while tab 0 is showing raises no
                    ' SelectedIndexChanged on SELLEZOFlex4PHForm.
                    SELLEZOFlex4PHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFlex4PHForm.MdiParent = Me
                    SELLEZOFlex4PHForm.Text = projectName
                    SELLEZOFlex4PHForm.TabControl1.SelectTab(0)
                    SELLEZOFlex4PHForm.Show()
                End If
            Case Is = "SELLEZOFlex4PForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PForm Then
                    SELLEZOFlex4PForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    ' For a form hidden by an earlier switch, MdiParent already equals Me, so
                    ' assigning it again keeps the same parent. The assignment only matters for an
                    ' instance that has not been parented yet, such as a new or re-created one.
                    SELLEZOFlex4PForm.MdiParent = Me
                    SELLEZOFlex4PForm.Text = projectName
                    SELLEZOFlex4PForm.TabControl1.SelectTab(0)
                    SELLEZOFlex4PForm.Show()
                End If
            Case Is = "BCFlex4PDHForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex4PDHForm Then
                    BCFlex4PDHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex4PDHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex4PDHForm.MdiParent = Me
                    BCFlex4PDHForm.Text = projectName
                    BCFlex4PDHForm.TabControl1.SelectTab(0)
                    BCFlex4PDHForm.Show()
                End If
            Case Is = "BCFlex4PHForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex4PHForm Then
                    BCFlex4PHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex4PHForm Then
                    ' ActiveMdiChild can be any child of this window, not only a form listed in
                    ' this Select Case. Whatever child is in front, including one opened by
                    ' another command, is hidden before BCFlex4PHForm takes its place.
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex4PHForm.MdiParent = Me
                    BCFlex4PHForm.Text = projectName
                    BCFlex4PHForm.TabControl1.SelectTab(0)
                    BCFlex4PHForm.Show()
                End If
            Case Is = "BCFlex4PForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex4PForm Then
                    BCFlex4PForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex4PForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex4PForm.MdiParent = Me
                    BCFlex4PForm.Text = projectName
                    BCFlex4PForm.TabControl1.SelectTab(0)
                    ' Round trip: with f = "BCFlex4PForm" and SELLEZOFix4PForm in front, the
                    ' second If hides SELLEZOFix4PForm and this line brings BCFlex4PForm up. Once
                    ' f names SELLEZOFix4PForm again, BCFlex4PForm is hidden in turn and
                    ' SELLEZOFix4PForm returns with its entries, since neither default instance
                    ' was disposed.
                    BCFlex4PForm.Show()
                End If
            Case Is = "SELLEZOFix4PDHForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix4PDHForm Then
                    SELLEZOFix4PDHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix4PDHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix4PDHForm.MdiParent = Me
                    SELLEZOFix4PDHForm.Text = projectName
                    SELLEZOFix4PDHForm.TabControl1.SelectTab(0)
                    SELLEZOFix4PDHForm.Show()
                End If
            Case Is = "SELLEZOFix4PHForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix4PHForm Then
                    SELLEZOFix4PHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix4PHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix4PHForm.MdiParent = Me
                    SELLEZOFix4PHForm.Text = projectName
                    SELLEZOFix4PHForm.TabControl1.SelectTab(0)
                    SELLEZOFix4PHForm.Show()
                End If
            Case Is = "SELLEZOFix4PForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix4PForm Then
                    ' Example: the first click shows SELLEZOFix4PForm on tab 0, and the user moves
                    ' to another page and types. A second click with f unchanged lands here and
                    ' returns to tab 0. What was typed on every page stays, because nothing in
                    ' this Case clears controls.
                    SELLEZOFix4PForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix4PForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix4PForm.MdiParent = Me
                    SELLEZOFix4PForm.Text = projectName
                    SELLEZOFix4PForm.TabControl1.SelectTab(0)
                    SELLEZOFix4PForm.Show()
                End If
            Case Is = "BCFix4PDHForm"
                If ActiveMdiChild Is My.Forms.m_BCFix4PDHForm Then
                    BCFix4PDHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix4PDHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix4PDHForm.MdiParent = Me
                    BCFix4PDHForm.Text = projectName
                    ' SelectTab(0) raises ArgumentOutOfRangeException when the TabControl has no
                    ' pages. Each form listed here must therefore keep at least one page in
                    ' TabControl1, and the same holds for the matching call in the already-active
                    ' branch.
                    BCFix4PDHForm.TabControl1.SelectTab(0)
                    BCFix4PDHForm.Show()
                End If
            Case Is = "BCFix4PHForm"
                If ActiveMdiChild Is My.Forms.m_BCFix4PHForm Then
                    BCFix4PHForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix4PHForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix4PHForm.MdiParent = Me
                    BCFix4PHForm.Text = projectName
                    BCFix4PHForm.TabControl1.SelectTab(0)
                    BCFix4PHForm.Show()
                End If
            Case Is = "BCFix4PForm"
                If ActiveMdiChild Is My.Forms.m_BCFix4PForm Then
                    BCFix4PForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix4PForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix4PForm.MdiParent = Me
                    BCFix4PForm.Text = projectName
                    BCFix4PForm.TabControl1.SelectTab(0)
                    BCFix4PForm.Show()
                End If
            Case Is = "SELLEZOFix6CBForm"
                ' The m_ field compared here and the bare name below exist because My.Forms
                ' provides default instances only for forms with a parameterless constructor.
                ' Giving SELLEZOFix6CBForm only constructors that take arguments would remove
                ' both, and this Case would no longer compile.
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix6CBForm Then
                    SELLEZOFix6CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix6CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix6CBForm.MdiParent = Me
                    SELLEZOFix6CBForm.Text = projectName
                    SELLEZOFix6CBForm.TabControl1.SelectTab(0)
                    SELLEZOFix6CBForm.Show()
                End If
            Case Is = "SELLEZOFlex6CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex6CBForm Then
                    SELLEZOFlex6CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex6CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFlex6CBForm.MdiParent = Me
                    SELLEZOFlex6CBForm.Text = projectName
                    SELLEZOFlex6CBForm.TabControl1.SelectTab(0)
                    SELLEZOFlex6CBForm.Show()
                End If
            Case Is = "BCFix6CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFix6CBForm Then
                    BCFix6CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix6CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix6CBForm.MdiParent = Me
                    BCFix6CBForm.Text = projectName
                    ' Each Case reaches into its form's TabControl1 by name, so the control must
                    ' keep that name and stay accessible from this class, as the designer's
                    ' default Friend field is. Renaming it on BCFix6CBForm breaks the build of
                    ' this Case only.
                    BCFix6CBForm.TabControl1.SelectTab(0)
                    BCFix6CBForm.Show()
                End If
            Case Is = "BCFlex6CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex6CBForm Then
                    BCFlex6CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex6CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex6CBForm.MdiParent = Me
                    BCFlex6CBForm.Text = projectName
                    BCFlex6CBForm.TabControl1.SelectTab(0)
                    BCFlex6CBForm.Show()
                End If
            Case Is = "SELLEZOFix5CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix5CBForm Then
                    SELLEZOFix5CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix5CBForm Then
                    ' An outgoing child is hidden rather than closed. Every form in this list that
                    ' has been shown therefore stays alive as a hidden child of this window, with
                    ' its controls and entries, until something closes it, so memory grows with
                    ' each distinct form the user visits.
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix5CBForm.MdiParent = Me
                    SELLEZOFix5CBForm.Text = projectName
                    SELLEZOFix5CBForm.TabControl1.SelectTab(0)
                    SELLEZOFix5CBForm.Show()
                End If
            Case Is = "SELLEZOFlex5CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex5CBForm Then
                    SELLEZOFlex5CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex5CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFlex5CBForm.MdiParent = Me
                    SELLEZOFlex5CBForm.Text = projectName
                    SELLEZOFlex5CBForm.TabControl1.SelectTab(0)
                    SELLEZOFlex5CBForm.Show()
                End If
            Case Is = "BCFix5CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFix5CBForm Then
                    BCFix5CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix5CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix5CBForm.MdiParent = Me
                    BCFix5CBForm.Text = projectName
                    BCFix5CBForm.TabControl1.SelectTab(0)
                    BCFix5CBForm.Show()
                End If
            Case Is = "BCFlex5CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex5CBForm Then
                    BCFlex5CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex5CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex5CBForm.MdiParent = Me
                    BCFlex5CBForm.Text = projectName
                    BCFlex5CBForm.TabControl1.SelectTab(0)
                    BCFlex5CBForm.Show()
                End If
            Case Is = "SELLEZOFix4CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix4CBForm Then
                    SELLEZOFix4CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix4CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix4CBForm.MdiParent = Me
                    SELLEZOFix4CBForm.Text = projectName
                    SELLEZOFix4CBForm.TabControl1.SelectTab(0)
                    SELLEZOFix4CBForm.Show()
                End If
            Case Is = "SELLEZOFlex4CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex4CBForm Then
                    SELLEZOFlex4CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex4CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFlex4CBForm.MdiParent = Me
                    SELLEZOFlex4CBForm.Text = projectName
                    SELLEZOFlex4CBForm.TabControl1.SelectTab(0)
                    SELLEZOFlex4CBForm.Show()
                End If
            Case Is = "BCFix4CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFix4CBForm Then
                    BCFix4CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix4CBForm Then
                    ' Hiding the active child may let WinForms activate another visible child, so
                    ' ActiveMdiChild can change after this line. The remaining lines of the block
                    ' never read it again, and Show at the end makes BCFix4CBForm the active
                    ' child.
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix4CBForm.MdiParent = Me
                    BCFix4CBForm.Text = projectName
                    BCFix4CBForm.TabControl1.SelectTab(0)
                    BCFix4CBForm.Show()
                End If
            Case Is = "BCFlex4CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex4CBForm Then
                    BCFlex4CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex4CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex4CBForm.MdiParent = Me
                    BCFlex4CBForm.Text = projectName
                    BCFlex4CBForm.TabControl1.SelectTab(0)
                    BCFlex4CBForm.Show()
                End If
            ' ToolStripMenuItem raises Click for a mouse click, for its shortcut key and for
            ' PerformClick. Code elsewhere can therefore reach this Case for SELLEZOFix3CBForm by
            ' setting f and calling StructuralDimensionsToolStripMenuItem.PerformClick.
            Case Is = "SELLEZOFix3CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix3CBForm Then
                    SELLEZOFix3CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix3CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix3CBForm.MdiParent = Me
                    SELLEZOFix3CBForm.Text = projectName
                    SELLEZOFix3CBForm.TabControl1.SelectTab(0)
                    SELLEZOFix3CBForm.Show()
                End If
            Case Is = "SELLEZOFlex3CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex3CBForm Then
                    SELLEZOFlex3CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex3CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFlex3CBForm.MdiParent = Me
                    SELLEZOFlex3CBForm.Text = projectName
                    SELLEZOFlex3CBForm.TabControl1.SelectTab(0)
                    SELLEZOFlex3CBForm.Show()
                End If
            Case Is = "BCFix3CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFix3CBForm Then
                    BCFix3CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix3CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix3CBForm.MdiParent = Me
                    BCFix3CBForm.Text = projectName
                    BCFix3CBForm.TabControl1.SelectTab(0)
                    BCFix3CBForm.Show()
                End If
            Case Is = "BCFlex3CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex3CBForm Then
                    BCFlex3CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex3CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex3CBForm.MdiParent = Me
                    BCFlex3CBForm.Text = projectName
                    BCFlex3CBForm.TabControl1.SelectTab(0)
                    BCFlex3CBForm.Show()
                End If
            ' Case Is = "SELLEZOFix2CBForm" is the same test as Case "SELLEZOFix2CBForm". f is
            ' read once when the Select Case starts, so a change to f made while a block runs, for
            ' example by a handler that Show triggers, does not switch to another Case during this
            ' click.
            Case Is = "SELLEZOFix2CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix2CBForm Then
                    SELLEZOFix2CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix2CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix2CBForm.MdiParent = Me
                    SELLEZOFix2CBForm.Text = projectName
                    SELLEZOFix2CBForm.TabControl1.SelectTab(0)
                    SELLEZOFix2CBForm.Show()
                End If
            Case Is = "SELLEZOFlex2CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex2CBForm Then
                    SELLEZOFlex2CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex2CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFlex2CBForm.MdiParent = Me
                    SELLEZOFlex2CBForm.Text = projectName
                    SELLEZOFlex2CBForm.TabControl1.SelectTab(0)
                    ' Show must stay the non-modal call. A form that has an MdiParent cannot be
                    ' shown with ShowDialog, which raises InvalidOperationException for it.
                    SELLEZOFlex2CBForm.Show()
                End If
            Case Is = "BCFix2CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFix2CBForm Then
                    BCFix2CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix2CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix2CBForm.MdiParent = Me
                    BCFix2CBForm.Text = projectName
                    BCFix2CBForm.TabControl1.SelectTab(0)
                    BCFix2CBForm.Show()
                End If
            Case Is = "BCFlex2CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex2CBForm Then
                    BCFlex2CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex2CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex2CBForm.MdiParent = Me
                    BCFlex2CBForm.Text = projectName
                    BCFlex2CBForm.TabControl1.SelectTab(0)
                    BCFlex2CBForm.Show()
                End If
            Case Is = "SELLEZOFix1CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFix1CBForm Then
                    SELLEZOFix1CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFix1CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFix1CBForm.MdiParent = Me
                    SELLEZOFix1CBForm.Text = projectName
                    SELLEZOFix1CBForm.TabControl1.SelectTab(0)
                    SELLEZOFix1CBForm.Show()
                End If
            Case Is = "SELLEZOFlex1CBForm"
                If ActiveMdiChild Is My.Forms.m_SELLEZOFlex1CBForm Then
                    SELLEZOFlex1CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_SELLEZOFlex1CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    SELLEZOFlex1CBForm.MdiParent = Me
                    SELLEZOFlex1CBForm.Text = projectName
                    SELLEZOFlex1CBForm.TabControl1.SelectTab(0)
                    SELLEZOFlex1CBForm.Show()
                End If
            Case Is = "BCFix1CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFix1CBForm Then
                    BCFix1CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFix1CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFix1CBForm.MdiParent = Me
                    BCFix1CBForm.Text = projectName
                    BCFix1CBForm.TabControl1.SelectTab(0)
                    BCFix1CBForm.Show()
                End If
            ' VB's Select Case never falls through, so after this last block, as after every
            ' other, control leaves the Select and the handler ends. A click touches at most two
            ' forms: the hidden outgoing child and the one f names.
            Case Is = "BCFlex1CBForm"
                If ActiveMdiChild Is My.Forms.m_BCFlex1CBForm Then
                    BCFlex1CBForm.TabControl1.SelectTab(0)
                End If
                If Not ActiveMdiChild Is My.Forms.m_BCFlex1CBForm Then
                    If ActiveMdiChild IsNot Nothing Then ActiveMdiChild.Hide()
                    BCFlex1CBForm.MdiParent = Me
                    BCFlex1CBForm.Text = projectName
                    BCFlex1CBForm.TabControl1.SelectTab(0)
                    BCFlex1CBForm.Show()
                End If
        End Select
    End Sub

End Class
