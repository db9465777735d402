Partial Public Class Struct
    Inherits System.Windows.Forms.Form

    'Foundation Spring Flexures Add-in
    Private Sub FundationSpringsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FundationSpringsToolStripMenuItem.Click
        ' Each case repeats the same steps for one form. The case string, the m_ field and the
        ' default instance must all name the same form. If f matches no case, the menu does
        ' nothing.
        Select Case f
            ' Each Case string is compared with the whole of f, so a value that differs in any
            ' character, such as a missing Form suffix, matches nothing. Only Flex form names are
            ' listed here. When f holds a Fix form name, which the inelastic properties menu does
            ' handle, this menu falls through and leaves every window as it was.
            Case "SELLEZOFlex5PDHForm"
                ' Compares against the My.Forms backing field rather than the default instance
                ' property, so this check never creates the form. When the target is already the
                ' active child, it stays visible instead of being hidden and shown again.
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PDHForm) Then
                    ' Hide rather than Close keeps the other child alive with its state, so it can
                    ' be shown later.
                    ActiveMdiChild.Hide()
                End If
                ' Reading the default instance creates the form if it does not exist or was
                ' closed. MdiParent must be set before Show, or the form opens as a separate
                ' top-level window.
                SELLEZOFlex5PDHForm.MdiParent = Me
                ' projectName is read at each click and replaces whatever caption the form had. A
                ' form shown again after projectName has changed picks up the current value, while
                ' forms that stay hidden keep the caption from their last click.
                SELLEZOFlex5PDHForm.Text = projectName
                ' SelectTab is zero-based, so index 1 is the second tab. A form with fewer than
                ' two tabs throws ArgumentOutOfRangeException here.
                SELLEZOFlex5PDHForm.TabControl1.SelectTab(1)
                ' Shown last, so the caption, parent and tab are already in place when it appears.
                SELLEZOFlex5PDHForm.Show()
            ' This case repeats the PDH steps, with only the three form references and the m_
            ' field changed. Because the test uses Is, only the default instance counts as the
            ' target. A second instance of the same form class that happens to be active is
            ' treated as another child and hidden.
            Case "SELLEZOFlex5PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PHForm) Then
                    ActiveMdiChild.Hide()
                End If
                SELLEZOFlex5PHForm.MdiParent = Me
                SELLEZOFlex5PHForm.Text = projectName
                ' Each click moves the form back to index 1, even when it was already showing and
                ' the user had moved to another tab. A tab chosen by hand is therefore not kept
                ' when this menu is used.
                SELLEZOFlex5PHForm.TabControl1.SelectTab(1)
                SELLEZOFlex5PHForm.Show()
            Case "SELLEZOFlex5PForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex5PForm) Then
                    ' Only the active child is hidden. A child that is visible but not active is
                    ' left as it is, so it can still show behind the form opened here.
                    ActiveMdiChild.Hide()
                End If

                ' The inelastic properties handler shows this same default instance on tab index
                ' 4. Both handlers reuse the My.Forms instance and only hide the other child, so
                ' going from one menu to the other moves one window between tabs while the values
                ' entered in it stay in place.
                SELLEZOFlex5PForm.MdiParent = Me
                SELLEZOFlex5PForm.Text = projectName
                SELLEZOFlex5PForm.TabControl1.SelectTab(1)
                SELLEZOFlex5PForm.Show()
            Case "BCFlex5PDHForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex5PDHForm) Then
                    ActiveMdiChild.Hide()
                End If

                ' If this default instance was never created, m_BCFlex5PDHForm is Nothing, so any
                ' active child compares unequal to it and is hidden above. This read then creates
                ' the form.
                BCFlex5PDHForm.MdiParent = Me
                BCFlex5PDHForm.Text = projectName
                BCFlex5PDHForm.TabControl1.SelectTab(1)
                BCFlex5PDHForm.Show()
            Case "BCFlex5PHForm"
                ' When the target is already the active child, Hide is skipped, MdiParent is set
                ' to the value it already holds and Show finds the form visible, so the click only
                ' refreshes the caption and the tab.
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex5PHForm) Then
                    ActiveMdiChild.Hide()
                End If

                BCFlex5PHForm.MdiParent = Me
                BCFlex5PHForm.Text = projectName
                BCFlex5PHForm.TabControl1.SelectTab(1)
                BCFlex5PHForm.Show()
            Case "BCFlex5PForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex5PForm) Then
                    ActiveMdiChild.Hide()
                End If

                BCFlex5PForm.MdiParent = Me
                BCFlex5PForm.Text = projectName
                BCFlex5PForm.TabControl1.SelectTab(1)
                BCFlex5PForm.Show()
            ' The Flex4 cases repeat the Flex5 ones in the same order, SELLEZO before BC, each
            ' with PDH, PH and P variants. Nothing maps a name to a form, so a new form needs a
            ' whole new Case with its own m_ field and four default instance references.
            Case "SELLEZOFlex4PDHForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PDHForm) Then
                    ActiveMdiChild.Hide()
                End If

                SELLEZOFlex4PDHForm.MdiParent = Me
                SELLEZOFlex4PDHForm.Text = projectName
                SELLEZOFlex4PDHForm.TabControl1.SelectTab(1)
                SELLEZOFlex4PDHForm.Show()
            Case "SELLEZOFlex4PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PHForm) Then
                    ActiveMdiChild.Hide()
                End If

                SELLEZOFlex4PHForm.MdiParent = Me
                SELLEZOFlex4PHForm.Text = projectName
                SELLEZOFlex4PHForm.TabControl1.SelectTab(1)
                SELLEZOFlex4PHForm.Show()
            Case "SELLEZOFlex4PForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex4PForm) Then
                    ActiveMdiChild.Hide()
                End If

                SELLEZOFlex4PForm.MdiParent = Me
                SELLEZOFlex4PForm.Text = projectName
                SELLEZOFlex4PForm.TabControl1.SelectTab(1)
                SELLEZOFlex4PForm.Show()
            Case "BCFlex4PDHForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex4PDHForm) Then
                    ActiveMdiChild.Hide()
                End If

                BCFlex4PDHForm.MdiParent = Me
                BCFlex4PDHForm.Text = projectName
                BCFlex4PDHForm.TabControl1.SelectTab(1)
                BCFlex4PDHForm.Show()
            Case "BCFlex4PHForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex4PHForm) Then
                    ActiveMdiChild.Hide()
                End If

                BCFlex4PHForm.MdiParent = Me
                BCFlex4PHForm.Text = projectName
                BCFlex4PHForm.TabControl1.SelectTab(1)
                BCFlex4PHForm.Show()
            Case "BCFlex4PForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex4PForm) Then
                    ActiveMdiChild.Hide()
                End If

                BCFlex4PForm.MdiParent = Me
                BCFlex4PForm.Text = projectName
                BCFlex4PForm.TabControl1.SelectTab(1)
                BCFlex4PForm.Show()
            ' The CB cases run from 6 down to 1 and alternate SELLEZO and BC for each number,
            ' unlike the P cases. The order of the Case strings does not change which branch runs,
            ' since each string appears once.
            Case "SELLEZOFlex6CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex6CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                SELLEZOFlex6CBForm.MdiParent = Me
                SELLEZOFlex6CBForm.Text = projectName
                SELLEZOFlex6CBForm.TabControl1.SelectTab(1)
                SELLEZOFlex6CBForm.Show()
            Case "BCFlex6CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex6CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                BCFlex6CBForm.MdiParent = Me
                BCFlex6CBForm.Text = projectName
                BCFlex6CBForm.TabControl1.SelectTab(1)
                BCFlex6CBForm.Show()
            Case "SELLEZOFlex5CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex5CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                SELLEZOFlex5CBForm.MdiParent = Me
                SELLEZOFlex5CBForm.Text = projectName
                SELLEZOFlex5CBForm.TabControl1.SelectTab(1)
                SELLEZOFlex5CBForm.Show()
            Case "BCFlex5CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex5CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                BCFlex5CBForm.MdiParent = Me
                BCFlex5CBForm.Text = projectName
                ' If a form has fewer than two tabs, SelectTab throws after the previous child was
                ' hidden and after MdiParent and Text were set, but before Show. The target is
                ' then created and parented yet not visible.
                BCFlex5CBForm.TabControl1.SelectTab(1)
                BCFlex5CBForm.Show()
            Case "SELLEZOFlex4CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex4CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                SELLEZOFlex4CBForm.MdiParent = Me
                SELLEZOFlex4CBForm.Text = projectName
                SELLEZOFlex4CBForm.TabControl1.SelectTab(1)
                SELLEZOFlex4CBForm.Show()
            Case "BCFlex4CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex4CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                BCFlex4CBForm.MdiParent = Me
                BCFlex4CBForm.Text = projectName
                BCFlex4CBForm.TabControl1.SelectTab(1)
                BCFlex4CBForm.Show()
            Case "SELLEZOFlex3CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex3CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                SELLEZOFlex3CBForm.MdiParent = Me
                SELLEZOFlex3CBForm.Text = projectName
                SELLEZOFlex3CBForm.TabControl1.SelectTab(1)
                SELLEZOFlex3CBForm.Show()
            Case "BCFlex3CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex3CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                BCFlex3CBForm.MdiParent = Me
                BCFlex3CBForm.Text = projectName
                BCFlex3CBForm.TabControl1.SelectTab(1)
                BCFlex3CBForm.Show()
            Case "SELLEZOFlex2CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex2CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                SELLEZOFlex2CBForm.MdiParent = Me
                SELLEZOFlex2CBForm.Text = projectName
                SELLEZOFlex2CBForm.TabControl1.SelectTab(1)
                SELLEZOFlex2CBForm.Show()
            Case "BCFlex2CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex2CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                BCFlex2CBForm.MdiParent = Me
                BCFlex2CBForm.Text = projectName
                BCFlex2CBForm.TabControl1.SelectTab(1)
                BCFlex2CBForm.Show()
            Case "SELLEZOFlex1CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_SELLEZOFlex1CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                SELLEZOFlex1CBForm.MdiParent = Me
                SELLEZOFlex1CBForm.Text = projectName
                SELLEZOFlex1CBForm.TabControl1.SelectTab(1)
                SELLEZOFlex1CBForm.Show()
            Case "BCFlex1CBForm"
                If ActiveMdiChild IsNot Nothing AndAlso Not (ActiveMdiChild Is My.Forms.m_BCFlex1CBForm) Then
                    ActiveMdiChild.Hide()
                End If
                BCFlex1CBForm.MdiParent = Me
                BCFlex1CBForm.Text = projectName
                BCFlex1CBForm.TabControl1.SelectTab(1)
                ' f is only read in this handler, never assigned, so clicking the menu again with
                ' the same f runs the same branch and ends with the same form on tab index 1.
                BCFlex1CBForm.Show()
        End Select


    End Sub

End Class
