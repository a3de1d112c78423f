Public Class StartTests
    <Fact>
    Public Sub MainWindowStartsOnTheEngine()
        Ui.Run(Sub()
                   Assert.Equal("four", EdSettings.Settings.GetProp("viewports"))
                   Assert.Contains(BrushBuilderLoader.BrushBuilders, Function(b) b.Name = "LinearStairBuilder")
                   Assert.NotNull(UnClassTree.ClassTree.FindSubclass("Light"))
                   Assert.Same(Main.MainMenu1, Main.Menu)
               End Sub)
    End Sub
End Class
