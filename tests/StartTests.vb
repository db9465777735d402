Imports Instruct

Public Class StartTests

    <Fact>
    Public Sub MainWindowStartsWithItsMenusStripsAndStartScreen()
        ' The start window reads the database, so each test points it at a new one.
        FreshDatabase()
        OnUiThread(Sub()
                       Dim main As Struct = Global.Instruct.My.MyProject.Forms.Struct
                       main.Show()
                       ' Messages queued by showing the window are processed so that its child
                       ' windows exist before the checks.
                       Application.DoEvents()
                       ' Ampersands are stripped because they mark access keys in menu texts, and
                       ' items without text are skipped.
                       Dim menus = main.MenuStrip.Items.OfType(Of ToolStripMenuItem)().Where(Function(i) i.Text IsNot Nothing).Select(Function(i) i.Text.Replace("&", "")).ToArray()
                       Assert.Equal(New String() {"File", "Edit", "View", "Tools", "Help"}, menus)
                       Assert.True(main.IsMdiContainer)
                       ' Single throws unless exactly one MDI child is open.
                       Assert.Equal("Start", main.MdiChildren.Single().Text)
                       Assert.False(main.ToolStrip.Enabled)

                       ' View > Toolbar and View > Status Bar hide and show their strips.
                       main.ToolBarToolStripMenuItem.PerformClick()
                       ' Each click toggles its strip, so the second pair of clicks below brings
                       ' both back.
                       main.StatusBarToolStripMenuItem.PerformClick()
                       Assert.False(main.ToolStrip.Visible)
                       Assert.False(main.StatusStrip.Visible)
                       main.ToolBarToolStripMenuItem.PerformClick()
                       main.StatusBarToolStripMenuItem.PerformClick()
                       Assert.True(main.ToolStrip.Visible)
                       Assert.True(main.StatusStrip.Visible)
                       ' Disposing ends this window, so the next test gets a new default instance.
                       main.Dispose()
                   End Sub)
    End Sub

End Class
