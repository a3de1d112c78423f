' Turns editor menu and toolbar actions into engine command strings sent through Unr.Exec, or into
' UnrW calls, and opens the editor's tool windows. Startup runs in two steps. ActInit1 loads
' settings, makes the browsers dockable and binds the engine to the callback window's handle.
' ActInit2 then sets the default grids, backups and log visibility, and loads a first map.
' CurrentMapPath is shared state: loading, saving and starting a new map update it and also store
' it as the last-map setting, which ActInit2 reads on the next start. BrushBuilders holds one
' shared instance of each brush builder.
Imports System.Runtime.InteropServices

Public Module EditorActions

    ''' <summary>
    ''' Settings must be loaded first because ActInit2 reads them. A COMException thrown by Unr.Init
    ''' is caught and discarded, so APP SET HWND is still sent with the same window handle.
    ''' </summary>
    Sub ActInit1(ByVal callbackWindow As Form)
        EdSettings.Settings.Load()
        DockableWindows.MakeWindowDockable(ClassBrowser)
        DockableWindows.MakeWindowDockable(TextureBrowser)

        Try
            Unr.Init(0, CType(callbackWindow.Handle, Integer))
        Catch ex As COMException
        End Try
        Unr.Exec("APP SET HWND=" & callbackWindow.Handle.ToInt32())
    End Sub

    ''' <summary>
    ''' Turns the grid on at 16 units on all three axes and turns the rotation grid on with pitch
    ''' 16, roll 16 and yaw 2. Backups follow the "backups" setting, and the "backups timeminutes"
    ''' interval defaults to 5.
    ''' </summary>
    Sub ActInit2()
        ActSetGrid(True)
        ActSetGrid(16)
        ActSetRotGrid(True)
        ActSetRotGrid(16, 16, 2)

        Backups.Init()
        Backups.SetSettings(EdSettings.Settings.GetBool("backups"), CInt(EdSettings.Settings.GetProp("backups timeminutes", 5)))

        ' The value is lowercased, so "Hide" and "HIDE" both match. Any other value, including
        ' empty, leaves the log window unchanged.
        Dim startupLogMode As String = EdSettings.Settings.GetProp("startup log", "").ToLower()
        Select Case startupLogMode
            Case "minimize"
                Unr.Exec("APP MINIMIZE")
            Case "hide"
                Unr.Exec("APP HIDE")
        End Select

        Dim mapLoaded As Boolean = False

        ' Element 0 is the executable path, so index 1 is the first user argument. A map named
        ' there takes priority over the last map. If that path does not exist, the code falls
        ' through to the last-map branch.
        Dim cmdLineArgs() As String = System.Environment.GetCommandLineArgs()
        If cmdLineArgs.GetLength(0) > 1 Then
            If System.IO.File.Exists(cmdLineArgs(1)) Then
                MapLoad(cmdLineArgs(1))
                mapLoaded = True
            End If
        End If
        ' The last map loads only when "startup lastmap" is on, the stored path is non-empty and
        ' the file still exists.
        If mapLoaded = False Then
            If EdSettings.Settings.GetBool("startup lastmap") Then
                Dim lastMapPath As String = EdSettings.Settings.GetProp("startup lastmappath", "")
                If lastMapPath <> "" Then
                    If System.IO.File.Exists(lastMapPath) Then
                        MapLoad(lastMapPath)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Empty means the map has no file yet. Before any change it is Nothing, which VB string
    ''' comparison treats as equal to "", so ActSave still routes to SaveAs in that case.
    ''' </summary>
    Private CurrentMapPath As String
    ''' <summary>
    ''' Also writes the path to settings so the next start can reopen it. ActNew passes "", which
    ''' clears both, so ActInit2 will not load a last map.
    ''' </summary>
    Private Sub CurrentMapChange(ByVal file As String)
        CurrentMapPath = file
        EdSettings.Settings.SetProp("startup lastmappath", file)
    End Sub

    Private Sub MapLoad(ByVal file As String)
        UnrW.MapLoad(file)
        CurrentMapChange(file)
    End Sub

    Sub ActNew()
        UnrW.MapNew()
        CurrentMapChange("")
    End Sub

    ''' <summary>
    ''' An empty path from the dialog is treated as a cancel and nothing is loaded.
    ''' </summary>
    Sub ActOpen()
        Dim path As String = ShowOpenDialog("UNR files|*.unr|All files|*.*", "", "")
        If path <> "" Then
            MapLoad(path)
        End If
    End Sub

    Private Sub SaveAs()
        Dim path As String = ShowSaveDialog("UNR files|*.unr|All files|*.*", "", "", "")
        If path <> "" Then
            UnrW.MapSave(path)
            CurrentMapChange(path)
        End If
    End Sub

    ''' <summary>
    ''' Saves silently to the known path. Otherwise it asks for a name through SaveAs, which records
    ''' the chosen path.
    ''' </summary>
    Sub ActSave()
        If CurrentMapPath <> "" Then
            UnrW.MapSave(CurrentMapPath)
        Else
            SaveAs()
        End If
    End Sub

    Sub ActSaveAs()
        SaveAs()
    End Sub

    Sub ActUndo()
        Unr.Exec("TRANSACTION UNDO")
    End Sub

    Sub ActRedo()
        Unr.Exec("TRANSACTION REDO")
    End Sub

    Sub ActDuplicate()
        Unr.Exec("DUPLICATE")
    End Sub

    Sub ActDelete()
        Unr.Exec("DELETE")
    End Sub

    ''' <summary>
    ''' Clears only the field, not the stored last-map setting. The next Save asks for a file name,
    ''' while the next startup may still reopen the previously stored map.
    ''' </summary>
    Sub ActImportT3D()
        Dim path As String = ShowOpenDialog("T3D files|*.t3d|All files|*.*", "", "")
        If path <> "" Then
            UnrW.MapImport(path)
            CurrentMapPath = ""
        End If
    End Sub

    Sub ActExportT3D()
        Dim path As String = ShowSaveDialog("T3D files|*.t3d|All files|*.*", "", "", "")
        If path <> "" Then
            UnrW.MapExport(path)
        End If
    End Sub


    Sub ActBrowserClass()
        ShowOrFocusForm(ClassBrowser)
    End Sub

    ''' <summary>
    ''' The "compat u95" setting selects which texture browser form is opened.
    ''' </summary>
    Sub ActBrowserTexture()
        If EdSettings.Settings.GetBool("compat u95") Then
            ShowOrFocusForm(U95TextureBrowser)
        Else
            ShowOrFocusForm(TextureBrowser)
        End If
    End Sub

    Sub ActBrowserMusic()
    End Sub

    Sub ActBrowserSound()
        ShowOrFocusForm(SoundBrowser)
    End Sub

    Sub ActBrowserMesh()
        ShowOrFocusForm(MeshBrowser)
    End Sub


    Sub ActScriptEditor()
        ShowOrFocusForm(ScriptWindow)
    End Sub


    Sub ActPropertiesActor()
        ShowOrFocusForm(PropertiesWindow)
    End Sub

    Sub ActPropertiesSurface()
        ShowOrFocusForm(PolyWindow)
    End Sub

    ''' <summary>
    ''' An empty result for the actor "levelproperties" query switches to the LevelProperties082
    ''' form. Any other value uses PropertiesWindow's level view.
    ''' </summary>
    Sub ActPropertiesLevel()
        If Unr.GetProp("actor", "levelproperties") = "" Then
            LevelProperties082.Show()
        Else
            PropertiesWindow.ShowLevelProperties()
        End If
    End Sub

    Sub ActRebuildGeometry()
        UnrW.RebuildMap()
    End Sub

    Sub ActRebuildBSP()
        UnrW.RebuildBSP()
    End Sub

    Sub ActRebuildLight()
        UnrW.RebuildLighting()
    End Sub

    ''' <summary>
    ''' Delegates to the same RebuildOptions form that ActRebuildOptions shows.
    ''' </summary>
    Sub ActRebuildAll()
        RebuildOptions.Rebuild()
    End Sub

    Sub ActRebuildOptions()
        ShowOrFocusForm(RebuildOptions)
    End Sub


    Sub ActPlayMap()

    End Sub


    Sub ActShowLog()
        Unr.Exec("APP SHOW")
    End Sub


    Sub ActModeCameraMove()
        Unr.Exec("MODE CAMERAMOVE")
    End Sub

    Sub ActModeBrushRotate()
        Unr.Exec("MODE BRUSHROTATE")
    End Sub

    Sub ActModeBrushScale()
        Unr.Exec("MODE BRUSHSCALE")
    End Sub

    Sub ActModeMapEdit()
        Unr.Exec("MAP EDIT=ON")
    End Sub

    Sub ActModeActorAdd()
        Unr.Exec("MODE ADDACTOR")
    End Sub

    Sub ActModeTextureMove()
        Unr.Exec("MODE TEXTUREPAN")
    End Sub

    Sub ActModeTextureRotate()
        Unr.Exec("MODE TEXTUREROTATE")
    End Sub

    Sub ActModeMore()
        ShowOrFocusForm(ModeSelectionWindow)
    End Sub


    Sub ActBBCube()
        BrushBuilders.CubeBuilder.BuildAndSet()
    End Sub

    Sub ActBBCubeProps()
        BrushBuilders.CubeBuilder.ShowPropertiesAsync()
    End Sub

    Sub ActBBCurvedStair()
        BrushBuilders.CurvedStairBuilder.BuildAndSet()
    End Sub

    Sub ActBBCurvedStairProps()
        BrushBuilders.CurvedStairBuilder.ShowPropertiesAsync()
    End Sub

    Sub ActBBSpiralStair()
        BrushBuilders.SpiralStairBuilder.BuildAndSet()
    End Sub

    Sub ActBBSpiralStairProps()
        BrushBuilders.SpiralStairBuilder.ShowPropertiesAsync()
    End Sub

    Sub ActBBLinearStair()
        BrushBuilders.LinearStairBuilder.BuildAndSet()
    End Sub

    Sub ActBBLinearStairProps()
        BrushBuilders.LinearStairBuilder.ShowPropertiesAsync()
    End Sub

    ''' <summary>
    ''' BRUSH SET is sent with no parameters. When the "editing cameramove on brushbuild" setting is
    ''' on, the editor then returns to camera-move mode.
    ''' </summary>
    Sub ActBBNone()
        Unr.Exec("BRUSH SET")
        If EdSettings.Settings.GetBool("editing cameramove on brushbuild") Then
            UnrW.SetMode(UnWrapper.EMode.CameraMove)
        End If
    End Sub

    Sub ActBBSheet()
        BrushBuilders.SheetBuilder.BuildAndSet()
    End Sub

    Sub ActBBSheetProps()
        BrushBuilders.SheetBuilder.ShowPropertiesAsync()
    End Sub

    Sub ActBBCylinder()
        BrushBuilders.CylinderBuilder.BuildAndSet()
    End Sub

    Sub ActBBCylinderProps()
        BrushBuilders.CylinderBuilder.ShowPropertiesAsync()
    End Sub

    Sub ActBBCone()
        BrushBuilders.ConeBuilder.BuildAndSet()
    End Sub

    Sub ActBBConeProps()
        BrushBuilders.ConeBuilder.ShowPropertiesAsync()
    End Sub

    Sub ActBBVolumetric()
        BrushBuilders.VolumetricBuilder.BuildAndSet()
    End Sub

    Sub ActBBVolumetricProps()
        BrushBuilders.VolumetricBuilder.ShowPropertiesAsync()
    End Sub

    Sub ActBBSphere()
        BrushBuilders.TetrahedronBuilder.BuildAndSet()
    End Sub

    Sub ActBBSphereProps()
        BrushBuilders.TetrahedronBuilder.ShowPropertiesAsync()
    End Sub

    Sub ActAdd()
        UnrW.BrushAdd()
    End Sub

    Sub ActSubtract()
        UnrW.BrushSubtract()
    End Sub

    Sub ActIntersect()
        UnrW.BrushIntersect()
    End Sub

    Sub ActDeintersect()
        UnrW.BrushDeintersect()
    End Sub

    Sub ActAddSemisolid()
        UnrW.BrushAddSemisolid()
    End Sub

    Sub ActAddNonsolid()
        UnrW.BrushAddNonsolid()
    End Sub


    Sub ActAddMover()
        Unr.Exec("BRUSH ADDMOVER")
    End Sub

    Sub ActSetMoverKey(ByVal key As Byte)
        UnrW.SetMoverKey(key)
    End Sub


    ''' <summary>
    ''' VB lets only the declaring module raise this event, so ActRaiseEdCallback gives other code a
    ''' way to fire it.
    ''' </summary>
    Event ActOnEdCallback(ByVal num As EUnrealEdCallbacks)

    Sub ActRaiseEdCallback(ByVal num As EUnrealEdCallbacks)
        RaiseEvent ActOnEdCallback(num)
    End Sub


    Function ActGetCurrentClass() As String
        Return UnrW.GetCurrentClass()
    End Function

    Function ActGetCurrentTexture() As String
        Return UnrW.GetCurrentTexture()
    End Function

    Function ActGetSelectedActorClass() As String
        Return UnrW.GetSelectedActorClass()
    End Function

    ''' <summary>
    ''' Returns "" after ActNew or an import, and Nothing if no map path was ever set.
    ''' </summary>
    Function ActGetCurrentFile() As String
        Return CurrentMapPath
    End Function


    ''' <summary>
    ''' The Boolean overload toggles the grid through OnOff. The Integer overload applies one size
    ''' to every axis; for example, 16 gives "MAP GRID X=16 Y=16 Z=16".
    ''' </summary>
    Sub ActSetGrid(ByVal value As Boolean)
        Unr.Exec("MODE GRID=" & OnOff(value))
    End Sub

    Sub ActSetGrid(ByVal size As Integer)
        Unr.Exec("MAP GRID X=" & size & " Y=" & size & " Z=" & size)
    End Sub

    Sub ActSetRotGrid(ByVal value As Boolean)
        Unr.Exec("MODE ROTGRID=" & OnOff(value))
    End Sub

    ''' <summary>
    ''' Arguments map in pitch, roll, yaw order. The ActInit2 call produces "MAP ROTGRID PITCH=16
    ''' ROLL=16 YAW=2".
    ''' </summary>
    Sub ActSetRotGrid(ByVal pitch As Integer, ByVal roll As Integer, ByVal yaw As Integer)
        Unr.Exec("MAP ROTGRID PITCH=" & pitch & " ROLL=" & roll & " YAW=" & yaw)
    End Sub

    Sub ActSetCameraSpeed(ByVal speed As Integer)
        Unr.Exec("MODE SPEED=" & speed)
    End Sub


    Sub ActRendAntialiasing()
        Unr.Exec("REND SMOOTH")
    End Sub

    Sub ActRendStretch()
        Unr.Exec("REND STRETCH")
    End Sub

    Sub ActRendBilinear()
        Unr.Exec("REND BILINEAR")
    End Sub

    Sub ActRendLightmapOnly()
        Unr.Exec("REND EXTRA3")
    End Sub

End Module

''' <summary>
''' Each shape has one instance. The matching Act and Act...Props actions both use it, so building
''' and property editing act on the same object.
''' </summary>
Public Module BrushBuilders
    Public LinearStairBuilder As New LinearStairBuilder
    Public CylinderBuilder As New CylinderBuilder
    Public CubeBuilder As New CubeBuilder
    Public ConeBuilder As New ConeBuilder
    Public SheetBuilder As New SheetBuilder
    Public VolumetricBuilder As New VolumetricBuilder
    Public CurvedStairBuilder As New CurvedStairBuilder
    Public SpiralStairBuilder As New SpiralStairBuilder
    Public TetrahedronBuilder As New TetrahedronBuilder
End Module
