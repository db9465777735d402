Imports Microsoft.Office.Interop.Owc11
Imports Microsoft.Office.Interop.owc10
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class Struct
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Routes the dead-load command to whichever calculation form f names. Each branch
   ''' hides the other active child, docks the chosen form in this window, titles it with the
   ''' project name and opens it on its load tab. Every branch follows the same steps, so a change
   ''' to one branch normally belongs in all of them.
   ''' </summary>
   Private Sub DeadLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeadLoadToolStripMenuItem.Click

      ' The Case strings must match the values stored in f exactly. There is no Case
      ' Else, so an unknown or empty value does nothing: no form is shown and no child is hidden.
      Select Case f
         ' Select Case runs only the first Case whose string equals f and never falls through to
         ' the next one. Each of the 48 strings in this block appears once, so the order of the
         ' branches does not affect which form opens. A repeated string would leave its later
         ' branch unreachable.
         Case "SELLEZOFlex5PDHForm"
            ' This compares against the My.Forms backing field (m_ prefix), not the
            ' default-instance property. Reading the property would create the form just to make
            ' the comparison. If no child is active, Hide is skipped.
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex5PDHForm Then
               ' Hide keeps the other form's instance and its entered values, so showing that form
               ' again later picks up where it left off. Close would discard them.
               ActiveMdiChild.Hide()
            End If
            ' MdiParent is set before Show so the form opens inside the main window, not as a
            ' separate top-level window. Setting it again on a form that is already docked here
            ' changes nothing.
            SELLEZOFlex5PDHForm.MdiParent = Me
            ' The title is reassigned on every click, so a project renamed since the form was last
            ' shown appears in its caption.
            SELLEZOFlex5PDHForm.Text = projectName
            ' SelectTab is zero-based, so 2 is the third tab. Every Flex form uses 2 and every Fix
            ' form uses 1, because the load input tab sits one place later on the Flex layouts.
            ' TabControl1 must have at least 3 tabs here, or SelectTab throws
            ' ArgumentOutOfRangeException.
            SELLEZOFlex5PDHForm.TabControl1.SelectTab(2)
            ' The unqualified form name is the VB default instance, which is created on first use.
            ' Repeated clicks reuse that one form rather than opening copies. The tab is selected
            ' before Show so the form appears already on the load tab.
            SELLEZOFlex5PDHForm.Show()

         ' Trace with f = "SELLEZOFlex5PHForm" while SELLEZOFlex5PDHForm is the active child: the
         ' test below is true, so SELLEZOFlex5PDHForm is hidden with its inputs. This form is then
         ' docked, captioned and opened on index 2.
         Case "SELLEZOFlex5PHForm"
            ' The m_ field stays Nothing until the form is first used, so on the very first click
            ' the IsNot test is true for any active child, which is then hidden.
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex5PHForm Then
               ActiveMdiChild.Hide()
            End If
            ' This assignment needs Struct to be an MDI container. Setting MdiParent to a form
            ' that is not one throws ArgumentException before anything is shown.
            SELLEZOFlex5PHForm.MdiParent = Me
            ' Only the form being opened gets the new caption. Forms hidden by earlier clicks keep
            ' the project name they had when last shown, until a branch here opens them again.
            SELLEZOFlex5PHForm.Text = projectName
            ' If this form is already the active child, nothing is hidden, but this call still
            ' moves it back to the third tab. Clicking the menu again therefore pulls the user off
            ' whatever tab they were working on.
            SELLEZOFlex5PHForm.TabControl1.SelectTab(2)
            ' If SelectTab above throws, this Show never runs. By then the previously active child
            ' has already been hidden, so it stays hidden and this form stays unshown.
            SELLEZOFlex5PHForm.Show()
         ' With f = "SELLEZOFlex5PForm", the test hides whatever other child is active, including
         ' a CB form or one of the 4P forms, because it excludes only this form itself.
         Case "SELLEZOFlex5PForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex5PForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex5PForm.MdiParent = Me
            SELLEZOFlex5PForm.Text = projectName
            SELLEZOFlex5PForm.TabControl1.SelectTab(2)
            ' Show raises the form's Load event only the first time an instance is shown. The
            ' caption and tab above are reapplied on every click, while anything done in Load runs
            ' once per instance.
            SELLEZOFlex5PForm.Show()


         ' The BC branches repeat the SELLEZO ones for their own form types. Each type has its own
         ' default instance, so values entered on a SELLEZO form are not carried over to its BC
         ' counterpart by this code.
         Case "BCFlex5PDHForm"
            ' This test must come before Show below. Once the chosen form is shown it becomes the
            ' active child, and the form that was active before could no longer be found here to
            ' hide.
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex5PDHForm Then
               ' Only the active child is hidden. A child that was shown earlier but is not active
               ' at the moment of the click stays visible behind the newly docked form.
               ActiveMdiChild.Hide()
            End If
            BCFlex5PDHForm.MdiParent = Me
            BCFlex5PDHForm.Text = projectName
            BCFlex5PDHForm.TabControl1.SelectTab(2)
            ' Worked case: f = "BCFlex5PDHForm" with no child active skips Hide, creates the form
            ' on first use through My.Forms, selects index 2 and shows it.
            BCFlex5PDHForm.Show()

         Case "BCFlex5PHForm"
            ' A form the user closed, rather than one hidden here, has been disposed. The My.Forms
            ' property then builds a new instance on its next use, so that form reopens with its
            ' inputs reset and its m_ field pointing at the new object.
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex5PHForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex5PHForm.MdiParent = Me
            BCFlex5PHForm.Text = projectName
            BCFlex5PHForm.TabControl1.SelectTab(2)
            BCFlex5PHForm.Show()
         ' BCFlex5PForm ends the six Flex 5P branches, and each of the six passes 2 to SelectTab.
         Case "BCFlex5PForm"
            ' The comparison is by reference, so only the default instance is spared. A second
            ' BCFlex5PForm object created elsewhere with New would count as a different form and
            ' be hidden.
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex5PForm Then
               ActiveMdiChild.Hide()
            End If
            ' Each form type used here needs a parameterless constructor, since My.Forms supplies
            ' a default instance and its m_ field only for such forms. Adding constructor
            ' parameters would break this branch.
            BCFlex5PForm.MdiParent = Me
            BCFlex5PForm.Text = projectName
            BCFlex5PForm.TabControl1.SelectTab(2)
            BCFlex5PForm.Show()


         ' Fix forms open on index 1, the second tab. Their TabControl1 needs at least 2 tabs.
         Case "SELLEZOFix5PDHForm"
            ' For f = "SELLEZOFix5PDHForm" the steps match the Flex branches above. Only the index
            ' passed to SelectTab changes, from 2 to 1.
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix5PDHForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix5PDHForm.MdiParent = Me
            SELLEZOFix5PDHForm.Text = projectName
            ' Index 1 on a Fix form plays the same part as index 2 on a Flex form. Moving the load
            ' tab on one family's forms means changing every branch of that family here.
            SELLEZOFix5PDHForm.TabControl1.SelectTab(1)
            SELLEZOFix5PDHForm.Show()

         Case "SELLEZOFix5PHForm"
            ' The active child need not be a calculation form. The Start screen is also a child of
            ' this window, and a click here hides it like any other.
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix5PHForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix5PHForm.MdiParent = Me
            SELLEZOFix5PHForm.Text = projectName
            SELLEZOFix5PHForm.TabControl1.SelectTab(1)
            SELLEZOFix5PHForm.Show()
         ' The six Fix 5P branches, three SELLEZO and three BC, each open on index 1. This one and
         ' BCFix5PForm below are the last of the 5P group.
         Case "SELLEZOFix5PForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix5PForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix5PForm.MdiParent = Me
            SELLEZOFix5PForm.Text = projectName
            SELLEZOFix5PForm.TabControl1.SelectTab(1)
            SELLEZOFix5PForm.Show()


         Case "BCFix5PDHForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix5PDHForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix5PDHForm.MdiParent = Me
            BCFix5PDHForm.Text = projectName
            BCFix5PDHForm.TabControl1.SelectTab(1)
            BCFix5PDHForm.Show()


         ' Worked case: f = "BCFix5PHForm" while BCFix5PHForm itself is active makes the test
         ' false. Nothing is hidden, and the form is re-captioned and returned to its second tab.
         Case "BCFix5PHForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix5PHForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix5PHForm.MdiParent = Me
            BCFix5PHForm.Text = projectName
            BCFix5PHForm.TabControl1.SelectTab(1)
            BCFix5PHForm.Show()
         Case "BCFix5PForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix5PForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix5PForm.MdiParent = Me
            BCFix5PForm.Text = projectName
            BCFix5PForm.TabControl1.SelectTab(1)
            BCFix5PForm.Show()


         ' The 4P group repeats the 5P pattern: Flex cases select tab 2 and Fix cases select tab
         ' 1.
         Case "SELLEZOFlex4PDHForm"
            ' The 4P branches use their own form types and m_ fields, separate from the 5P ones.
            ' Switching between a 4P and a 5P form hides one and shows the other, like any pair
            ' above.
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex4PDHForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex4PDHForm.MdiParent = Me
            SELLEZOFlex4PDHForm.Text = projectName
            SELLEZOFlex4PDHForm.TabControl1.SelectTab(2)
            SELLEZOFlex4PDHForm.Show()

         Case "SELLEZOFlex4PHForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex4PHForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex4PHForm.MdiParent = Me
            SELLEZOFlex4PHForm.Text = projectName
            SELLEZOFlex4PHForm.TabControl1.SelectTab(2)
            SELLEZOFlex4PHForm.Show()
         Case "SELLEZOFlex4PForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex4PForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex4PForm.MdiParent = Me
            SELLEZOFlex4PForm.Text = projectName
            SELLEZOFlex4PForm.TabControl1.SelectTab(2)
            SELLEZOFlex4PForm.Show()

         Case "BCFlex4PDHForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex4PDHForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex4PDHForm.MdiParent = Me
            BCFlex4PDHForm.Text = projectName
            BCFlex4PDHForm.TabControl1.SelectTab(2)
            BCFlex4PDHForm.Show()

         Case "BCFlex4PHForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex4PHForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex4PHForm.MdiParent = Me
            BCFlex4PHForm.Text = projectName
            BCFlex4PHForm.TabControl1.SelectTab(2)
            BCFlex4PHForm.Show()
         Case "BCFlex4PForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex4PForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex4PForm.MdiParent = Me
            BCFlex4PForm.Text = projectName
            BCFlex4PForm.TabControl1.SelectTab(2)
            BCFlex4PForm.Show()


         ' The Fix 4P branches from here to BCFix4PForm select index 1. Traced with f =
         ' "SELLEZOFix4PDHForm", the branch docks that form, captions it with projectName and
         ' shows its second tab.
         Case "SELLEZOFix4PDHForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix4PDHForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix4PDHForm.MdiParent = Me
            SELLEZOFix4PDHForm.Text = projectName
            SELLEZOFix4PDHForm.TabControl1.SelectTab(1)
            SELLEZOFix4PDHForm.Show()


         Case "SELLEZOFix4PHForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix4PHForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix4PHForm.MdiParent = Me
            SELLEZOFix4PHForm.Text = projectName
            SELLEZOFix4PHForm.TabControl1.SelectTab(1)
            SELLEZOFix4PHForm.Show()
         Case "SELLEZOFix4PForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix4PForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix4PForm.MdiParent = Me
            SELLEZOFix4PForm.Text = projectName
            SELLEZOFix4PForm.TabControl1.SelectTab(1)
            SELLEZOFix4PForm.Show()

         Case "BCFix4PDHForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix4PDHForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix4PDHForm.MdiParent = Me
            BCFix4PDHForm.Text = projectName
            BCFix4PDHForm.TabControl1.SelectTab(1)
            BCFix4PDHForm.Show()


         ' With f = "BCFix4PHForm" while a CB form is active, the CB form is hidden but keeps its
         ' inputs, and this form opens on index 1.
         Case "BCFix4PHForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix4PHForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix4PHForm.MdiParent = Me
            BCFix4PHForm.Text = projectName
            BCFix4PHForm.TabControl1.SelectTab(1)
            BCFix4PHForm.Show()
         Case "BCFix4PForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix4PForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix4PForm.MdiParent = Me
            BCFix4PForm.Text = projectName
            BCFix4PForm.TabControl1.SelectTab(1)
            ' As the child just shown, this form is the one ActiveMdiChild returns on the next
            ' click, and that is how the next branch finds what to hide.
            BCFix4PForm.Show()

         ' The CB forms keep the same tab rule, Fix → 1 and Flex → 2, across every numbered
         ' variant. A new form added to this list needs its own Case string, its m_ field in the
         ' comparison and the tab index for its family.
         Case "SELLEZOFix6CBForm"
            ' In the CB group the four forms for each number come in the order SELLEZO Fix, BC
            ' Fix, SELLEZO Flex, BC Flex, for numbers 6 down to 1. The tab index depends only on
            ' Fix or Flex.
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix6CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix6CBForm.MdiParent = Me
            SELLEZOFix6CBForm.Text = projectName
            ' For f = "SELLEZOFix6CBForm" this passes 1, the second tab, exactly as BCFix6CBForm
            ' below does.
            SELLEZOFix6CBForm.TabControl1.SelectTab(1)
            SELLEZOFix6CBForm.Show()

         Case "BCFix6CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix6CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix6CBForm.MdiParent = Me
            BCFix6CBForm.Text = projectName
            BCFix6CBForm.TabControl1.SelectTab(1)
            BCFix6CBForm.Show()

         Case "SELLEZOFlex6CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex6CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex6CBForm.MdiParent = Me
            SELLEZOFlex6CBForm.Text = projectName
            ' For f = "SELLEZOFlex6CBForm" the third tab is opened, one place later than for
            ' SELLEZOFix6CBForm above.
            SELLEZOFlex6CBForm.TabControl1.SelectTab(2)
            SELLEZOFlex6CBForm.Show()

         Case "BCFlex6CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex6CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex6CBForm.MdiParent = Me
            BCFlex6CBForm.Text = projectName
            BCFlex6CBForm.TabControl1.SelectTab(2)
            BCFlex6CBForm.Show()

         Case "SELLEZOFix5CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix5CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix5CBForm.MdiParent = Me
            SELLEZOFix5CBForm.Text = projectName
            SELLEZOFix5CBForm.TabControl1.SelectTab(1)
            SELLEZOFix5CBForm.Show()

         Case "BCFix5CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix5CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix5CBForm.MdiParent = Me
            BCFix5CBForm.Text = projectName
            BCFix5CBForm.TabControl1.SelectTab(1)
            BCFix5CBForm.Show()

         Case "SELLEZOFlex5CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex5CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex5CBForm.MdiParent = Me
            SELLEZOFlex5CBForm.Text = projectName
            SELLEZOFlex5CBForm.TabControl1.SelectTab(2)
            SELLEZOFlex5CBForm.Show()

         Case "BCFlex5CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex5CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex5CBForm.MdiParent = Me
            BCFlex5CBForm.Text = projectName
            BCFlex5CBForm.TabControl1.SelectTab(2)
            BCFlex5CBForm.Show()


         ' The 4CB forms are separate types from the 4P forms above, each with its own m_ field.
         ' Switching between, for example, SELLEZOFix4CBForm and SELLEZOFix4PForm hides one and
         ' shows the other.
         Case "SELLEZOFix4CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix4CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix4CBForm.MdiParent = Me
            SELLEZOFix4CBForm.Text = projectName
            SELLEZOFix4CBForm.TabControl1.SelectTab(1)
            SELLEZOFix4CBForm.Show()

         Case "BCFix4CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix4CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix4CBForm.MdiParent = Me
            BCFix4CBForm.Text = projectName
            BCFix4CBForm.TabControl1.SelectTab(1)
            BCFix4CBForm.Show()

         Case "SELLEZOFlex4CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex4CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex4CBForm.MdiParent = Me
            SELLEZOFlex4CBForm.Text = projectName
            SELLEZOFlex4CBForm.TabControl1.SelectTab(2)
            SELLEZOFlex4CBForm.Show()

         Case "BCFlex4CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex4CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex4CBForm.MdiParent = Me
            BCFlex4CBForm.Text = projectName
            BCFlex4CBForm.TabControl1.SelectTab(2)
            BCFlex4CBForm.Show()

         Case "SELLEZOFix3CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix3CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix3CBForm.MdiParent = Me
            SELLEZOFix3CBForm.Text = projectName
            SELLEZOFix3CBForm.TabControl1.SelectTab(1)
            SELLEZOFix3CBForm.Show()

         Case "BCFix3CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix3CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix3CBForm.MdiParent = Me
            BCFix3CBForm.Text = projectName
            BCFix3CBForm.TabControl1.SelectTab(1)
            BCFix3CBForm.Show()

         Case "SELLEZOFlex3CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex3CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex3CBForm.MdiParent = Me
            SELLEZOFlex3CBForm.Text = projectName
            SELLEZOFlex3CBForm.TabControl1.SelectTab(2)
            SELLEZOFlex3CBForm.Show()

         Case "BCFlex3CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex3CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex3CBForm.MdiParent = Me
            BCFlex3CBForm.Text = projectName
            BCFlex3CBForm.TabControl1.SelectTab(2)
            BCFlex3CBForm.Show()

         ' The 2CB and 1CB branches below follow the same four-form order. For f = "BCFlex2CBForm"
         ' the result is index 2, and for f = "BCFix2CBForm" it is index 1.
         Case "SELLEZOFix2CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix2CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix2CBForm.MdiParent = Me
            SELLEZOFix2CBForm.Text = projectName
            SELLEZOFix2CBForm.TabControl1.SelectTab(1)
            SELLEZOFix2CBForm.Show()

         Case "BCFix2CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix2CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix2CBForm.MdiParent = Me
            BCFix2CBForm.Text = projectName
            BCFix2CBForm.TabControl1.SelectTab(1)
            BCFix2CBForm.Show()

         Case "SELLEZOFlex2CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex2CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex2CBForm.MdiParent = Me
            SELLEZOFlex2CBForm.Text = projectName
            SELLEZOFlex2CBForm.TabControl1.SelectTab(2)
            SELLEZOFlex2CBForm.Show()

         Case "BCFlex2CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex2CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex2CBForm.MdiParent = Me
            BCFlex2CBForm.Text = projectName
            BCFlex2CBForm.TabControl1.SelectTab(2)
            BCFlex2CBForm.Show()

         ' SELLEZOFix1CBForm begins the last set of four. None of the 48 branches hides more than
         ' one form per click.
         Case "SELLEZOFix1CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFix1CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFix1CBForm.MdiParent = Me
            SELLEZOFix1CBForm.Text = projectName
            SELLEZOFix1CBForm.TabControl1.SelectTab(1)
            SELLEZOFix1CBForm.Show()

         Case "BCFix1CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFix1CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFix1CBForm.MdiParent = Me
            BCFix1CBForm.Text = projectName
            BCFix1CBForm.TabControl1.SelectTab(1)
            BCFix1CBForm.Show()

         Case "SELLEZOFlex1CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_SELLEZOFlex1CBForm Then
               ActiveMdiChild.Hide()
            End If
            SELLEZOFlex1CBForm.MdiParent = Me
            SELLEZOFlex1CBForm.Text = projectName
            SELLEZOFlex1CBForm.TabControl1.SelectTab(2)
            SELLEZOFlex1CBForm.Show()

         ' BCFlex1CBForm is the last Case. Any other value of f, Nothing included, matches no
         ' branch, and the window is left as it was.
         Case "BCFlex1CBForm"
            If ActiveMdiChild IsNot Nothing AndAlso ActiveMdiChild IsNot My.Forms.m_BCFlex1CBForm Then
               ActiveMdiChild.Hide()
            End If
            BCFlex1CBForm.MdiParent = Me
            BCFlex1CBForm.Text = projectName
            BCFlex1CBForm.TabControl1.SelectTab(2)
            BCFlex1CBForm.Show()

      End Select

   End Sub

End Class
