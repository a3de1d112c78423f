Public Class MapAndSettingsTests
    <Fact>
    Public Sub MapSavedThenOpenedComesBackFromItsFile()
        Ui.Run(Sub()
                   Dim file = Path.Combine(Path.GetTempPath(), "roundtrip.unr")
                   BrushBuilderLoader.BrushBuilders.First(Function(b) b.Name = "CubeBuilder").BuildPressed()
                   EdModule.UnrW.BrushAdd()
                   Dim brushes = UnDllLoader.GetProp("Map", "Brushes")
                   EdModule.UnrW.MapSave(file)
                   Assert.True(IO.File.Exists(file))
                   UnDllLoader.Exec("MAP NEW")
                   Assert.Equal("0", UnDllLoader.GetProp("Map", "Brushes"))
                   EdModule.UnrW.MapLoad(file)
                   Assert.Equal(brushes, UnDllLoader.GetProp("Map", "Brushes"))
                   Assert.Equal(file, EdModule.UnrW.CurrentMap)
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsSavedThenLoadedComeBack()
        Ui.Run(Sub()
                   EdSettings.Settings.SetProp("playmap prearg", "-map=")
                   EdSettings.Settings.Save()
                   EdSettings.Settings.SetProp("playmap prearg", "changed")
                   EdSettings.Settings.Load()
                   Assert.Equal("-map=", EdSettings.Settings.GetProp("playmap prearg"))
                   Assert.Equal("four", EdSettings.Settings.GetProp("viewports"))
               End Sub)
    End Sub
End Class
