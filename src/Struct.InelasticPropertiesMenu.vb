Imports Instruct.XMLClass
Imports OWC10


Partial Public Class Struct
    Inherits System.Windows.Forms.Form

#Region "Setup"

#Region "Menu Control"

    'Shows the inelastic force-deformation properties of the current frame model
    Private Sub InelasticPropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InelasticPropertiesToolStripMenuItem.Click
        ' f holds the class name of the current model's form, so each Case string must match a
        ' form name exactly. A value that matches no Case does nothing: no window is shown and the
        ' active child is left as it is. Every branch runs the same five steps and differs only in
        ' the form and the tab index.
        Select Case f
            ' Tracing one case: with f equal to "SELLEZOFlex5PDHForm" and some other form active,
            ' that form is hidden, then this form's default instance is parented, retitled, moved
            ' to its fifth tab and shown. When no child is active, as before the first window is
            ' opened, AndAlso stops at the first test and nothing is hidden.
            Case "SELLEZOFlex5PDHForm"
                ' This compares against the m_ backing field instead of the My.Forms property, so
                ' the check itself never creates a new default instance of the form. When the
                ' target form is already the active child it is not hidden first. Any other active
                ' child is hidden rather than closed, so its state is kept and it can be shown
                ' again later.
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex5PDHForm Then ActiveMdiChild.Hide()
                ' MdiParent is set before Show so the form opens inside the main window instead of
                ' as a separate top-level window. Reading the My.Forms property here creates the
                ' default instance if none exists yet.
                My.Forms.SELLEZOFlex5PDHForm.MdiParent = Me
                ' The title is always the project name, never the form's own name.
                My.Forms.SELLEZOFlex5PDHForm.Text = projectName
                ' SelectTab takes a zero-based index, so 4 selects the fifth tab. On every Flex
                ' form the inelastic properties tab is at index 4, and on every Fix form it is at
                ' index 3. If tabs are added, removed or reordered on a form, its index here has
                ' to change with it.
                My.Forms.SELLEZOFlex5PDHForm.TabControl1.SelectTab(4)
                ' Show comes last so the form first appears already parented, titled and on the
                ' right tab. It also brings back a form that an earlier command had hidden.
                My.Forms.SELLEZOFlex5PDHForm.Show()
            ' Each branch names its form in five places, the m_ field included. If a copied branch
            ' keeps an old name in one place, the wrong window is hidden or shown.
            Case "SELLEZOFlex5PHForm"
                ' If this form's default instance was never created, m_SELLEZOFlex5PHForm is
                ' Nothing, so any active child compares unequal to it and is hidden. The next line
                ' then creates the instance through My.Forms.
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex5PHForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex5PHForm.MdiParent = Me
                My.Forms.SELLEZOFlex5PHForm.Text = projectName
                ' This runs even when the form was already the active child, so a user who had
                ' moved to another tab is switched back to index 4 on every click of this menu.
                My.Forms.SELLEZOFlex5PHForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex5PHForm.Show()
            Case "SELLEZOFlex5PForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex5PForm Then ActiveMdiChild.Hide()
                ' The foundation springs handler shows this same default instance on tab index 1.
                ' Both handlers reuse the My.Forms instance and only hide the other child, so
                ' going from one menu to the other moves one window between tabs and keeps the
                ' values typed into it.
                My.Forms.SELLEZOFlex5PForm.MdiParent = Me
                My.Forms.SELLEZOFlex5PForm.Text = projectName
                My.Forms.SELLEZOFlex5PForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex5PForm.Show()
            ' The BC Flex5 cases use the same three suffixes as the SELLEZO ones, but each has its
            ' own class and its own m_ field. The active-child check therefore never treats a
            ' SELLEZO window as a BC target, or the reverse.
            Case "BCFlex5PDHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex5PDHForm Then ActiveMdiChild.Hide()
                ' A form that the user closed, rather than one hidden by these handlers, is
                ' disposed. The next My.Forms read then creates a fresh instance, so values
                ' entered before the close are not carried over.
                My.Forms.BCFlex5PDHForm.MdiParent = Me
                My.Forms.BCFlex5PDHForm.Text = projectName
                My.Forms.BCFlex5PDHForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex5PDHForm.Show()
            Case "BCFlex5PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex5PHForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex5PHForm.MdiParent = Me
                My.Forms.BCFlex5PHForm.Text = projectName
                My.Forms.BCFlex5PHForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex5PHForm.Show()
            Case "BCFlex5PForm"
                ' Only the one active child is hidden. Children that are visible but not active
                ' are left as they are, so they can still show behind the form opened here.
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex5PForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex5PForm.MdiParent = Me
                My.Forms.BCFlex5PForm.Text = projectName
                My.Forms.BCFlex5PForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex5PForm.Show()
            ' Fix forms select index 3, one lower than the Flex forms, for the same inelastic
            ' properties tab.
            Case "SELLEZOFix5PDHForm"
                ' With f equal to "SELLEZOFix5PDHForm" the index passed below is 3, which selects
                ' the fourth tab, while the Flex5 PDH form above gets 4 and its fifth tab.
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix5PDHForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix5PDHForm.MdiParent = Me
                My.Forms.SELLEZOFix5PDHForm.Text = projectName
                ' If a form has fewer tabs than the index, SelectTab throws
                ' ArgumentOutOfRangeException after the previous child was hidden and after
                ' MdiParent and Text were set, but before Show. The target then exists and is
                ' parented yet stays hidden.
                My.Forms.SELLEZOFix5PDHForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix5PDHForm.Show()
            Case "SELLEZOFix5PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix5PHForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix5PHForm.MdiParent = Me
                My.Forms.SELLEZOFix5PHForm.Text = projectName
                My.Forms.SELLEZOFix5PHForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix5PHForm.Show()
            Case "SELLEZOFix5PForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix5PForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix5PForm.MdiParent = Me
                My.Forms.SELLEZOFix5PForm.Text = projectName
                My.Forms.SELLEZOFix5PForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix5PForm.Show()
            ' The BC Fix cases use the same index 3 as the SELLEZO Fix cases. Across every case in
            ' this Select, the index follows Fix versus Flex alone, not the SELLEZO or BC prefix,
            ' the number, or the PDH, PH, P or CB suffix.
            Case "BCFix5PDHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix5PDHForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix5PDHForm.MdiParent = Me
                My.Forms.BCFix5PDHForm.Text = projectName
                My.Forms.BCFix5PDHForm.TabControl1.SelectTab(3)
                My.Forms.BCFix5PDHForm.Show()
            Case "BCFix5PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix5PHForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix5PHForm.MdiParent = Me
                My.Forms.BCFix5PHForm.Text = projectName
                My.Forms.BCFix5PHForm.TabControl1.SelectTab(3)
                ' Show on a form hidden by an earlier click makes it visible again with the inputs
                ' it held. Only the caption and tab set just before are new.
                My.Forms.BCFix5PHForm.Show()
            Case "BCFix5PForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix5PForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix5PForm.MdiParent = Me
                My.Forms.BCFix5PForm.Text = projectName
                My.Forms.BCFix5PForm.TabControl1.SelectTab(3)
                My.Forms.BCFix5PForm.Show()
            ' The Flex4 and Fix4 cases repeat the Flex5 and Fix5 ones in the same order, Flex
            ' before Fix and SELLEZO before BC, each with PDH, PH and P variants. That gives
            ' twelve cases for each of the two numbers.
            Case "SELLEZOFlex4PDHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex4PDHForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex4PDHForm.MdiParent = Me
                My.Forms.SELLEZOFlex4PDHForm.Text = projectName
                My.Forms.SELLEZOFlex4PDHForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex4PDHForm.Show()
            Case "SELLEZOFlex4PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex4PHForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex4PHForm.MdiParent = Me
                My.Forms.SELLEZOFlex4PHForm.Text = projectName
                My.Forms.SELLEZOFlex4PHForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex4PHForm.Show()
            Case "SELLEZOFlex4PForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex4PForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex4PForm.MdiParent = Me
                My.Forms.SELLEZOFlex4PForm.Text = projectName
                My.Forms.SELLEZOFlex4PForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex4PForm.Show()
            Case "BCFlex4PDHForm"
                ' With f equal to "BCFlex4PDHForm" while m_BCFlex4PDHForm is already active, this
                ' If is false and nothing is hidden. The parent is set to the same Struct again,
                ' and the window only jumps to index 4 with a refreshed caption.
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex4PDHForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex4PDHForm.MdiParent = Me
                My.Forms.BCFlex4PDHForm.Text = projectName
                My.Forms.BCFlex4PDHForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex4PDHForm.Show()
            Case "BCFlex4PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex4PHForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex4PHForm.MdiParent = Me
                My.Forms.BCFlex4PHForm.Text = projectName
                ' Which tab a shared form shows depends only on the handler clicked last, since
                ' neither handler reads the current tab before selecting its own.
                My.Forms.BCFlex4PHForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex4PHForm.Show()
            Case "BCFlex4PForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex4PForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex4PForm.MdiParent = Me
                My.Forms.BCFlex4PForm.Text = projectName
                My.Forms.BCFlex4PForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex4PForm.Show()
            Case "SELLEZOFix4PDHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix4PDHForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix4PDHForm.MdiParent = Me
                My.Forms.SELLEZOFix4PDHForm.Text = projectName
                My.Forms.SELLEZOFix4PDHForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix4PDHForm.Show()
            Case "SELLEZOFix4PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix4PHForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix4PHForm.MdiParent = Me
                My.Forms.SELLEZOFix4PHForm.Text = projectName
                My.Forms.SELLEZOFix4PHForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix4PHForm.Show()
            Case "SELLEZOFix4PForm"
                ' ActiveMdiChild is read up to three times on this line, for the Nothing test, the
                ' comparison and the Hide call. No other code runs between the reads, so all three
                ' see the same child.
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix4PForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix4PForm.MdiParent = Me
                My.Forms.SELLEZOFix4PForm.Text = projectName
                My.Forms.SELLEZOFix4PForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix4PForm.Show()
            Case "BCFix4PDHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix4PDHForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix4PDHForm.MdiParent = Me
                My.Forms.BCFix4PDHForm.Text = projectName
                My.Forms.BCFix4PDHForm.TabControl1.SelectTab(3)
                My.Forms.BCFix4PDHForm.Show()
            Case "BCFix4PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix4PHForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix4PHForm.MdiParent = Me
                My.Forms.BCFix4PHForm.Text = projectName
                ' Each Fix4 case passes 3, the same as the Fix5 and CB Fix cases. A change to the
                ' Fix forms' tab layout therefore has to be made in all twenty-four Fix cases of
                ' this Select.
                My.Forms.BCFix4PHForm.TabControl1.SelectTab(3)
                My.Forms.BCFix4PHForm.Show()
            Case "BCFix4PForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix4PForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix4PForm.MdiParent = Me
                My.Forms.BCFix4PForm.Text = projectName
                My.Forms.BCFix4PForm.TabControl1.SelectTab(3)
                My.Forms.BCFix4PForm.Show()
            ' The CB forms follow the same rule as the P forms: Fix variants select tab 3 and Flex
            ' variants select tab 4.
            Case "SELLEZOFix6CBForm"
                ' The CB cases list each number from 6 down to 1 as four cases: SELLEZOFix, BCFix,
                ' SELLEZOFlex, BCFlex. For CB forms the Fix pair comes before the Flex pair, the
                ' reverse of the P-form order above, giving twenty-four CB cases in all.
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix6CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix6CBForm.MdiParent = Me
                My.Forms.SELLEZOFix6CBForm.Text = projectName
                My.Forms.SELLEZOFix6CBForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix6CBForm.Show()
            Case "BCFix6CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix6CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix6CBForm.MdiParent = Me
                My.Forms.BCFix6CBForm.Text = projectName
                My.Forms.BCFix6CBForm.TabControl1.SelectTab(3)
                My.Forms.BCFix6CBForm.Show()
            Case "SELLEZOFlex6CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex6CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex6CBForm.MdiParent = Me
                My.Forms.SELLEZOFlex6CBForm.Text = projectName
                ' Moving f from "SELLEZOFix6CBForm" to "SELLEZOFlex6CBForm" names a different
                ' class, so the Fix window is hidden and a separate Flex instance is shown.
                ' Nothing in this handler carries values between the two.
                My.Forms.SELLEZOFlex6CBForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex6CBForm.Show()
            Case "BCFlex6CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex6CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex6CBForm.MdiParent = Me
                My.Forms.BCFlex6CBForm.Text = projectName
                My.Forms.BCFlex6CBForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex6CBForm.Show()
            Case "SELLEZOFix5CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix5CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix5CBForm.MdiParent = Me
                My.Forms.SELLEZOFix5CBForm.Text = projectName
                My.Forms.SELLEZOFix5CBForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix5CBForm.Show()
            Case "BCFix5CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix5CBForm Then ActiveMdiChild.Hide()
                ' The default instance read on each of these four lines is the same object, since
                ' nothing between them closes the form. The parent, caption and tab therefore all
                ' end up on the window that Show displays.
                My.Forms.BCFix5CBForm.MdiParent = Me
                My.Forms.BCFix5CBForm.Text = projectName
                My.Forms.BCFix5CBForm.TabControl1.SelectTab(3)
                My.Forms.BCFix5CBForm.Show()
            Case "SELLEZOFlex5CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex5CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex5CBForm.MdiParent = Me
                My.Forms.SELLEZOFlex5CBForm.Text = projectName
                My.Forms.SELLEZOFlex5CBForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex5CBForm.Show()
            Case "BCFlex5CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex5CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex5CBForm.MdiParent = Me
                My.Forms.BCFlex5CBForm.Text = projectName
                My.Forms.BCFlex5CBForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex5CBForm.Show()
            Case "SELLEZOFix4CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix4CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix4CBForm.MdiParent = Me
                My.Forms.SELLEZOFix4CBForm.Text = projectName
                My.Forms.SELLEZOFix4CBForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix4CBForm.Show()
            Case "BCFix4CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix4CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix4CBForm.MdiParent = Me
                My.Forms.BCFix4CBForm.Text = projectName
                My.Forms.BCFix4CBForm.TabControl1.SelectTab(3)
                My.Forms.BCFix4CBForm.Show()
            Case "SELLEZOFlex4CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex4CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex4CBForm.MdiParent = Me
                My.Forms.SELLEZOFlex4CBForm.Text = projectName
                ' The 4 here is a tab position, not a type code. A Flex form added to this Select
                ' needs its index checked against its own TabControl1, and the same holds for 3 on
                ' a new Fix form.
                My.Forms.SELLEZOFlex4CBForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex4CBForm.Show()
            Case "BCFlex4CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex4CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex4CBForm.MdiParent = Me
                My.Forms.BCFlex4CBForm.Text = projectName
                My.Forms.BCFlex4CBForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex4CBForm.Show()
            Case "SELLEZOFix3CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix3CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix3CBForm.MdiParent = Me
                My.Forms.SELLEZOFix3CBForm.Text = projectName
                My.Forms.SELLEZOFix3CBForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix3CBForm.Show()
            Case "BCFix3CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix3CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix3CBForm.MdiParent = Me
                My.Forms.BCFix3CBForm.Text = projectName
                My.Forms.BCFix3CBForm.TabControl1.SelectTab(3)
                My.Forms.BCFix3CBForm.Show()
            Case "SELLEZOFlex3CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex3CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex3CBForm.MdiParent = Me
                ' Text is assigned on every click, so if projectName has changed since this form
                ' was last shown, its caption catches up now. Hidden forms whose case does not run
                ' keep their older caption.
                My.Forms.SELLEZOFlex3CBForm.Text = projectName
                My.Forms.SELLEZOFlex3CBForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex3CBForm.Show()
            Case "BCFlex3CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex3CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex3CBForm.MdiParent = Me
                My.Forms.BCFlex3CBForm.Text = projectName
                My.Forms.BCFlex3CBForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex3CBForm.Show()
            Case "SELLEZOFix2CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix2CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix2CBForm.MdiParent = Me
                My.Forms.SELLEZOFix2CBForm.Text = projectName
                My.Forms.SELLEZOFix2CBForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix2CBForm.Show()
            Case "BCFix2CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix2CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix2CBForm.MdiParent = Me
                My.Forms.BCFix2CBForm.Text = projectName
                ' Like every Fix case, the Fix2 pair passes 3, so the Fix forms need at least four
                ' tabs and the Flex forms at least five for these calls to succeed.
                My.Forms.BCFix2CBForm.TabControl1.SelectTab(3)
                My.Forms.BCFix2CBForm.Show()
            Case "SELLEZOFlex2CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex2CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex2CBForm.MdiParent = Me
                My.Forms.SELLEZOFlex2CBForm.Text = projectName
                My.Forms.SELLEZOFlex2CBForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex2CBForm.Show()
            Case "BCFlex2CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex2CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex2CBForm.MdiParent = Me
                My.Forms.BCFlex2CBForm.Text = projectName
                My.Forms.BCFlex2CBForm.TabControl1.SelectTab(4)
                My.Forms.BCFlex2CBForm.Show()
            Case "SELLEZOFix1CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix1CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFix1CBForm.MdiParent = Me
                My.Forms.SELLEZOFix1CBForm.Text = projectName
                My.Forms.SELLEZOFix1CBForm.TabControl1.SelectTab(3)
                My.Forms.SELLEZOFix1CBForm.Show()
            ' With f equal to "BCFix1CBForm" and m_BCFix1CBForm not yet created, the active child,
            ' if any, is hidden. The MdiParent line then creates the form, and it is shown on its
            ' fourth tab.
            Case "BCFix1CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix1CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFix1CBForm.MdiParent = Me
                My.Forms.BCFix1CBForm.Text = projectName
                My.Forms.BCFix1CBForm.TabControl1.SelectTab(3)
                My.Forms.BCFix1CBForm.Show()
            Case "SELLEZOFlex1CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex1CBForm Then ActiveMdiChild.Hide()
                My.Forms.SELLEZOFlex1CBForm.MdiParent = Me
                My.Forms.SELLEZOFlex1CBForm.Text = projectName
                My.Forms.SELLEZOFlex1CBForm.TabControl1.SelectTab(4)
                My.Forms.SELLEZOFlex1CBForm.Show()
            Case "BCFlex1CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex1CBForm Then ActiveMdiChild.Hide()
                My.Forms.BCFlex1CBForm.MdiParent = Me
                My.Forms.BCFlex1CBForm.Text = projectName
                My.Forms.BCFlex1CBForm.TabControl1.SelectTab(4)
                ' f is only read here, never assigned, so a second click with the same f runs this
                ' branch again and ends with the same form shown on tab index 4.
                My.Forms.BCFlex1CBForm.Show()
        End Select
    End Sub

#End Region

#End Region

#Region "Analysis"

#Region "Menu Control"


#End Region

#Region "Model Class"

#End Region

#End Region

#Region "Output"

#End Region

End Class
