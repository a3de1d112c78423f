' Connects the main editor window's menus, buttons and status bar to the engine. Most handlers
' either send a text command through UnDllLoader.Exec or call a method on EdModule.UnrW. Load runs
' EdModule.Init1 and embeds the chosen viewport form in centerPanel. Shown then opens its cameras,
' refreshes the brush builders and calls EdModule.Init2, so cameras open only after the viewport
' form is in place. Engine notifications arrive through WndProc, update the status bar and context
' menus in OnEngineCallback, and are then passed on to other listeners. New, Open and window
' closing all go through MaybeAskSave, which can save the map through Save or SaveAs, or stop the
' action.
Imports System.ComponentModel
Imports System.IO

Partial Public Class SingleWindowInterface
    Inherits System.Windows.Forms.Form

    'Embed a window into center panel

    Public Sub OpenViewports()
        ' centerThing stays Nothing when the "viewports" setting matches neither case; a TypeOf
        ' test on Nothing is False, so both lines then do nothing.
        If TypeOf centerThing Is ViewportForm Then DirectCast(centerThing, ViewportForm).OpenCamera()
        If TypeOf centerThing Is FourViewports Then DirectCast(centerThing, FourViewports).OpenCameras()
    End Sub

    ''' <summary>
    ''' Loads settings, engine and brush builders, then embeds the viewport that the "viewports"
    ''' setting names: "four", "one", or nothing.
    ''' </summary>
    Private Sub SingleWindowInterface_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Init1 runs before the setting is read. Any value other than "four" or "one" matches no
        ' case, leaves centerThing Nothing and leaves centerPanel empty.
        EdModule.Init1(Me)
        Select Case EdSettings.Settings.GetProp("viewports", "")
            Case "four" : centerThing = New FourViewports
            Case "one" : centerThing = New ViewportForm
        End Select
        ' Only a form that was actually created is embedded; the resize handler and OpenViewports
        ' both allow centerThing to be Nothing.
        If centerThing IsNot Nothing Then Utils.PutFormInside(centerThing, centerPanel)
    End Sub

    ''' <summary>
    ''' Shown fires after Load, so OpenViewports finds the viewport form already embedded. Init2 is
    ''' the last step, after cameras and brush builders are set up.
    ''' </summary>
    Private Sub SingleWindowInterface_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        OpenViewports()
        RefreshBrushBuilders()

        EdModule.Init2()
    End Sub

    Private Sub centerPanel_Resize(sender As Object, e As EventArgs) Handles centerPanel.Resize
        ' Keeps the embedded viewport form the same size as the panel, because it is placed inside
        ' centerPanel rather than docked by this code.
        If centerThing IsNot Nothing Then centerThing.Size = centerPanel.Size
    End Sub

    Private Sub pbShowLog_Click(sender As Object, e As EventArgs) Handles pbShowLog.Click
        ' Sends the "APP SHOW" command to the engine.
        UnDllLoader.Exec("APP SHOW")
    End Sub

    'Functions for dealing with the status bar

    Public Sub RefreshStatusBar()
        ' Reads each value fresh from the engine on every call. OnEngineCallback calls this for
        ' class, texture, map and actor-selection changes. CurrentMap may be empty for a map that
        ' has never been saved.
        lbCurClass.Text = EdModule.UnrW.GetCurrentClass()
        lbCurTexture.Text = EdModule.UnrW.GetCurrentTexture()
        lbSelectedActorClass.Text = EdModule.UnrW.GetSelectedActorClass()
        lbFile.Text = EdModule.UnrW.CurrentMap
    End Sub

    ''' <summary>
    ''' The engine reports its changes to this window as WM_CALLBACK with an EUnrealEdCallbacks
    ''' code in WParam. Under Mono the message also arrives for other reasons, so only known codes
    ''' are handed on, and the message always goes on to the base class.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' For example, a WParam of a value not defined in EUnrealEdCallbacks is ignored here, but
        ' the message still reaches the base class below.
        If m.Msg = WM_CALLBACK AndAlso [Enum].IsDefined(GetType(EUnrealEdCallbacks), m.WParam.ToInt32) Then
            OnEngineCallback(CType(m.WParam.ToInt32, EUnrealEdCallbacks))
        End If
        ' Placed outside the If, so every message, handled callbacks included, still gets the
        ' default window processing.
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Takes a callback code that WndProc has already checked as defined. It updates this window,
    ''' then forwards the code to both sets of listeners at the end, whatever branch ran.
    ''' </summary>
    Private Sub OnEngineCallback(ByVal num As EUnrealEdCallbacks)
        ' Read once per callback, before the Select; only the three right-click cases use it.
        Dim rtClickMenu As Boolean = EdSettings.Settings.GetBool("editing rtclick menu")
        Select Case num
            ' A class or texture change only affects the status bar labels, so the selection
            ' counts are left as they are.
            Case EUnrealEdCallbacks.EDC_CurClassChange, EUnrealEdCallbacks.EDC_CurTexChange
                RefreshStatusBar()
            Case EUnrealEdCallbacks.EDC_MapChange
                ' A new map brings its own selection.
                RefreshStatusBar()
                ' Both counts are read again here, because neither the actor nor the surface
                ' selection callback has fired for the new map.
                lbActorsSelected.Text = CStr(EdModule.UnrW.GetSelectedActorCount())
                lbSurfacesSelected.Text = CStr(EdModule.UnrW.GetSelectedPolyCount())
            Case EUnrealEdCallbacks.EDC_SelActorChange
                RefreshStatusBar()
                Dim selectedActors As Integer = EdModule.UnrW.GetSelectedActorCount()
                lbActorsSelected.Text = CStr(selectedActors)
                If EdSettings.Settings.GetBool("editing actormove cameramove on actorselection") Then
                    ' With the setting on, selecting for example 3 actors switches to ActorMove,
                    ' and clearing the selection to 0 switches back to CameraMove.
                    EdModule.UnrW.SetMode(If(selectedActors > 0, EMode.ActorMove, EMode.CameraMove))
                End If
            Case EUnrealEdCallbacks.EDC_SelPolyChange
                lbSurfacesSelected.Text = CStr(EdModule.UnrW.GetSelectedPolyCount())
                ' With the setting on, picking a surface clears the actor selection, so actors and
                ' surfaces are not left selected together.
                If EdSettings.Settings.GetBool("editing deselect actors on polyselect") Then EdModule.UnrW.ActorSelectNone()
            Case EUnrealEdCallbacks.EDC_RtClickActor
                ' The menu opens at the mouse position in screen coordinates. When the setting is
                ' off, no menu appears, but the code is still forwarded below.
                If rtClickMenu Then ActorContextMenu.Show(Cursor.Position)
            Case EUnrealEdCallbacks.EDC_RtClickPoly
                If rtClickMenu Then SurfaceContextMenu.Show(Cursor.Position)
            ' Both window right-click codes open the same level menu.
            Case EUnrealEdCallbacks.EDC_RtClickWindow, EUnrealEdCallbacks.EDC_RtClickWindowCanAdd
                If rtClickMenu Then LevelContextMenu.Show(Cursor.Position)
        End Select
        ' Runs for every defined code, including codes that no case handles. Subscribers to this
        ' form's EdCallback are told first, and EdModule's listeners second.
        RaiseEvent EdCallback(num)
        EdModule.RaiseEdCallback(num)
    End Sub

    Private Sub icbGrid_CheckedChangedByUser(sender As Object, e As EventArgs) Handles icbGrid.CheckedChangedByUser
        ' Passes the checkbox's new state straight to the engine.
        EdModule.UnrW.SetGridEnabled(icbGrid.Checked)
    End Sub

    Private Sub icbRotGrid_CheckedChangedByUser(sender As Object, e As EventArgs) Handles icbRotGrid.CheckedChangedByUser
        EdModule.UnrW.SetRotGrid(icbRotGrid.Checked)
    End Sub

    Private Sub cmbGrid_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGrid.SelectedIndexChanged
        ' The list index is used as a power of two: index 0 gives size 1, and index 4 gives 16.
        ' SelectedIndex is -1 when nothing is selected, and that case is skipped so the engine
        ' never receives 2^-1.
        If cmbGrid.SelectedIndex >= 0 Then EdModule.UnrW.SetGridSize(CInt(2 ^ cmbGrid.SelectedIndex))
    End Sub

    'Handlers of various buttons

    Private Sub btnU95PlayerCtrlsOn_Click(sender As Object, e As EventArgs) Handles btnU95PlayerCtrlsOn.Click
        ' The six U95 buttons work in ON/OFF pairs, and each sends one MODE command for player
        ' controls, collision or gravity.
        UnDllLoader.Exec("MODE PLAYERCONTROLS=ON")
    End Sub
    Private Sub btnU95PlayerCtrlsOff_Click(sender As Object, e As EventArgs) Handles btnU95PlayerCtrlsOff.Click
        UnDllLoader.Exec("MODE PLAYERCONTROLS=OFF")
    End Sub
    Private Sub btnU95CollisionOn_Click(sender As Object, e As EventArgs) Handles btnU95CollisionOn.Click
        UnDllLoader.Exec("MODE COLLISION=ON")
    End Sub
    Private Sub btnU95CollisionOff_Click(sender As Object, e As EventArgs) Handles btnU95CollisionOff.Click
        UnDllLoader.Exec("MODE COLLISION=OFF")
    End Sub
    Private Sub btnU95GravityOn_Click(sender As Object, e As EventArgs) Handles btnU95GravityOn.Click
        UnDllLoader.Exec("MODE GRAVITY=ON")
    End Sub
    Private Sub btnU95GravityOff_Click(sender As Object, e As EventArgs) Handles btnU95GravityOff.Click
        UnDllLoader.Exec("MODE GRAVITY=OFF")
    End Sub

    Private Sub btnBrushResetPosition_Click(sender As Object, e As EventArgs) Handles btnBrushResetPosition.Click
        ' The brush buttons below call single EdModule.UnrW methods with no checks; the engine
        ' works on the current brush.
        EdModule.UnrW.BrushResetLocation()
    End Sub

    Private Sub btnBrushResetRotation_Click(sender As Object, e As EventArgs) Handles btnBrushResetRotation.Click
        EdModule.UnrW.BrushResetRotation()
    End Sub

    Private Sub btnBrushResetScale_Click(sender As Object, e As EventArgs) Handles btnBrushResetScale.Click
        EdModule.UnrW.BrushResetScale()
    End Sub

    Private Sub btnTransformPermamently_Click(sender As Object, e As EventArgs) Handles btnTransformPermamently.Click
        EdModule.UnrW.TransformPermamently()
    End Sub

    Private Sub btnBrushMirrorX_Click(sender As Object, e As EventArgs) Handles btnBrushMirrorX.Click
        EdModule.UnrW.BrushMirrorX()
    End Sub

    Private Sub btnBrushMirrorY_Click(sender As Object, e As EventArgs) Handles btnBrushMirrorY.Click
        EdModule.UnrW.BrushMirrorY()
    End Sub

    Private Sub btnBrushMirrorZ_Click(sender As Object, e As EventArgs) Handles btnBrushMirrorZ.Click
        EdModule.UnrW.BrushMirrorZ()
    End Sub

    Private Sub btnPolysToBrush_Click(sender As Object, e As EventArgs) Handles btnPolysToBrush.Click
        EdModule.UnrW.PolysToBrush()
    End Sub

    Private Sub btnPolysFromBrush_Click(sender As Object, e As EventArgs) Handles btnPolysFromBrush.Click
        EdModule.UnrW.PolysFromBrush()
    End Sub

    Private Sub btnBrushSolid_Click(sender As Object, e As EventArgs) Handles btnBrushSolid.Click
        ' The solid, semisolid and nonsolid buttons all pass PF_NOTSOLID Or PF_SEMISOLID as the
        ' second argument. As the first argument they pass the one flag wanted from that pair, or
        ' 0 for solid.
        EdModule.UnrW.BrushSetFlags(0, PF_NOTSOLID Or PF_SEMISOLID)
    End Sub

    Private Sub btnBrushSemisolid_Click(sender As Object, e As EventArgs) Handles btnBrushSemisolid.Click
        EdModule.UnrW.BrushSetFlags(PF_SEMISOLID, PF_NOTSOLID Or PF_SEMISOLID)
    End Sub

    Private Sub btnBrushNonsolid_Click(sender As Object, e As EventArgs) Handles btnBrushNonsolid.Click
        EdModule.UnrW.BrushSetFlags(PF_NOTSOLID, PF_NOTSOLID Or PF_SEMISOLID)
    End Sub

    Private Sub btnSetBrushGroup_Click(sender As Object, e As EventArgs) Handles btnSetBrushGroup.Click
        ' InputBox returns an empty string when the user cancels, so cancelling and an empty entry
        ' both leave the group unchanged.
        Dim groupName As String = InputBox("Group for brush:", "Set group")
        If groupName <> "" Then EdModule.UnrW.BrushSetGroup(groupName)
    End Sub

    Private Sub btnBrushSelectAdds_Click(sender As Object, e As EventArgs) Handles btnBrushSelectAdds.Click
        ' The brush selection buttons each send one fixed MAP SELECT command; the engine decides
        ' which brushes match.
        UnDllLoader.Exec("MAP SELECT ADDS")
    End Sub

    Private Sub btnBrushSelectSubtracts_Click(sender As Object, e As EventArgs) Handles btnBrushSelectSubtracts.Click
        UnDllLoader.Exec("MAP SELECT SUBTRACTS")
    End Sub

    Private Sub btnBrushSelectSemisolids_Click(sender As Object, e As EventArgs) Handles btnBrushSelectSemisolids.Click
        UnDllLoader.Exec("MAP SELECT SEMISOLIDS")
    End Sub

    Private Sub btnBrushSelectNonsolids_Click(sender As Object, e As EventArgs) Handles btnBrushSelectNonsolids.Click
        UnDllLoader.Exec("MAP SELECT NONSOLIDS")
    End Sub

    Private Sub btnBrushSelectAll_Click(sender As Object, e As EventArgs) Handles btnBrushSelectAll.Click
        UnDllLoader.Exec("MAP SELECT All")
    End Sub

    Private Sub btnBrushSelectNone_Click(sender As Object, e As EventArgs) Handles btnBrushSelectNone.Click
        UnDllLoader.Exec("MAP SELECT None")
    End Sub

    Private Sub btnBrushSelectFirst_Click(sender As Object, e As EventArgs) Handles btnBrushSelectFirst.Click
        UnDllLoader.Exec("MAP SELECT FIRST")
    End Sub

    Private Sub btnBrushSelectLast_Click(sender As Object, e As EventArgs) Handles btnBrushSelectLast.Click
        UnDllLoader.Exec("MAP SELECT LAST")
    End Sub

    Private Sub btnBrushSelectNext_Click(sender As Object, e As EventArgs) Handles btnBrushSelectNext.Click
        UnDllLoader.Exec("MAP SELECT NEXT")
    End Sub

    Private Sub btnBrushSelectPrev_Click(sender As Object, e As EventArgs) Handles btnBrushSelectPrev.Click
        UnDllLoader.Exec("MAP SELECT PREVIOUS")
    End Sub

    Private Sub btnBrushRotatePlus90_Click(sender As Object, e As EventArgs) Handles btnBrushRotatePlus90.Click
        ' The plus and minus buttons send the same YAW amount with opposite signs, and the 45
        ' buttons send half the amount of the 90 buttons.
        UnDllLoader.Exec("BRUSH ROTATEREL YAW=64")
    End Sub

    Private Sub btnBrushRotateMinus90_Click(sender As Object, e As EventArgs) Handles btnBrushRotateMinus90.Click
        UnDllLoader.Exec("BRUSH ROTATEREL YAW=-64")
    End Sub

    Private Sub btnBrushRotatePlus45_Click(sender As Object, e As EventArgs) Handles btnBrushRotatePlus45.Click
        UnDllLoader.Exec("BRUSH ROTATEREL YAW=32")
    End Sub

    Private Sub btnBrushRotateMinus45_Click(sender As Object, e As EventArgs) Handles btnBrushRotateMinus45.Click
        UnDllLoader.Exec("BRUSH ROTATEREL YAW=-32")
    End Sub

    Private Sub btnSelectSurfBrush_Click(sender As Object, e As EventArgs) Handles btnSelectSurfBrush.Click
        ' These two buttons send the same commands as the MatchingBrush and AdjacentCoplanars
        ' items of the surface context menu.
        UnDllLoader.Exec("Poly Select MATCHING Brush")
    End Sub

    Private Sub btnSelectSurfCoplanar_Click(sender As Object, e As EventArgs) Handles btnSelectSurfCoplanar.Click
        UnDllLoader.Exec("Poly Select ADJACENT COPLANARS")
    End Sub

    Private Sub btnBrushOrderFirst_Click(sender As Object, e As EventArgs) Handles btnBrushOrderFirst.Click
        UnDllLoader.Exec("Map SendTo First")
    End Sub

    Private Sub btnBrushOrderLast_Click(sender As Object, e As EventArgs) Handles btnBrushOrderLast.Click
        UnDllLoader.Exec("Map SendTo Last")
    End Sub

    Private Sub btnSetScaleX_Click(sender As Object, e As EventArgs) Handles btnSetScaleX.Click
        ' The three scale buttons differ only in the axis letter and the numeric box they read.
        ' Utils.NumToStr turns the box's Decimal value, converted to Double, into the text of the
        ' command.
        UnDllLoader.Exec("BRUSH SCALE X=" & Utils.NumToStr(CDbl(nuScaleX.Value)))
    End Sub

    Private Sub btnSetScaleY_Click(sender As Object, e As EventArgs) Handles btnSetScaleY.Click
        UnDllLoader.Exec("BRUSH SCALE Y=" & Utils.NumToStr(CDbl(nuScaleY.Value)))
    End Sub

    Private Sub btnSetScaleZ_Click(sender As Object, e As EventArgs) Handles btnSetScaleZ.Click
        UnDllLoader.Exec("BRUSH SCALE Z=" & Utils.NumToStr(CDbl(nuScaleZ.Value)))
    End Sub

    Private Sub btnSelectActorsAll_Click(sender As Object, e As EventArgs) Handles btnSelectActorsAll.Click
        UnDllLoader.Exec("ACTOR SELECT ALL")
    End Sub

    Private Sub btnSelectActorsNone_Click(sender As Object, e As EventArgs) Handles btnSelectActorsNone.Click
        UnDllLoader.Exec("ACTOR SELECT NONE")
    End Sub

    Private Sub btnSelectActorsOfclass_Click(sender As Object, e As EventArgs) Handles btnSelectActorsOfclass.Click
        Dim result As String = InputBox("Select actors of class:")
        ' The entered text is appended to the command exactly as typed; cancelling or leaving it
        ' empty sends nothing.
        If result <> "" Then UnDllLoader.Exec("ACTOR SELECT OFCLASS CLASS=" & result)
    End Sub

    Private Sub btnSelectSurfAll_Click(sender As Object, e As EventArgs) Handles btnSelectSurfAll.Click
        UnDllLoader.Exec("POLY SELECT ALL")
    End Sub

    Private Sub btnSelectSurfNone_Click(sender As Object, e As EventArgs) Handles btnSelectSurfNone.Click
        UnDllLoader.Exec("POLY SELECT NONE")
    End Sub

    Private Sub menuValidateLevel_Click(sender As Object, e As EventArgs) Handles menuValidateLevel.Click
        UnDllLoader.Exec("Level Validate")
        ' The validation command must run first, because its report is read back afterwards
        ' through GetProp("Text", "Results") and shown in a message box.
        MessageBox.Show(UnDllLoader.GetProp("Text", "Results"), "Validate level")
    End Sub

    Private Sub menuAntialias_Click(sender As Object, e As EventArgs) Handles menuAntialias.Click
        ' The four render menu items each send one REND command.
        UnDllLoader.Exec("REND SMOOTH")
    End Sub

    Private Sub menuStretch_Click(sender As Object, e As EventArgs) Handles menuStretch.Click
        UnDllLoader.Exec("REND STRETCH")
    End Sub

    Private Sub menuBilinear_Click(sender As Object, e As EventArgs) Handles menuBilinear.Click
        UnDllLoader.Exec("REND BILINEAR")
    End Sub

    Private Sub menuLightmap_Click(sender As Object, e As EventArgs) Handles menuLightmap.Click
        UnDllLoader.Exec("REND EXTRA3")
    End Sub

    Private Sub lbMoverKey0_Click(sender As Object, e As EventArgs) Handles lbMoverKey0.Click
        ' The four mover key labels and the four Key menu items further down call SetMoverKey with
        ' the same indices 0 to 3.
        EdModule.UnrW.SetMoverKey(0)
    End Sub

    Private Sub lbMoverKey1_Click(sender As Object, e As EventArgs) Handles lbMoverKey1.Click
        EdModule.UnrW.SetMoverKey(1)
    End Sub

    Private Sub lbMoverKey2_Click(sender As Object, e As EventArgs) Handles lbMoverKey2.Click
        EdModule.UnrW.SetMoverKey(2)
    End Sub

    Private Sub lbMoverKey3_Click(sender As Object, e As EventArgs) Handles lbMoverKey3.Click
        EdModule.UnrW.SetMoverKey(3)
    End Sub
    Private Sub ImageThreeStateSwitch1_StateChangedByUser(sender As Object, e As EventArgs) Handles ImageThreeStateSwitch1.StateChangedByUser
        ' The camera speed is 4 raised to the switch state: state 0 gives 1, 1 gives 4, and 2
        ' gives 16.
        EdModule.UnrW.SetCameraSpeed(CInt(4 ^ ImageThreeStateSwitch1.State))
    End Sub

    Private Sub menuBrushLoad_Click(sender As Object, e As EventArgs) Handles menuBrushLoad.Click
        ' The brush load, save, import and export items treat an empty dialog result as cancelled
        ' and call the engine only with a chosen path.
        Dim result As String = Utils.ShowOpenDialog("U3D files|*.u3d|All files|*.*", "", "")
        If result <> "" Then EdModule.UnrW.BrushLoad(result)
    End Sub

    Private Sub menuBrushSave_Click(sender As Object, e As EventArgs) Handles menuBrushSave.Click
        Dim result As String = Utils.ShowSaveDialog("U3D files|*.u3d|All files|*.*", "", "", "")
        If result <> "" Then EdModule.UnrW.BrushSave(result)
    End Sub

    Private Sub menuBrushImport_Click(sender As Object, e As EventArgs) Handles menuBrushImport.Click
        Dim result As String = Utils.ShowOpenDialog("T3D files|*.t3d|All files|*.*", "", "")
        If result <> "" Then EdModule.UnrW.BrushImport(result)
    End Sub

    Private Sub menuBrushExport_Click(sender As Object, e As EventArgs) Handles menuBrushExport.Click
        Dim result As String = Utils.ShowSaveDialog("T3D files|*.t3d|All files|*.*", "", "", "")
        If result <> "" Then EdModule.UnrW.BrushExport(result)
    End Sub

    Private Sub menuLevelLinks_Click(sender As Object, e As EventArgs) Handles menuLevelLinks.Click
        ' Shows the text returned by GetLevelLinks unchanged.
        MessageBox.Show(EdModule.UnrW.GetLevelLinks(), "Level links")
    End Sub

    Private Sub SurfacePropertiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SurfacePropertiesToolStripMenuItem.Click
        ' Surface properties is shown through ShowOrFocusForm, which the other tool-window buttons
        ' also use.
        Utils.ShowOrFocusForm(PolyWindow)
    End Sub

    Private Sub SelectAllSurfacesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllSurfacesToolStripMenuItem.Click
        ' The surface context menu items below send fixed POLY SELECT commands, some of which the
        ' toolbar also sends.
        UnDllLoader.Exec("POLY SELECT ALL")
    End Sub

    Private Sub SelectNoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectNoneToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT NONE")
    End Sub

    Private Sub MatchingGroupsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MatchingGroupsToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT MATCHING GROUPS")
    End Sub

    Private Sub MatchingItemsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MatchingItemsToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT MATCHING ITEMS")
    End Sub

    Private Sub MatchingBrushToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MatchingBrushToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT MATCHING BRUSH")
    End Sub

    Private Sub MatchingTextureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MatchingTextureToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT MATCHING TEXTURE")
    End Sub

    Private Sub AllAdjacentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AllAdjacentsToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT ADJACENT ALL")
    End Sub

    Private Sub AdjacentCoplanarsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjacentCoplanarsToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT ADJACENT COPLANARS")
    End Sub

    Private Sub AdjacentWallsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjacentWallsToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT ADJACENT WALLS")
    End Sub

    Private Sub AdjacentFloorsceilingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjacentFloorsceilingsToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT ADJACENT FLOORS")
    End Sub

    Private Sub AdjacentSlantsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjacentSlantsToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT ADJACENT SLANTS")
    End Sub

    Private Sub ReverseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReverseToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT REVERSE")
    End Sub

    Private Sub MemorizeSetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MemorizeSetToolStripMenuItem.Click
        ' The memory items store the current surface selection (SET), restore it (RECALL), or
        ' combine it with the stored one by union, intersection or xor.
        UnDllLoader.Exec("POLY SELECT MEMORY SET")
    End Sub

    Private Sub RecallMemoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecallMemoryToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT MEMORY RECALL")
    End Sub

    Private Sub OrWithMemoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrWithMemoryToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT MEMORY UNION")
    End Sub

    Private Sub AndWithMemoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AndWithMemoryToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT MEMORY INTERSECTION")
    End Sub

    Private Sub XorWithMemoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XorWithMemoryToolStripMenuItem.Click
        UnDllLoader.Exec("POLY SELECT MEMORY XOR")
    End Sub

    Private Sub FloorceilingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FloorceilingToolStripMenuItem.Click
        ' The texture alignment items send POLY TEXALIGN commands to the engine.
        UnDllLoader.Exec("POLY TEXALIGN FLOOR")
    End Sub

    Private Sub WallDirectionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WallDirectionToolStripMenuItem.Click
        UnDllLoader.Exec("POLY TEXALIGN WALLDIR")
    End Sub

    Private Sub WallPanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WallPanToolStripMenuItem.Click
        UnDllLoader.Exec("POLY TEXALIGN WALLPAN")
    End Sub

    Private Sub UnalignToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnalignToolStripMenuItem.Click
        UnDllLoader.Exec("POLY TEXALIGN DEFAULT")
    End Sub

    Private Sub TexturePanToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TexturePanToolStripMenuItem.Click
        ' This SetMode call passes a mode name string, while OnEngineCallback passes EMode values.
        EdModule.UnrW.SetMode("TEXTUREPAN")
    End Sub

    Private Sub TextureRotateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TextureRotateToolStripMenuItem.Click
        EdModule.UnrW.SetMode("TEXTUREROTATE")
    End Sub

    Private Sub TextureScaleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TextureScaleToolStripMenuItem.Click
        EdModule.UnrW.SetMode("TEXTURESCALE")
    End Sub

    Private Sub LevelPropertiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LevelPropertiesToolStripMenuItem.Click
        ' The level item opens level properties directly through PropertiesWindow, unlike
        ' btnPropLevel, which may open LevelProperties082 instead.
        PropertiesWindow.ShowLevelProperties()
    End Sub

    Private Sub ActorPropertiesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActorPropertiesToolStripMenuItem.Click
        Utils.ShowOrFocusForm(PropertiesWindow)
    End Sub

    Private Sub Key0baseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Key0baseToolStripMenuItem.Click
        EdModule.UnrW.SetMoverKey(0)
    End Sub

    Private Sub Key1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Key1ToolStripMenuItem.Click
        EdModule.UnrW.SetMoverKey(1)
    End Sub

    Private Sub Key2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Key2ToolStripMenuItem.Click
        EdModule.UnrW.SetMoverKey(2)
    End Sub

    Private Sub Key3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Key3ToolStripMenuItem.Click
        EdModule.UnrW.SetMoverKey(3)
    End Sub

    Private Sub SelectNoneToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SelectNoneToolStripMenuItem1.Click
        EdModule.UnrW.ActorSelectNone()
    End Sub

    Private Sub SelectAllOfThisTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllOfThisTypeToolStripMenuItem.Click
        ' Reads the class of the current selection and selects all actors of that class.
        EdModule.UnrW.ActorSelectOfClass(EdModule.UnrW.GetSelectedActorClass())
    End Sub

    Private Sub MakeThisCurrentClassToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MakeThisCurrentClassToolStripMenuItem.Click
        ' Makes the class of the selected actor the current class; the engine then reports
        ' EDC_CurClassChange, and OnEngineCallback updates the status bar.
        EdModule.UnrW.SetCurrentClass(EdModule.UnrW.GetSelectedActorClass())
    End Sub

    Private Sub PlaceOnFloorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlaceOnFloorToolStripMenuItem.Click
        ' The placement items send ACTOR MOVETO commands for floor, ceiling and floors above or
        ' below.
        UnDllLoader.Exec("ACTOR MOVETO FLOOR")
    End Sub

    Private Sub PlaceOnCeilingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PlaceOnCeilingToolStripMenuItem.Click
        UnDllLoader.Exec("ACTOR MOVETO CEILING")
    End Sub

    Private Sub FloorAboveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FloorAboveToolStripMenuItem.Click
        UnDllLoader.Exec("ACTOR MOVETO FLOORABOVE")
    End Sub

    Private Sub FloorBelowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FloorBelowToolStripMenuItem.Click
        UnDllLoader.Exec("ACTOR MOVETO FLOORBELOW")
    End Sub

    Private Sub DuplicateToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DuplicateToolStripMenuItem1.Click
        EdModule.UnrW.Duplicate()
    End Sub

    Private Sub DeleteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem1.Click
        EdModule.UnrW.Delete()
    End Sub

    Private Sub ActorContextMenu_Opening(sender As Object, e As CancelEventArgs) Handles ActorContextMenu.Opening
        ' Checked each time the actor menu opens, so the mover submenu follows the current
        ' selection.
        MoverToolStripMenuItem.Visible = EdModule.UnrW.IsSelectedActorMover()
    End Sub

    Private Sub EpicGamesWebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuEpicWebsite.Click
        UnDllLoader.Exec("LAUNCH WEB")
    End Sub

    Private Sub AboutAlternativeUEdToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuAbout.Click
        MessageBox.Show("Alternative UnrealEd - alternative editor for beta Unreal versions." & vbCrLf & "Version 5" & vbCrLf & "(c) Selritec 2016", "About Alternative UnrealEd", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuCut.Click
        ' Cut, copy and paste are passed straight to the engine, which decides what they act on.
        EdModule.UnrW.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuCopy.Click
        EdModule.UnrW.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuPaste.Click
        EdModule.UnrW.Paste()
    End Sub

    Private Sub ImportT3DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuImportT3D.Click
        Dim filename As String = Utils.ShowOpenDialog("T3D files|*.t3d|All files|*.*", "", "")
        If filename <> "" Then
            ' After an import, MapChanged receives an empty name, unlike Open, which passes the
            ' path that was loaded.
            EdModule.UnrW.MapImport(filename)
            EdModule.MapChanged("")
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuSaveAs.Click
        ' The Save As menu shares SaveAs with Save, which falls back to it when the map has no
        ' file name yet.
        SaveAs()
    End Sub

    Private Sub ExportT3DToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles menuExportT3D.Click
        Dim filename As String = Utils.ShowSaveDialog("T3D files|*.t3d|All files|*.*", "", "", "")
        ' Exports the map without calling MapChanged, so the map keeps its current file name.
        If filename <> "" Then EdModule.UnrW.MapExport(filename)
    End Sub

    ''' <summary>
    ''' Docks a form in the right half of SplitContainer1 and sizes that half to the form's width.
    ''' </summary>
    Public Sub DockInRightPanel(form As Form)
        ' With a container 1000 wide and a form 300 wide, the splitter moves to 700. When the form
        ' is wider than the container, the splitter stays at 10.
        SplitContainer1.SplitterDistance = Math.Max(10, SplitContainer1.Width - form.Width)
        Utils.PutFormInside(form, SplitContainer1.Panel2)
    End Sub

    ''' <summary>
    ''' Releases a form docked by DockInRightPanel and widens the left panel again.
    ''' </summary>
    Public Sub UndockFromRightPanel(form As Form)
        ' Only a form that is actually in Panel2 is released; for any other form, nothing changes.
        If form.Parent Is SplitContainer1.Panel2 Then
            Utils.FreeForm(form)
            ' Moving the splitter to the full width gives the whole container back to the left
            ' panel.
            SplitContainer1.SplitterDistance = SplitContainer1.Width
        End If
    End Sub

    Private Sub menuEditorOptions_Click_1(sender As Object, e As EventArgs) Handles menuEditorOptions.Click
        ' Shown modally, so the main window is blocked until the options dialog closes.
        EditorOptions.ShowDialog()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles menuNew.Click, btnNew.Click
        ' MaybeAskSave returns True only when the user chose Cancel; then the current map is kept
        ' and no new map is made.
        If MaybeAskSave() Then Return

        EdModule.UnrW.MapNew()
        EdModule.MapChanged("")
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles menuOpen.Click, btnOpen.Click
        If MaybeAskSave() Then Return

        ' The save prompt comes before the file dialog. If the file dialog is then cancelled, the
        ' current map stays loaded, even if it was just saved.
        Dim result As String = Utils.ShowOpenDialog("UNR files|*.unr|All files|*.*", "", "")
        If result <> "" Then
            EdModule.UnrW.MapLoad(result)
            ' MapChanged gets the loaded path, the same name that SaveAs passes after saving.
            EdModule.MapChanged(result)
        End If
    End Sub

    Private Sub SaveAs()
        ' An empty result means the dialog was cancelled, and neither MapSave nor MapChanged runs.
        Dim result As String = Utils.ShowSaveDialog("UNR files|*.unr|All files|*.*", "", "", "")
        If result <> "" Then
            EdModule.UnrW.MapSave(result, False)
            EdModule.MapChanged(result)
        End If
    End Sub

    Private Sub Save()
        ' A map that already has a file name is saved in place without calling MapChanged.
        ' Otherwise SaveAs asks for a path first.
        If EdModule.UnrW.CurrentMap <> "" Then
            EdModule.UnrW.MapSave(EdModule.UnrW.CurrentMap, False)
        Else
            SaveAs()
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles menuSave.Click, btnSave.Click
        Save()
    End Sub

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles menuUndo.Click, btnUndo.Click
        EdModule.UnrW.Undo()
    End Sub

    Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles menuRedo.Click, btnRedo.Click
        EdModule.UnrW.Redo()
    End Sub

    ''' <summary>
    ''' The menu item, toolbar button and brush button all share this one handler; Delete below is
    ''' wired the same way.
    ''' </summary>
    Private Sub btnDuplicate_Click(sender As Object, e As EventArgs) Handles menuDuplicate.Click, btnDuplicate.Click, btnBrushDuplicate.Click
        EdModule.UnrW.Duplicate()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles menuDelete.Click, btnDelete.Click, btnBrushDelete.Click
        EdModule.UnrW.Delete()
    End Sub

    Private Sub btnBrClass_Click(sender As Object, e As EventArgs) Handles btnBrClass.Click
        ' The browser buttons open their window or bring it to the front through
        ' Utils.ShowOrFocusForm.
        Utils.ShowOrFocusForm(ClassBrowser)
    End Sub

    Private Sub btnBrMusic_Click(sender As Object, e As EventArgs) Handles btnBrMusic.Click
        Utils.ShowOrFocusForm(MusicBrowser)
    End Sub

    Private Sub btnBrSound_Click(sender As Object, e As EventArgs) Handles btnBrSound.Click
        Utils.ShowOrFocusForm(SoundBrowser)
    End Sub

    Private Sub btnBrTexture_Click(sender As Object, e As EventArgs) Handles btnBrTexture.Click
        ' The "compat u95" setting chooses which texture browser opens; the actor properties
        ' button below uses the same setting.
        If EdSettings.Settings.GetBool("compat u95") Then Utils.ShowOrFocusForm(U95TextureBrowser) Else Utils.ShowOrFocusForm(TextureBrowser)
    End Sub

    Private Sub btnBrMesh_Click(sender As Object, e As EventArgs) Handles btnBrMesh.Click
        Utils.ShowOrFocusForm(MeshBrowser)
    End Sub

    Private Sub btnScriptEd_Click(sender As Object, e As EventArgs) Handles btnScriptEd.Click
        Utils.ShowOrFocusForm(ScriptWindow)
    End Sub

    Private Sub btnPropActor_Click(sender As Object, e As EventArgs) Handles btnPropActor.Click
        ' In U95 mode, the actor properties are fetched from the engine as text and shown in
        ' LongTextWindow, instead of in the properties window.
        If EdSettings.Settings.GetBool("compat u95") Then LongTextWindow.ShowText(UnDllLoader.GetProp("ACTOR", "PROPERTIES"), "U95 actor properties") Else Utils.ShowOrFocusForm(PropertiesWindow)
    End Sub

    Private Sub btnPropSurface_Click(sender As Object, e As EventArgs) Handles btnPropSurface.Click
        Utils.ShowOrFocusForm(PolyWindow)
    End Sub

    Private Sub btnPropLevel_Click(sender As Object, e As EventArgs) Handles btnPropLevel.Click
        ' When the engine returns an empty "levelproperties" value, the LevelProperties082 form is
        ' used; otherwise level properties open in PropertiesWindow.
        If UnDllLoader.GetProp("actor", "levelproperties") = "" Then LevelProperties082.Show() Else PropertiesWindow.ShowLevelProperties()
    End Sub

    Private Sub btnBuildGeom_Click(sender As Object, e As EventArgs) Handles btnBuildGeom.Click
        ' The geometry, BSP and lighting buttons each run one rebuild step, while Build All goes
        ' through RebuildOptions.
        EdModule.UnrW.RebuildMap()
    End Sub

    Private Sub btnBuildBSP_Click(sender As Object, e As EventArgs) Handles btnBuildBSP.Click
        EdModule.UnrW.RebuildBSP()
    End Sub

    Private Sub btnBuildLight_Click(sender As Object, e As EventArgs) Handles btnBuildLight.Click
        EdModule.UnrW.RebuildLighting()
    End Sub

    Private Sub btnBuildAll_Click(sender As Object, e As EventArgs) Handles btnBuildAll.Click
        ' Delegates to RebuildOptions.Rebuild rather than calling the three rebuild methods here.
        RebuildOptions.Rebuild()
    End Sub

    Private Sub btnBuildOptions_Click(sender As Object, e As EventArgs) Handles btnBuildOptions.Click
        Utils.ShowOrFocusForm(RebuildOptions)
    End Sub

    Private Sub btnModeCamera_Click(sender As Object, e As EventArgs) Handles btnModeCamera.Click
        ' The mode buttons send MODE commands to the engine, except MapEdit, which sends MAP
        ' EDIT=ON.
        UnDllLoader.Exec("MODE CAMERAMOVE")
    End Sub

    Private Sub btnModeRotate_Click(sender As Object, e As EventArgs) Handles btnModeRotate.Click
        UnDllLoader.Exec("MODE BRUSHROTATE")
    End Sub

    Private Sub btnModeScale_Click(sender As Object, e As EventArgs) Handles btnModeScale.Click
        UnDllLoader.Exec("MODE BRUSHSCALE")
    End Sub

    Private Sub btnModeMapEdit_Click(sender As Object, e As EventArgs) Handles btnModeMapEdit.Click
        UnDllLoader.Exec("MAP EDIT=ON")
    End Sub

    Private Sub btnModeActorAdd_Click(sender As Object, e As EventArgs) Handles btnModeActorAdd.Click
        UnDllLoader.Exec("MODE ADDACTOR")
    End Sub

    Private Sub btnModeTexPan_Click(sender As Object, e As EventArgs) Handles btnModeTexPan.Click
        UnDllLoader.Exec("MODE TEXTUREPAN")
    End Sub

    Private Sub btnModeTexRot_Click(sender As Object, e As EventArgs) Handles btnModeTexRot.Click
        UnDllLoader.Exec("MODE TEXTUREROTATE")
    End Sub

    Private Sub btnModeMore_Click(sender As Object, e As EventArgs) Handles btnModeMore.Click
        Utils.ShowOrFocusForm(ModeSelectionWindow)
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Add, subtract, intersect and deintersect each call one engine method that applies the
        ' current brush to the map.
        EdModule.UnrW.BrushAdd()
    End Sub

    Private Sub btnSubtract_Click(sender As Object, e As EventArgs) Handles btnSubtract.Click
        EdModule.UnrW.BrushSubtract()
    End Sub

    Private Sub btnIntersect_Click(sender As Object, e As EventArgs) Handles btnIntersect.Click
        EdModule.UnrW.BrushIntersect()
    End Sub

    Private Sub btnDeintersect_Click(sender As Object, e As EventArgs) Handles btnDeintersect.Click
        EdModule.UnrW.BrushDeintersect()
    End Sub

    Private Sub btnAddSpecial_Click(sender As Object, e As EventArgs) Handles btnAddSpecial.Click
        Utils.ShowOrFocusForm(AddSpecialWindow)
    End Sub

    Private Sub btnAddMover_Click(sender As Object, e As EventArgs) Handles btnAddMover.Click
        UnDllLoader.Exec("BRUSH ADDMOVER")
    End Sub

    Private Sub btnNewCam_Click(sender As Object, e As EventArgs) Handles btnNewCam.Click
        Utils.ShowOrFocusForm(NewCameraWindow)
    End Sub

    Private Sub btnPlayMap_Click(sender As Object, e As EventArgs) Handles btnPlayMap.Click
        ' Without a configured game executable the button does nothing, and the map is not saved.
        Dim playmapPath As String = EdSettings.Settings.GetProp("playmap path", "")
        If playmapPath = "" Then Return

        Dim fileName As String = Utils.InMyDir(Path.Combine("Temp", "Autoplay.unr"))
        ' The map is first saved to Temp\Autoplay.unr in the program's folder, so the game runs
        ' the current state without touching the map's own file.
        EdModule.UnrW.MapSave(fileName, True)

        Dim proci As New ProcessStartInfo()
        proci.FileName = playmapPath
        ' The arguments are prearg, path and postarg joined with nothing added, so any spaces or
        ' quotes must be part of the two settings.
        proci.Arguments = EdSettings.Settings.GetProp("playmap prearg", "") & fileName & EdSettings.Settings.GetProp("playmap postarg", "")
        ' With UseShellExecute False, the playmap path is started directly as a program, not
        ' opened through the shell.
        proci.UseShellExecute = False

        Process.Start(proci)
    End Sub

    ''' <summary>
    ''' Returns True only when the user cancels, which tells New, Open and FormClosing to stop. Yes
    ''' saves first and No skips saving; both return False. With "asksave" off, it returns False
    ''' without asking.
    ''' </summary>
    Public Function MaybeAskSave() As Boolean
        If EdSettings.Settings.GetBool("asksave") Then
            Dim name As String = EdModule.UnrW.CurrentMap
            ' An unsaved map has no file name, so the prompt uses the word "map" instead.
            If name = "" Then name = "map"
            Dim result As DialogResult = MessageBox.Show("Save changes to " & name & "?", "Save changes?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                Save()
            ElseIf result = Windows.Forms.DialogResult.Cancel Then
                Return True
            End If
        End If
        Return False
    End Function

    Private Sub SingleWindowInterface_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing through Application.Exit skips the save prompt.
        If e.CloseReason = CloseReason.ApplicationExitCall Then Return
        ' Cancelling the prompt keeps the window open.
        If MaybeAskSave() Then e.Cancel = True
    End Sub

    Private Sub menuPathsShow_Click(sender As Object, e As EventArgs) Handles menuPathsShow.Click
        ' The path menu items and the Build Paths button each send one PATHS command to the
        ' engine.
        UnDllLoader.Exec("PATHS SHOW")
    End Sub

    Private Sub menuPathsHide_Click(sender As Object, e As EventArgs) Handles menuPathsHide.Click
        UnDllLoader.Exec("PATHS HIDE")
    End Sub

    Private Sub menuPathsRemove_Click(sender As Object, e As EventArgs) Handles menuPathsRemove.Click
        UnDllLoader.Exec("PATHS REMOVE")
    End Sub

    Private Sub menuPathsDefine_Click(sender As Object, e As EventArgs) Handles menuPathsDefine.Click
        UnDllLoader.Exec("PATHS DEFINE")
    End Sub

    Private Sub btnBuildPaths_Click(sender As Object, e As EventArgs) Handles btnBuildPaths.Click
        UnDllLoader.Exec("PATHS BUILD")
    End Sub
End Class
