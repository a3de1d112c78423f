''' <summary>
''' Puts Dock and Undock items on a form's Window menu, adding that menu first if the form has none.
''' Their clicks call the right-panel docking methods of the SingleWindowInterface form. Each
''' handler finds its form by walking up from the clicked item: to its drop-down, then the Window
''' item, then the menu strip, then the strip's parent.
''' </summary>
Module DockableWindows
    Public Sub MakeWindowDockable(ByVal window As Form)
        ' The form must have MainMenuStrip set. The text must match "Window" exactly, and if
        ' several top items match, the last one is used.
        Dim menuStrip As MenuStrip = window.MainMenuStrip
        Dim hasWindowMenuItems As Boolean = False
        Dim windowMenuItem As ToolStripMenuItem = Nothing
        Dim dockMenuItem As ToolStripItem
        Dim undockMenuItem As ToolStripItem
        Dim i As Integer

        For i = 0 To menuStrip.Items.Count - 1
            If menuStrip.Items(i).Text = "Window" Then
                hasWindowMenuItems = True
                windowMenuItem = CType(menuStrip.Items(i), ToolStripMenuItem)
            End If
        Next

        If Not hasWindowMenuItems Then
            windowMenuItem = CType(menuStrip.Items.Add("Window"), ToolStripMenuItem)
        End If

        ' Each call adds another Dock and Undock pair, so calling this twice on one form
        ' duplicates them.
        dockMenuItem = windowMenuItem.DropDownItems.Add("Dock")
        AddHandler dockMenuItem.Click, AddressOf DockMenuItem_Click

        undockMenuItem = windowMenuItem.DropDownItems.Add("Undock")
        AddHandler undockMenuItem.Click, AddressOf UndockMenuItem_Click
    End Sub

    Private Sub DockMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim menuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menu As ToolStripDropDownMenu = CType(menuItem.Owner, ToolStripDropDownMenu)
        ' This cast holds only while the menu strip sits directly on the form.
        Dim window As Form = CType(menu.OwnerItem.Owner.Parent, Form)

        DockWindow(window)
    End Sub

    Private Sub UndockMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim menuItem As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menu As ToolStripDropDownMenu = CType(menuItem.Owner, ToolStripDropDownMenu)
        Dim window As Form = CType(menu.OwnerItem.Owner.Parent, Form)

        UndockWindow(window)
    End Sub

    Private Sub DockWindow(ByVal window As Form)
        ' Docking is skipped while the main interface window is minimized.
        If My.Forms.SingleWindowInterface.WindowState <> FormWindowState.Minimized Then
            My.Forms.SingleWindowInterface.DockInRightPanel(window)
        End If
    End Sub

    Private Sub UndockWindow(ByVal window As Form)
        My.Forms.SingleWindowInterface.UndockFromRightPanel(window)
    End Sub
End Module
