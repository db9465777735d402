Imports Instruct

Public Class StartTests

    <Fact>
    Public Sub MainWindowBuildsItsMenusAndStrips()
        Dim main As New Struct()
        Dim names = main.MenuStrip.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text.Replace("&", "")).ToList()
        Assert.Equal(New String() {"File", "Edit", "View", "Tools", "Help"}, names)
        Assert.True(main.IsMdiContainer)
        Assert.Contains(main.SaveAsToolStripMenuItem, main.FileMenu.DropDownItems.Cast(Of ToolStripItem)())
        Assert.Contains(main.FundationSpringsToolStripMenuItem, main.ToolStripDropDownButton5.DropDownItems.Cast(Of ToolStripItem)())
        main.Dispose()
    End Sub

End Class
