Option Strict Off
Option Explicit On

Imports System
Imports System.Security
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports OWC10

Partial Public Class Struct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the design form named by f inside this MDI window, switched to the elastic properties
    ''' tab, with the project name as its caption. Each case repeats the same five steps. A new form
    ''' type needs its own case here, because a value of f that matches no case does nothing and
    ''' raises no error.
    ''' </summary>
    Private Sub ElasticPropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElasticPropertiesToolStripMenuItem.Click
        ' f holds the form's class name as a string and is compared with the literal in each case.
        ' A renamed form class must also be renamed in its case label, and the value stored in f
        ' must match that label exactly.
        Select Case f
            Case Is = "SELLEZOFlex5PDHForm"
                ' This compares with the My.Forms backing field m_SELLEZOFlex5PDHForm, not the default
                ' instance property, so it tests identity without creating the form. The active
                ' child is hidden only when it is a different form, so the target itself is never
                ' hidden. Child windows that are open but not active stay as they are.
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PDHForm Then Me.ActiveMdiChild.Hide()
                ' Using the default instance creates the form if none exists yet or if it was
                ' disposed. Setting MdiParent before Show makes the form open inside this window,
                ' not as a separate top-level window.
                SELLEZOFlex5PDHForm.MdiParent = Me
                ' The caption is reset on every call, so a changed projectName appears the next
                ' time this menu item is used.
                SELLEZOFlex5PDHForm.Text = projectName
                ' Tab indices are zero based. All Flex forms select index 3, the fourth tab, and
                ' all Fix forms select index 2, the third tab. SelectTab throws
                ' ArgumentOutOfRangeException if the form has fewer tabs than that, so a new
                ' form's case must use the index that fits its own tab layout.
                SELLEZOFlex5PDHForm.TabControl1.SelectTab(3)
                ' The tab is selected before Show, so the form first appears on that tab and not
                ' on the one it showed last. If an earlier switch hid the form, Show brings back
                ' the same instance, since hiding does not dispose it.
                SELLEZOFlex5PDHForm.Show()
            ' Cases are tried from the top, and only the first label equal to f runs. No two
            ' labels in this Select are equal, so each click opens at most one form, and the order
            ' of the cases does not change which form that is.
            Case Is = "SELLEZOFlex5PHForm"
                ' A child hidden here stays in MdiChildren. The delete menu's For Each over
                ' MdiChildren therefore still finds and closes it, so hiding takes a form out of
                ' view without removing it from this window.
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PHForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex5PHForm.MdiParent = Me
                ' projectName is the same field that the delete menu sets from its list and that
                ' the data file viewer joins into its .dat path. The caption therefore shows
                ' whichever name any of them set last.
                SELLEZOFlex5PHForm.Text = projectName
                ' Only Fix or Flex in the label decides the index. The prefix, the digit and the
                ' P, PH, PDH or CB ending do not, so SELLEZOFlex5PHForm gets 3 and BCFix5PHForm
                ' gets 2.
                SELLEZOFlex5PHForm.TabControl1.SelectTab(3)
                ' No menu or toolbar item is touched here. ToolStrip and the items that
                ' Struct_Load and the delete menu disable keep their state after the form appears.
                SELLEZOFlex5PHForm.Show()
            Case Is = "SELLEZOFlex5PForm"
                ' When StartScreen is the active child, this test hides it. Struct_Load and the
                ' delete menu each call StartScreen.Show, which makes it visible again.
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PForm Then Me.ActiveMdiChild.Hide()
                ' The delete menu closes every child before listing projects, and Close disposes a
                ' form shown this way. After a delete, this default instance is therefore a fresh
                ' form, and values typed into the old one are gone. A form that was only hidden by
                ' this menu keeps them.
                SELLEZOFlex5PForm.MdiParent = Me
                SELLEZOFlex5PForm.Text = projectName
                SELLEZOFlex5PForm.TabControl1.SelectTab(3)
                SELLEZOFlex5PForm.Show()
            ' The BC cases repeat the SELLEZO cases step for step, with only the form changed. An
            ' edit to the five steps has to be made in both groups, and in every Fix and Flex
            ' block below.
            Case Is = "BCFlex5PDHForm"
                ' Until this form has been created, its backing field is Nothing. The Is test is
                ' then false for any active child, so whatever child is active gets hidden.
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex5PDHForm Then Me.ActiveMdiChild.Hide()
                BCFlex5PDHForm.MdiParent = Me
                BCFlex5PDHForm.Text = projectName
                ' Worked case: for f = "BCFlex5PDHForm", the three SELLEZO Flex labels above do
                ' not match and this one does. TabControl1 then moves to index 3, its fourth tab,
                ' before the form is shown.
                BCFlex5PDHForm.TabControl1.SelectTab(3)
                BCFlex5PDHForm.Show()
            Case Is = "BCFlex5PHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex5PHForm Then Me.ActiveMdiChild.Hide()
                BCFlex5PHForm.MdiParent = Me
                BCFlex5PHForm.Text = projectName
                BCFlex5PHForm.TabControl1.SelectTab(3)
                BCFlex5PHForm.Show()
            Case Is = "BCFlex5PForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex5PForm Then Me.ActiveMdiChild.Hide()
                BCFlex5PForm.MdiParent = Me
                BCFlex5PForm.Text = projectName
                BCFlex5PForm.TabControl1.SelectTab(3)
                ' Show returns at once and control leaves the Select, so no later label is tested
                ' on this click.
                BCFlex5PForm.Show()
            ' Fix forms from here on select tab index 2, while the Flex forms above select index
            ' 3.
            Case Is = "SELLEZOFix5PDHForm"
                ' f = "SELLEZOFix5PDHForm" passes the six 5P Flex labels and matches here, the
                ' seventh label tested.
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix5PDHForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix5PDHForm.MdiParent = Me
                SELLEZOFix5PDHForm.Text = projectName
                ' If TabControl1 had only two tabs, this line would throw. The active child would
                ' already be hidden and the caption already set, but nothing new would be shown,
                ' and the exception is not caught in this handler.
                SELLEZOFix5PDHForm.TabControl1.SelectTab(2)
                SELLEZOFix5PDHForm.Show()
            Case Is = "SELLEZOFix5PHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix5PHForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix5PHForm.MdiParent = Me
                SELLEZOFix5PHForm.Text = projectName
                SELLEZOFix5PHForm.TabControl1.SelectTab(2)
                SELLEZOFix5PHForm.Show()
            Case Is = "SELLEZOFix5PForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix5PForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix5PForm.MdiParent = Me
                SELLEZOFix5PForm.Text = projectName
                SELLEZOFix5PForm.TabControl1.SelectTab(2)
                SELLEZOFix5PForm.Show()
            ' The BC Fix group mirrors the SELLEZO Fix group above, in the same order: PDH, PH,
            ' then P.
            Case Is = "BCFix5PDHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix5PDHForm Then Me.ActiveMdiChild.Hide()
                BCFix5PDHForm.MdiParent = Me
                BCFix5PDHForm.Text = projectName
                BCFix5PDHForm.TabControl1.SelectTab(2)
                BCFix5PDHForm.Show()
            Case Is = "BCFix5PHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix5PHForm Then Me.ActiveMdiChild.Hide()
                BCFix5PHForm.MdiParent = Me
                BCFix5PHForm.Text = projectName
                BCFix5PHForm.TabControl1.SelectTab(2)
                BCFix5PHForm.Show()
            Case Is = "BCFix5PForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix5PForm Then Me.ActiveMdiChild.Hide()
                BCFix5PForm.MdiParent = Me
                BCFix5PForm.Text = projectName
                BCFix5PForm.TabControl1.SelectTab(2)
                ' Each case ends in Show, not ShowDialog, so the handler returns at once and the
                ' menus stay usable while the form is open. This differs from the data file
                ' viewer, which is modal.
                BCFix5PForm.Show()
            ' The 4P block repeats the twelve 5P labels with 4 in place of 5. The order is the
            ' same and so is the index for each label: six Flex labels at 3, then six Fix labels
            ' at 2.
            Case Is = "SELLEZOFlex4PDHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PDHForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex4PDHForm.MdiParent = Me
                SELLEZOFlex4PDHForm.Text = projectName
                SELLEZOFlex4PDHForm.TabControl1.SelectTab(3)
                SELLEZOFlex4PDHForm.Show()
            Case Is = "SELLEZOFlex4PHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PHForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex4PHForm.MdiParent = Me
                SELLEZOFlex4PHForm.Text = projectName
                SELLEZOFlex4PHForm.TabControl1.SelectTab(3)
                SELLEZOFlex4PHForm.Show()
            Case Is = "SELLEZOFlex4PForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex4PForm.MdiParent = Me
                SELLEZOFlex4PForm.Text = projectName
                SELLEZOFlex4PForm.TabControl1.SelectTab(3)
                SELLEZOFlex4PForm.Show()
            ' When BCFlex4PDHForm is already the active child, nothing is hidden and the steps
            ' below run again on the visible form. The caption is rewritten and the view jumps to
            ' index 3, even if the user had moved to another tab.
            Case Is = "BCFlex4PDHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex4PDHForm Then Me.ActiveMdiChild.Hide()
                BCFlex4PDHForm.MdiParent = Me
                BCFlex4PDHForm.Text = projectName
                BCFlex4PDHForm.TabControl1.SelectTab(3)
                BCFlex4PDHForm.Show()
            Case Is = "BCFlex4PHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex4PHForm Then Me.ActiveMdiChild.Hide()
                BCFlex4PHForm.MdiParent = Me
                BCFlex4PHForm.Text = projectName
                BCFlex4PHForm.TabControl1.SelectTab(3)
                BCFlex4PHForm.Show()
            Case Is = "BCFlex4PForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex4PForm Then Me.ActiveMdiChild.Hide()
                BCFlex4PForm.MdiParent = Me
                BCFlex4PForm.Text = projectName
                BCFlex4PForm.TabControl1.SelectTab(3)
                BCFlex4PForm.Show()
            Case Is = "SELLEZOFix4PDHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix4PDHForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix4PDHForm.MdiParent = Me
                SELLEZOFix4PDHForm.Text = projectName
                ' For a Fix form, tabs 0 to 2 are enough for this line. A Flex form needs tabs 0
                ' to 3.
                SELLEZOFix4PDHForm.TabControl1.SelectTab(2)
                SELLEZOFix4PDHForm.Show()
            Case Is = "SELLEZOFix4PHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix4PHForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix4PHForm.MdiParent = Me
                SELLEZOFix4PHForm.Text = projectName
                SELLEZOFix4PHForm.TabControl1.SelectTab(2)
                SELLEZOFix4PHForm.Show()
            Case Is = "SELLEZOFix4PForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix4PForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix4PForm.MdiParent = Me
                SELLEZOFix4PForm.Text = projectName
                SELLEZOFix4PForm.TabControl1.SelectTab(2)
                SELLEZOFix4PForm.Show()
            Case Is = "BCFix4PDHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix4PDHForm Then Me.ActiveMdiChild.Hide()
                BCFix4PDHForm.MdiParent = Me
                BCFix4PDHForm.Text = projectName
                BCFix4PDHForm.TabControl1.SelectTab(2)
                BCFix4PDHForm.Show()
            Case Is = "BCFix4PHForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix4PHForm Then Me.ActiveMdiChild.Hide()
                BCFix4PHForm.MdiParent = Me
                BCFix4PHForm.Text = projectName
                BCFix4PHForm.TabControl1.SelectTab(2)
                BCFix4PHForm.Show()
            ' This is the last P label. Every label below names a CB form.
            Case Is = "BCFix4PForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix4PForm Then Me.ActiveMdiChild.Hide()
                BCFix4PForm.MdiParent = Me
                BCFix4PForm.Text = projectName
                BCFix4PForm.TabControl1.SelectTab(2)
                BCFix4PForm.Show()
            ' The CB forms follow the same rule as the P forms: Fix selects index 2 and Flex
            ' selects index 3.
            Case Is = "SELLEZOFix6CBForm"
                ' The CB block is ordered by digit, from 6 down to 1. Each digit has four labels:
                ' SELLEZO Fix, BC Fix, SELLEZO Flex, then BC Flex. In the P blocks, by contrast,
                ' each digit lists its six Flex labels before its six Fix labels.
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix6CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix6CBForm.MdiParent = Me
                SELLEZOFix6CBForm.Text = projectName
                ' Worked case: f = "SELLEZOFix6CBForm" is the 25th label tested. It passes all 24
                ' P labels, matches here and selects index 2.
                SELLEZOFix6CBForm.TabControl1.SelectTab(2)
                SELLEZOFix6CBForm.Show()
            Case Is = "BCFix6CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix6CBForm Then Me.ActiveMdiChild.Hide()
                BCFix6CBForm.MdiParent = Me
                BCFix6CBForm.Text = projectName
                BCFix6CBForm.TabControl1.SelectTab(2)
                BCFix6CBForm.Show()
            ' SELLEZOFlex6CBForm takes index 3 because it is a Flex form, even though it follows
            ' two Fix cases. Where a case sits has no effect on its index.
            Case Is = "SELLEZOFlex6CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex6CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex6CBForm.MdiParent = Me
                SELLEZOFlex6CBForm.Text = projectName
                SELLEZOFlex6CBForm.TabControl1.SelectTab(3)
                SELLEZOFlex6CBForm.Show()
            Case Is = "BCFlex6CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex6CBForm Then Me.ActiveMdiChild.Hide()
                BCFlex6CBForm.MdiParent = Me
                BCFlex6CBForm.Text = projectName
                BCFlex6CBForm.TabControl1.SelectTab(3)
                BCFlex6CBForm.Show()
            ' SELLEZOFix5CBForm is a different form from SELLEZOFix5PForm, with its own backing
            ' field and default instance. Opening one leaves the other alone, except that it is
            ' hidden if it was the active child.
            Case Is = "SELLEZOFix5CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix5CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix5CBForm.MdiParent = Me
                SELLEZOFix5CBForm.Text = projectName
                SELLEZOFix5CBForm.TabControl1.SelectTab(2)
                SELLEZOFix5CBForm.Show()
            Case Is = "BCFix5CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix5CBForm Then Me.ActiveMdiChild.Hide()
                BCFix5CBForm.MdiParent = Me
                BCFix5CBForm.Text = projectName
                BCFix5CBForm.TabControl1.SelectTab(2)
                BCFix5CBForm.Show()
            ' Worked case: f = "SELLEZOFlex5CBForm" leads to SelectTab(3), so the form opens on
            ' its fourth tab, the same position that SELLEZOFlex5PForm opens on.
            Case Is = "SELLEZOFlex5CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex5CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex5CBForm.MdiParent = Me
                SELLEZOFlex5CBForm.Text = projectName
                SELLEZOFlex5CBForm.TabControl1.SelectTab(3)
                SELLEZOFlex5CBForm.Show()
            Case Is = "BCFlex5CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex5CBForm Then Me.ActiveMdiChild.Hide()
                BCFlex5CBForm.MdiParent = Me
                BCFlex5CBForm.Text = projectName
                BCFlex5CBForm.TabControl1.SelectTab(3)
                BCFlex5CBForm.Show()
            ' From here down, each group of four follows the 6CB and 5CB groups with only the
            ' digit changed. Per digit, the indices run 2, 2, 3, 3.
            Case Is = "SELLEZOFix4CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix4CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix4CBForm.MdiParent = Me
                SELLEZOFix4CBForm.Text = projectName
                SELLEZOFix4CBForm.TabControl1.SelectTab(2)
                SELLEZOFix4CBForm.Show()
            Case Is = "BCFix4CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix4CBForm Then Me.ActiveMdiChild.Hide()
                BCFix4CBForm.MdiParent = Me
                BCFix4CBForm.Text = projectName
                BCFix4CBForm.TabControl1.SelectTab(2)
                BCFix4CBForm.Show()
            Case Is = "SELLEZOFlex4CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex4CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex4CBForm.MdiParent = Me
                SELLEZOFlex4CBForm.Text = projectName
                SELLEZOFlex4CBForm.TabControl1.SelectTab(3)
                SELLEZOFlex4CBForm.Show()
            Case Is = "BCFlex4CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex4CBForm Then Me.ActiveMdiChild.Hide()
                BCFlex4CBForm.MdiParent = Me
                BCFlex4CBForm.Text = projectName
                BCFlex4CBForm.TabControl1.SelectTab(3)
                BCFlex4CBForm.Show()
            ' The 3CB, 2CB and 1CB groups have no P counterparts among these labels, since the P
            ' blocks cover only the digits 5 and 4.
            Case Is = "SELLEZOFix3CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix3CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix3CBForm.MdiParent = Me
                SELLEZOFix3CBForm.Text = projectName
                SELLEZOFix3CBForm.TabControl1.SelectTab(2)
                SELLEZOFix3CBForm.Show()
            Case Is = "BCFix3CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix3CBForm Then Me.ActiveMdiChild.Hide()
                BCFix3CBForm.MdiParent = Me
                BCFix3CBForm.Text = projectName
                BCFix3CBForm.TabControl1.SelectTab(2)
                BCFix3CBForm.Show()
            Case Is = "SELLEZOFlex3CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex3CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex3CBForm.MdiParent = Me
                SELLEZOFlex3CBForm.Text = projectName
                SELLEZOFlex3CBForm.TabControl1.SelectTab(3)
                SELLEZOFlex3CBForm.Show()
            Case Is = "BCFlex3CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex3CBForm Then Me.ActiveMdiChild.Hide()
                BCFlex3CBForm.MdiParent = Me
                BCFlex3CBForm.Text = projectName
                BCFlex3CBForm.TabControl1.SelectTab(3)
                BCFlex3CBForm.Show()
            Case Is = "SELLEZOFix2CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix2CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix2CBForm.MdiParent = Me
                SELLEZOFix2CBForm.Text = projectName
                SELLEZOFix2CBForm.TabControl1.SelectTab(2)
                SELLEZOFix2CBForm.Show()
            Case Is = "BCFix2CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix2CBForm Then Me.ActiveMdiChild.Hide()
                BCFix2CBForm.MdiParent = Me
                BCFix2CBForm.Text = projectName
                BCFix2CBForm.TabControl1.SelectTab(2)
                BCFix2CBForm.Show()
            ' The identity test is made per form. If BCFlex2CBForm is active when f names
            ' SELLEZOFlex2CBForm, the BC form is hidden even though it shares the digit and the
            ' Flex group.
            Case Is = "SELLEZOFlex2CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex2CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex2CBForm.MdiParent = Me
                SELLEZOFlex2CBForm.Text = projectName
                SELLEZOFlex2CBForm.TabControl1.SelectTab(3)
                SELLEZOFlex2CBForm.Show()
            Case Is = "BCFlex2CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex2CBForm Then Me.ActiveMdiChild.Hide()
                BCFlex2CBForm.MdiParent = Me
                BCFlex2CBForm.Text = projectName
                BCFlex2CBForm.TabControl1.SelectTab(3)
                BCFlex2CBForm.Show()
            ' This Select holds 48 labels: 24 P labels and 24 CB labels. Half are Flex forms that
            ' select index 3, and half are Fix forms that select index 2.
            Case Is = "SELLEZOFix1CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFix1CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFix1CBForm.MdiParent = Me
                SELLEZOFix1CBForm.Text = projectName
                SELLEZOFix1CBForm.TabControl1.SelectTab(2)
                SELLEZOFix1CBForm.Show()
            Case Is = "BCFix1CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFix1CBForm Then Me.ActiveMdiChild.Hide()
                BCFix1CBForm.MdiParent = Me
                BCFix1CBForm.Text = projectName
                BCFix1CBForm.TabControl1.SelectTab(2)
                BCFix1CBForm.Show()
            Case Is = "SELLEZOFlex1CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_SELLEZOFlex1CBForm Then Me.ActiveMdiChild.Hide()
                SELLEZOFlex1CBForm.MdiParent = Me
                SELLEZOFlex1CBForm.Text = projectName
                SELLEZOFlex1CBForm.TabControl1.SelectTab(3)
                SELLEZOFlex1CBForm.Show()
            ' Like every case here, this one sets the caption from projectName and nothing else.
            ' Two forms opened for one project therefore get the same caption, and only f tells
            ' them apart here.
            Case Is = "BCFlex1CBForm"
                If Me.ActiveMdiChild IsNot Nothing AndAlso Not Me.ActiveMdiChild Is My.Forms.m_BCFlex1CBForm Then Me.ActiveMdiChild.Hide()
                BCFlex1CBForm.MdiParent = Me
                BCFlex1CBForm.Text = projectName
                BCFlex1CBForm.TabControl1.SelectTab(3)
                ' This is the final label, and only End Select follows. The handler keeps no
                ' record of which form it opened, so the next click decides again from f alone.
                BCFlex1CBForm.Show()
        End Select
    End Sub
End Class
