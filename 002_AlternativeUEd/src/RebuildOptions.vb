''' <summary>
''' Shows map, BSP and lighting statistics read from UnDllLoader.GetProp, and builds command strings
''' that UnDllLoader.Exec runs to rebuild the level. Statistics are read when the form loads, when
''' the refresh button is clicked, and again after each rebuild. Rebuild runs its steps in a fixed
''' order: geometry, BSP, lighting, then paths, each only when its checkbox is ticked. The balance
''' trackbar feeds both its label and the BSP command.
''' </summary>
Public Class RebuildOptions

    Public Sub RefreshStats()
        ' Each label shows the raw string returned for its section and property pair, with no
        ' parsing or formatting here.
        lbPolys.Text = UnDllLoader.GetProp("BSP", "Polys")
        lbNodes.Text = UnDllLoader.GetProp("BSP", "Nodes")
        lbMaxDepth.Text = UnDllLoader.GetProp("BSP", "MaxDepth")
        lbAvgDepth.Text = UnDllLoader.GetProp("BSP", "AvgDepth")
        lbBranches.Text = UnDllLoader.GetProp("BSP", "Branches")
        lbCoplanars.Text = UnDllLoader.GetProp("BSP", "Coplanars")
        lbFronts.Text = UnDllLoader.GetProp("BSP", "Fronts")
        lbBacks.Text = UnDllLoader.GetProp("BSP", "Backs")
        lbLeaves.Text = UnDllLoader.GetProp("BSP", "Leaves")

        lbLightCount.Text = UnDllLoader.GetProp("Light", "Count")
        lbMeshes.Text = UnDllLoader.GetProp("Light", "Meshes")
        lbMeshPts.Text = UnDllLoader.GetProp("Light", "MeshPts")
        lbCacheSize.Text = UnDllLoader.GetProp("Light", "CacheSize")
        lbAvgSize.Text = UnDllLoader.GetProp("Light", "AvgSize")
        lbMaxSize.Text = UnDllLoader.GetProp("Light", "MaxSize")
        lbMeters.Text = UnDllLoader.GetProp("Light", "Meters")

        lbBrushes.Text = UnDllLoader.GetProp("Map", "Brushes")
        lbAdd.Text = UnDllLoader.GetProp("Map", "Add")
        lbSubtract.Text = UnDllLoader.GetProp("Map", "Subtract")
        lbSpecial.Text = UnDllLoader.GetProp("Map", "Special")
        lbAvgPolys.Text = UnDllLoader.GetProp("Map", "AvgPolys")
        lbTotalPolys.Text = UnDllLoader.GetProp("Map", "TotalPolys")
        lbPoints.Text = UnDllLoader.GetProp("Map", "Points")
        lbVectors.Text = UnDllLoader.GetProp("Map", "Vectors")
        lbSides.Text = UnDllLoader.GetProp("Map", "Sides")
        lbBounds.Text = UnDllLoader.GetProp("Map", "Bounds")
        lbZones.Text = UnDllLoader.GetProp("Map", "Zones")
        lbPlanes.Text = UnDllLoader.GetProp("Map", "Planes")
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshStats()
    End Sub

    Private Sub RebuildOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshStats()
    End Sub

    Private Sub trbBalance_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbBalance.Scroll
        ' Mirrors the trackbar position into its label; Rebuild reads trbBalance.Value directly
        ' rather than this label.
        lbBalanceValue.Text = CStr(trbBalance.Value)
    End Sub

    Public Sub Rebuild()
        If cbGeometry.Checked Then
            UnDllLoader.Exec("MAP REBUILD")
        End If
        If cbBSP.Checked Then
            ' With rbGood checked, balance 15, ZONES ticked and OPTGEOM unticked, the command
            ' becomes "BSP REBUILD GOOD BALANCE=15 ZONES". If none of the three quality buttons is
            ' checked, no quality word is added, but BALANCE is always appended.
            Dim bspopt As String = "BSP REBUILD"
            If rbLame.Checked Then
                bspopt = bspopt + " LAME"
            ElseIf rbGood.Checked Then
                bspopt = bspopt + " GOOD"
            ElseIf rbOptimal.Checked Then
                bspopt = bspopt + " OPTIMAL"
            End If
            bspopt = bspopt & " BALANCE=" & CStr(trbBalance.Value)
            If cbBuildZones.Checked Then
                bspopt = bspopt + " ZONES"
            End If
            If cbOptimizeGeometry.Checked Then
                bspopt = bspopt + " OPTGEOM"
            End If
            UnDllLoader.Exec(bspopt)
        End If
        If cbLighting.Checked Then
            Dim lightopt As String = "LIGHT APPLY"
            ' The SELECTED value is whatever Utils.OnOff returns for the checkbox state.
            lightopt = lightopt + " SELECTED=" + Utils.OnOff(cbSelectedLightsOnly.Checked)
            UnDllLoader.Exec(lightopt)
        End If
        If cbPaths.Checked Then
            Dim pathsopt As String = "PATHS BUILD"
            ' If neither radio button is checked, plain "PATHS BUILD" is sent.
            If rbLow.Checked Then
                pathsopt = pathsopt + " LOWOPT"
            ElseIf rbHigh.Checked Then
                pathsopt = pathsopt + " HIGHOPT"
            End If
            UnDllLoader.Exec(pathsopt)
        End If
    End Sub

    Private Sub btnRebuild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRebuild.Click
        Rebuild()
        ' Stats are read after Rebuild so the labels show the counts of the rebuilt level rather
        ' than the previous ones.
        RefreshStats()
    End Sub
End Class
