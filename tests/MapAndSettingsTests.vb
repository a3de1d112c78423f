''' <summary>
''' Round-trips maps, brushes and settings through the main window's menus, then checks that the
''' engine's counts and the status bar come back as they were. Most tests build a cube with
''' CubeBuilder, add it, and then save, export or load it against a unique file under TempDir.
''' Brushes reads the map's brush count as a string, so counts are compared as text. The first two
''' tests turn "asksave" off so that New and Open never stop on the unsaved-changes question. The
''' save-question test leaves that setting alone so it can answer the question itself.
''' </summary>
Public Class MapAndSettingsTests
    Private Shared Function Brushes() As String
        Return UnDllLoader.GetProp("Map", "Brushes")
    End Function

    <Fact>
    Public Sub MapSavedThenOpenedThroughTheMenuComesBackFromItsFile()
        ' With asksave off, the New and Open presses below run with no question, and the only
        ' dialogs are the file pickers answered with Answer(file).
        WithSetting("asksave", "off", Sub()
                                          Dim file = Path.Combine(TempDir, Unique("roundtrip") & ".unr")
                                          Builder("CubeBuilder").BuildPressed()
                                          Press(Main.btnAdd)
                                          WithDialogs(Sub() Press(Main.menuSaveAs), Answer(file))
                                          Press(Main.btnAdd)
                                          ' The second add comes after Save As, so this count
                                          ' differs from what the file holds. It returns after
                                          ' Open only if the plain Save below wrote the file
                                          ' again.
                                          Dim added = Brushes()
                                          ' Save writes over the map's own file without a dialog.
                                          Assert.Equal("", WithDialogs(Sub() Press(Main.menuSave)))
                                          ' After New the brush count must read "0". Otherwise the
                                          ' later equality could pass without anything being
                                          ' loaded.
                                          Press(Main.menuNew)
                                          Assert.Equal("0", Brushes())
                                          WithDialogs(Sub() Press(Main.menuOpen), Answer(file))
                                          Assert.Equal(added, Brushes())
                                          Assert.Equal(file, Main.lbFile.Text)
                                      End Sub)
    End Sub

    <Fact>
    Public Sub SelectionCountersFollowANewOrOpenedMap()
        WithSetting("asksave", "off", Sub()
                                          Dim file = Path.Combine(TempDir, Unique("selected") & ".unr")
                                          Builder("CubeBuilder").BuildPressed()
                                          Press(Main.btnAdd)
                                          Press(Main.btnSelectActorsAll)
                                          Press(Main.btnSelectSurfAll)
                                          ' Both counters are captured before saving. After Open
                                          ' they must come back with the same values, which shows
                                          ' the selection is stored in the map file.
                                          Dim counters = {Main.lbActorsSelected.Text, Main.lbSurfacesSelected.Text}
                                          WithDialogs(Sub() Press(Main.menuSaveAs), Answer(file))
                                          Press(Main.menuNew)
                                          ' New must reset both status-bar counters to "0", not
                                          ' leave the old map's selection counts in place.
                                          Assert.Equal({"0", "0"}, {Main.lbActorsSelected.Text, Main.lbSurfacesSelected.Text})
                                          WithDialogs(Sub() Press(Main.menuOpen), Answer(file))
                                          Assert.Equal(counters, {Main.lbActorsSelected.Text, Main.lbSurfacesSelected.Text})
                                          IO.File.Delete(file)
                                      End Sub)
    End Sub

    <Fact>
    Public Sub SaveQuestionStopsOnCancelAndSavesOnYes()
        ' Asksave keeps its setting here, so New asks about the added brush. A click on the Cancel
        ' button must abort the whole New.
        Ui.Run(Sub()
                   Dim file = Path.Combine(TempDir, Unique("asked") & ".unr")
                   Builder("CubeBuilder").BuildPressed()
                   WithDialogs(Sub() Press(Main.menuSaveAs), Answer(file))
                   Press(Main.btnAdd)
                   ' The file's size is taken after Save As but before the extra add, so a later
                   ' save that includes the new brush makes the file larger.
                   Dim added = Brushes(), saved = New FileInfo(file).Length
                   ' WithDialogs returns the text of the dialog it answered, and the question must
                   ' begin with "Save changes?".
                   Dim asked = WithDialogs(Sub() Press(Main.menuNew), Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = "Cancel").PerformClick())
                   Assert.StartsWith("Save changes?", asked)
                   Assert.Equal(added, Brushes())
                   Assert.Equal(file, Main.lbFile.Text)
                   ' Answer(file) answers the question affirmatively here, so the map is saved
                   ' over the same file before the new map replaces it. The file growing past its
                   ' earlier size proves the save happened.
                   WithDialogs(Sub() Press(Main.menuNew), Answer(file))
                   Assert.True(New FileInfo(file).Length > saved)
                   Assert.Equal("0", Brushes())
               End Sub)
    End Sub

    <Fact>
    Public Sub MapExportedThenImportedAsT3DComesBack()
        Ui.Run(Sub()
                   Dim file = Path.Combine(TempDir, Unique("map") & ".t3d")
                   Builder("CubeBuilder").BuildPressed()
                   Press(Main.btnAdd)
                   ' The count is taken at export time. The add after the export makes the live
                   ' map differ, so only the import can bring it back.
                   Dim exported = Brushes()
                   WithDialogs(Sub() Press(Main.menuExportT3D), Answer(file))
                   Press(Main.btnAdd)
                   WithDialogs(Sub() Press(Main.menuImportT3D), Answer(file))
                   Assert.Equal(exported, Brushes())
                   ' Importing a T3D does not make the map belong to that file, so the file label
                   ' stays empty.
                   Assert.Equal("", Main.lbFile.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BrushSavedOrExportedComesBackByLoadOrImport()
        Ui.Run(Sub()
                   ' Both brush files share one base name, one saved in the binary form and one
                   ' exported as text.
                   Dim u3d = Path.Combine(TempDir, Unique("brush") & ".u3d"), t3d = Path.ChangeExtension(u3d, ".t3d")
                   Builder("CubeBuilder").BuildPressed()
                   WithDialogs(Sub() Press(Main.menuBrushSave), Answer(u3d))
                   WithDialogs(Sub() Press(Main.menuBrushExport), Answer(t3d))
                   ' Each round first replaces the brush with a sheet, then loads or imports the
                   ' saved cube.
                   For Each pair In {Tuple.Create(Main.menuBrushLoad, u3d), Tuple.Create(Main.menuBrushImport, t3d)}
                       Builder("SheetBuilder").BuildPressed()
                       WithDialogs(Sub() Press(pair.Item1), Answer(pair.Item2))
                       Dim polys = CInt(UnDllLoader.GetProp("Map", "TotalPolys"))
                       Press(Main.btnAdd)
                       ' The add must contribute 6 polygons, a cube's six faces. That shows the
                       ' loaded cube, not the sheet, became the current brush.
                       Assert.Equal(polys + 6, CInt(UnDllLoader.GetProp("Map", "TotalPolys")))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsSavedThenLoadedComeBack()
        Ui.Run(Sub()
                   ' The value is saved, overwritten in memory, then reloaded. Load must replace
                   ' the in-memory value with the saved "-map=".
                   EdSettings.Settings.SetProp("playmap prearg", "-map=")
                   EdSettings.Settings.Save()
                   EdSettings.Settings.SetProp("playmap prearg", "changed")
                   EdSettings.Settings.Load()
                   Assert.Equal("-map=", EdSettings.Settings.GetProp("playmap prearg"))
               End Sub)
    End Sub
End Class
