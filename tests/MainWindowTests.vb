Imports System.Reflection

Public Class MainWindowTests
    ''' <summary>
    ''' Reads a non-public instance property of Main by name through reflection, so the theory rows
    ''' can name designer controls as strings. A misspelled name makes GetProperty return Nothing,
    ''' and the GetValue call then throws NullReferenceException.
    ''' </summary>
    Private Shared Function Item(ByVal name As String) As Object
        Return GetType(SingleWindowInterface).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Main)
    End Function

    ''' <summary>
    ''' Each row pairs a control property with the exact command text one press must log. The log is
    ''' trimmed before comparing, and the menuDuplicate row expects two commands joined by a line
    ''' feed.
    ''' </summary>
    <Theory>
    <InlineData("btnBuildGeom", "MAP REBUILD")>
    <InlineData("btnBuildPaths", "PATHS BUILD")>
    <InlineData("btnModeCamera", "MODE CAMERAMOVE")>
    <InlineData("btnPolysFromBrush", "MAP BRUSH PUT")>
    <InlineData("menuPathsShow", "PATHS SHOW")>
    <InlineData("menuUndo", "TRANSACTION UNDO")>
    <InlineData("menuRedo", "TRANSACTION REDO")>
    <InlineData("menuCut", "EDIT CUT")>
    <InlineData("menuCopy", "EDIT COPY")>
    <InlineData("menuPaste", "EDIT PASTE")>
    <InlineData("menuDuplicate", "DUPLICATE" & vbLf & "ACTOR DUPLICATE")>
    <InlineData("btnBrushResetPosition", "BRUSH MOVETO X=0 Y=0 Z=0")>
    <InlineData("btnBrushMirrorX", "BRUSH MIRROR X")>
    <InlineData("btnBrushRotatePlus90", "BRUSH ROTATEREL YAW=64")>
    <InlineData("btnSetScaleX", "BRUSH SCALE X=1")>
    <InlineData("btnBrushSemisolid", "MAP SETBRUSH CLEARFLAGS=40 SETFLAGS=32")>
    <InlineData("btnBrushSelectAdds", "MAP SELECT ADDS")>
    <InlineData("btnBrushOrderFirst", "Map SendTo First")>
    <InlineData("btnTransformPermamently", "BRUSH APPLYTRANSFORM")>
    <InlineData("btnSelectActorsAll", "ACTOR SELECT ALL")>
    <InlineData("btnSelectSurfAll", "POLY SELECT ALL")>
    <InlineData("OrWithMemoryToolStripMenuItem", "POLY SELECT MEMORY UNION")>
    <InlineData("AndWithMemoryToolStripMenuItem", "POLY SELECT MEMORY INTERSECTION")>
    <InlineData("lbMoverKey1", "SETPROP Actor Properties=KeyNum=1")>
    <InlineData("menuAntialias", "REND SMOOTH")>
    Public Sub ButtonsAndMenuItemsReachTheEngine(ByVal control As String, ByVal command As String)
        Ui.Run(Sub()
                   ' This first TakeLog discards whatever was logged earlier, so the second call
                   ' holds only what the press sent.
                   TakeLog()
                   Press(Item(control))
                   Assert.Equal(command, TakeLog().Trim())
               End Sub)
    End Sub

    ''' <summary>
    ''' Each row pairs a control with the Name of the form it opens. The form is found through
    ''' Application.OpenForms and closed afterwards, so later tests do not start with it open.
    ''' </summary>
    <Theory>
    <InlineData("btnBrClass", "ClassBrowser")>
    <InlineData("btnModeMore", "ModeSelectionWindow")>
    <InlineData("btnAddSpecial", "AddSpecialWindow")>
    <InlineData("btnNewCam", "NewCameraWindow")>
    Public Sub ButtonsAndMenuItemsOpenTheirWindows(ByVal control As String, ByVal form As String)
        Ui.Run(Sub()
                   Press(Item(control))
                   Dim f = Application.OpenForms(form)
                   ' The OpenForms indexer returns Nothing when no open form has that name, so the
                   ' Nothing check must come before Visible.
                   Assert.True(f IsNot Nothing AndAlso f.Visible)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub BackupSaveKeepsTheCurrentMap()
        Ui.Run(Sub()
                   EdModule.UnrW.CurrentMap = "Mine.unr"
                   ' Backups is reached by reflection because SaveBackup is a non-public shared
                   ' method taking no arguments.
                   GetType(SingleWindowInterface).Assembly.GetType("AlternativeUEd.Backups").GetMethod("SaveBackup", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
                   Assert.Contains("MapBackups", TakeLog())
                   ' The backup is written under a MapBackups path, yet CurrentMap must still name
                   ' the user's map afterwards, not the backup file.
                   Assert.Equal("Mine.unr", EdModule.UnrW.CurrentMap)
               End Sub)
    End Sub

    <Fact>
    Public Sub EngineConsoleCommandShowsTheClassInTheStatusBar()
        Ui.Run(Sub()
                   ' The interface toolbar is opened through its menu item first, so its command
                   ' box and Execute button exist and belong to the shown window.
                   Press(Main.menuUnrealInterface)
                   Forms.InterfaceToolbar.tbCommand.Text = "ACTOR SET ADDCLASS=Light"
                   Press(Forms.InterfaceToolbar.btnExecute)
                   ' After ADDCLASS=Light is executed, the status bar's class label must show the
                   ' class named after the equals sign.
                   Assert.Equal("Light", Main.lbCurClass.Text)
                   Forms.InterfaceToolbar.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Builds a window message for Main with the callback code as WParam, then calls the protected
    ''' Form.WndProc by reflection. Main thus handles the code through the same dispatch as a
    ''' message arriving at its window.
    ''' </summary>
    Private Shared Sub Callback(ByVal code As EUnrealEdCallbacks)
        Dim m = Message.Create(Main.Handle, &H20, New IntPtr(code), IntPtr.Zero)
        GetType(Form).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {m})
    End Sub

    <Fact>
    Public Sub RightClickCallbackShowsItsMenuOnlyWithTheSetting()
        Ui.Run(Sub()
                   ' With the setting off, an actor right-click leaves the actor menu hidden. With
                   ' it on, a surface right-click must show the surface menu, which is then closed
                   ' so it does not stay up.
                   EdSettings.Settings.SetBool("editing rtclick menu", False)
                   Callback(EUnrealEdCallbacks.EDC_RtClickActor)
                   Assert.False(Main.ActorContextMenu.Visible)
                   EdSettings.Settings.SetBool("editing rtclick menu", True)
                   Callback(EUnrealEdCallbacks.EDC_RtClickPoly)
                   Assert.True(Main.SurfaceContextMenu.Visible)
                   Main.SurfaceContextMenu.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SurfaceSelectionDeselectsActorsWithTheSetting()
        Ui.Run(Sub()
                   EdSettings.Settings.SetBool("editing deselect actors on polyselect", True)
                   TakeLog()
                   Callback(EUnrealEdCallbacks.EDC_SelPolyChange)
                   ' The setting is turned off again before the assertion, so a failing assertion
                   ' cannot leave it on for later tests.
                   EdSettings.Settings.SetBool("editing deselect actors on polyselect", False)
                   Assert.Contains("ACTOR SELECT NONE", TakeLog())
               End Sub)
    End Sub

    <Fact>
    Public Sub SmallWindowsSendTheirCommands()
        Ui.Run(Sub()
                   Forms.AddSpecialWindow.Show()
                   Forms.AddSpecialWindow.rbSemisolid.Checked = True
                   ' The log is emptied only after the window is shown and the option is chosen,
                   ' so the assertion sees what OK sends.
                   TakeLog()
                   Press(Forms.AddSpecialWindow.btnOK)
                   Assert.Contains("BRUSH ADD", TakeLog())
                   Forms.AddSpecialWindow.Close()

                   Forms.ModeSelectionWindow.Show()
                   ' The first button tagged "modesetbutton" is used, and the expected command is
                   ' built from its own label. A button reading "Camera" would have to log "MODE
                   ' CAMERA".
                   Dim modeButton = Forms.ModeSelectionWindow.Controls.OfType(Of Button).First(Function(b) CStr(b.Tag) = "modesetbutton")
                   Press(modeButton)
                   Assert.Equal("MODE " & modeButton.Text.ToUpper, TakeLog().Trim())
                   Forms.ModeSelectionWindow.Close()

                   Forms.NewCameraWindow.Show()
                   Press(Forms.NewCameraWindow.btnOpenCamera)
                   Assert.StartsWith("CAMERA OPEN", TakeLog())

                   Forms.RebuildOptions.Show()
                   Forms.RebuildOptions.cbGeometry.Checked = True
                   Press(Forms.RebuildOptions.btnRebuild)
                   Assert.Contains("MAP REBUILD", TakeLog())
                   Forms.RebuildOptions.Close()

                   Forms.EditorOptions.Show()
                   ' The checkbox is found by its Tag among all nested controls of the options
                   ' window. Closing the window must carry the checked value into
                   ' BrushBuilder.UseU95Syntax.
                   Dim u95 = Forms.EditorOptions.GetControlsRecursively(Forms.EditorOptions).OfType(Of CheckBox).First(Function(c) CStr(c.Tag) = "setting:compat u95")
                   u95.Checked = True
                   Forms.EditorOptions.Close()
                   Assert.True(BrushBuilder.UseU95Syntax)
                   ' Both the setting and the static flag are reset, so later tests build brushes
                   ' with the default syntax.
                   EdSettings.Settings.SetBool("compat u95", False)
                   BrushBuilder.UseU95Syntax = False
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheActorsSelectedByClass()
        Ui.Run(Sub()
                   Builder("CubeBuilder").BuildPressed()
                   Press(Main.btnAddMover)
                   ' The class selection asks for a class name through an input box, answered with
                   ' "Mover". The count label must then show a nonzero count.
                   WithDialogs(Sub() Press(Main.btnSelectActorsOfclass), Answer("", inputs:={"Mover"}))
                   Assert.NotEqual("0", Main.lbActorsSelected.Text)
                   Press(Main.menuDelete)
                   ' After Delete, the same class selection must find no movers, so the label
                   ' reads "0".
                   WithDialogs(Sub() Press(Main.btnSelectActorsOfclass), Answer("", inputs:={"Mover"}))
                   Assert.Equal("0", Main.lbActorsSelected.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BrushGroupIsSetAsTypedAndNotWhenEmpty()
        Ui.Run(Sub()
                   TakeLog()
                   WithDialogs(Sub() Press(Main.btnSetBrushGroup), Answer("", inputs:={"Walls"}))
                   ' The typed group is logged in quotes. An empty answer must log nothing at all,
                   ' which the exact empty-string compare on the next call checks.
                   Assert.Equal("MAP SETBRUSH GROUP=""Walls""", TakeLog().Trim())
                   WithDialogs(Sub() Press(Main.btnSetBrushGroup), Answer("", inputs:={""}))
                   Assert.Equal("", TakeLog())
               End Sub)
    End Sub

    <Fact>
    Public Sub GridRotationGridAndCameraSpeedFollowTheirControls()
        Ui.Run(Sub()
                   TakeLog()
                   Main.icbGrid.Checked = True
                   ' The checkbox is set to checked before the press, and the press must log grid
                   ' OFF. The press therefore acts from the state it finds.
                   Press(Main.icbGrid)
                   Assert.Equal("MODE GRID=OFF", TakeLog().Trim())
                   Main.cmbGrid.SelectedIndex = 4
                   ' Choosing index 4 in the grid list must log a grid of 16 on all three axes
                   ' with no further press.
                   Assert.Equal("MAP GRID X=16 Y=16 Z=16", TakeLog().Trim())
                   Main.icbRotGrid.Checked = False
                   Press(Main.icbRotGrid)
                   Assert.Equal("MODE ROTGRID=ON", TakeLog().Trim())
                   Main.ImageThreeStateSwitch1.State = 1
                   ' OnMouseDown is protected, so it is invoked by reflection with a left click.
                   ' From state 1 the switch must log speed 16 and move on to state 2.
                   GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.ImageThreeStateSwitch1, {New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)})
                   Assert.Equal("MODE SPEED=16", TakeLog().Trim())
                   Assert.Equal(2, Main.ImageThreeStateSwitch1.State)
               End Sub)
    End Sub

    <Fact>
    Public Sub ValidateAndLinksShowTheEnginesResults()
        Ui.Run(Sub()
                   ' Shown returns the text of the window the press brings up. Validation must
                   ' report an error count, while the links view must show exactly the engine's
                   ' Results text followed by a line feed.
                   Assert.Contains(" error(s), ", Shown(Sub() Press(Main.menuValidateLevel)))
                   Dim links = Shown(Sub() Press(Main.menuLevelLinks))
                   Assert.Equal(UnDllLoader.GetProp("Text", "Results") & vbLf, links)
                   Assert.DoesNotContain("error(s)", links)
               End Sub)
    End Sub

    <Fact>
    Public Sub SavePolysWritesTheSurfacesMergedOnYes()
        Ui.Run(Sub()
                   Dim file = Path.Combine(TempDir, Unique("polys") & ".t3d")
                   Builder("CubeBuilder").BuildPressed()
                   Press(Main.btnAdd)
                   TakeLog()
                   ' Answering the save dialog with the file also accepts the merge question, so
                   ' the command must carry MERGE=ON and the file must start with a poly list.
                   WithDialogs(Sub() Press(Main.menuSavePolys), Answer(file))
                   Assert.Contains("MERGE=ON", TakeLog())
                   Assert.StartsWith("Begin PolyList", IO.File.ReadAllText(file).Trim())
               End Sub)
    End Sub

    <Fact>
    Public Sub PlayMapSavesTheLevelAndStartsTheSetProgramOnIt()
        ' The started program writes into this file, and the test reads it back to see what it was
        ' given.
        Dim played = Path.Combine(TempDir, Unique("played"))
        Dim play As Action = Sub()
                                 Dim map = EdModule.UnrW.CurrentMap
                                 Press(Main.btnPlayMap)
                                 ' The editor saves an autoplay copy before starting the program,
                                 ' but CurrentMap must still name the user's map afterwards.
                                 Assert.Equal(map, EdModule.UnrW.CurrentMap)
                             End Sub
        ' Run from the main window's thread, the inner WithSetting calls run their action at once.
        WithSetting("playmap path", "/bin/sh", Sub() WithSetting("playmap prearg", "-c ""printf %s $0 > " & played & """ ", Sub() WithSetting("playmap postarg", "", play)))
        ' The program runs in its own process, so the file is polled every 100 ms, up to 50 times
        ' (about 5 seconds), until it exists and is non-empty.
        For i = 1 To 50
            If IO.File.Exists(played) AndAlso New FileInfo(played).Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim autoplay = IO.File.ReadAllText(played).Trim()
        ' The path must end in Autoplay.unr and point at a file that exists, so the map really was
        ' saved before the program started.
        Assert.EndsWith("Autoplay.unr", autoplay)
        Assert.True(IO.File.Exists(autoplay))
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        ' The About window's text must contain "Version 5".
        Ui.Run(Sub() Assert.Contains("Version 5", Shown(Sub() Press(Main.menuAbout))))
    End Sub

    <Fact>
    Public Sub StatusBarFollowsTheMapAndTheSelections()
        Ui.Run(Sub()
                   Dim file = Path.Combine(TempDir, Unique("status") & ".unr")
                   WithDialogs(Sub() Press(Main.menuSaveAs), Answer(file))
                   ' Save As must put the full chosen path in the file label. New must clear the
                   ' label, with Answer(file) handling the question about saving first.
                   Assert.Equal(file, Main.lbFile.Text)
                   WithDialogs(Sub() Press(Main.menuNew), Answer(file))
                   Assert.Equal("", Main.lbFile.Text)
                   UnDllLoader.Exec("ACTOR SELECT ALL")
                   ' Both selection labels must show exactly the counts the engine reports after
                   ' selecting everything.
                   Assert.Equal(UnDllLoader.GetProp("ACTOR", "NUMSELECTED"), Main.lbActorsSelected.Text)
                   UnDllLoader.Exec("POLY SELECT ALL")
                   Assert.Equal(UnDllLoader.GetProp("POLYS", "NUMSELECTED"), Main.lbSurfacesSelected.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ActorMenuBringsUpTheOpenActorProperties()
        Ui.Run(Sub()
                   Press(Main.btnPropActor)
                   ' With actor properties already opened by the button, the menu item must bring
                   ' that same window up visible.
                   Press(Main.ActorPropertiesToolStripMenuItem)
                   Assert.True(Forms.PropertiesWindow.Visible)
                   Forms.PropertiesWindow.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RenderModePickerStartsOnTheModeAndKeepsIt()
        Ui.Run(Sub()
                   Forms.NewCameraWindow.Show()
                   ' Setting the number to 13 must make the picker open with exactly one
                   ' preselected item, REN_ORTHXY. Pressing OK must leave the number unchanged.
                   Forms.NewCameraWindow.nuRen.Value = 13
                   Dim selected As String = Nothing
                   WithDialogs(Sub() Press(Forms.NewCameraWindow.btnRen), Sub(d)
                                                                             ' The selected items are read inside the dialog
                                                                             ' callback, before OK closes the picker.
                                                                             selected = String.Join(",", CType(d, FlagSelector).ListBox1.SelectedItems.Cast(Of String))
                                                                             CType(d, FlagSelector).btnOK.PerformClick()
                                                                         End Sub)
                   Assert.Equal("REN_ORTHXY", selected)
                   Assert.Equal(13, Forms.NewCameraWindow.nuRen.Value)
                   Forms.NewCameraWindow.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Whether the X server shows the control's window: it and every window above it are mapped.
    ''' </summary>
    Private Shared Function OnScreen(ByVal c As Control) As Boolean
        ' DoEvents first lets pending show and reparent work reach the window system before
        ' xwininfo is asked about the handle.
        Application.DoEvents()
        Dim p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("xwininfo", "-id " & c.Handle.ToInt64()) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Standard output is read to its end before WaitForExit, so a full pipe cannot leave the
        ' child process blocked while the test waits for it.
        Dim info = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return info.Contains("Map State: IsViewable")
    End Function

    <Fact>
    Public Sub BrowsersDockAndUndockThroughTheirWindowMenu()
        Ui.Run(Sub()
                   For Each browser As Form In {CType(Forms.ClassBrowser, Form), Forms.TextureBrowser}
                       ' Each browser's own "Window" menu is found by its text, and its Dock and
                       ' Undock items are pressed like clicks.
                       Dim windowMenu = browser.MainMenuStrip.Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = "Window")
                       browser.Show()
                       ' Twice: docking works again after undocking.
                       For round = 1 To 2
                           Press(windowMenu.DropDownItems.OfType(Of ToolStripItem).First(Function(i) i.Text = "Dock"))
                           ' When docked, the browser must sit in the main window's second split
                           ' panel, still visible and with its own menu strip shown.
                           Assert.Same(Main.SplitContainer1.Panel2, browser.Parent)
                           Assert.True(browser.Visible AndAlso browser.MainMenuStrip.Visible)
                           Press(windowMenu.DropDownItems.OfType(Of ToolStripItem).First(Function(i) i.Text = "Undock"))
                           ' When undocked, it must have no parent, be top-level again and be
                           ' mapped on screen.
                           Assert.Null(browser.Parent)
                           Assert.True(browser.Visible AndAlso browser.TopLevel AndAlso OnScreen(browser))
                       Next
                       browser.Close()
                   Next
               End Sub)
    End Sub
End Class
