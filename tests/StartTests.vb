''' <summary>
''' Tests that the main window starts with its engine state in place, and that the saved "viewports"
''' setting decides what a new SingleWindowInterface's centre panel holds. Each test runs on the UI
''' thread through Ui.Run. The setting is saved before the window is created, and the Finally block
''' restores "four" and calls Init1 on Main even when an assertion fails.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowStartsOnTheEngine()
        Ui.Run(Sub()
                   ' Single also fails if the panel holds no control or more than one.
                   Assert.IsType(Of FourViewports)(Main.centerPanel.Controls.Cast(Of Control).Single())
                   Assert.Contains(BrushBuilderLoader.BrushBuilders, Function(b) b.Name = "LinearStairBuilder")
                   Assert.NotNull(UnClassTree.ClassTree.FindSubclass("Light"))
                   Assert.Same(Main.MainMenu1, Main.Menu)
               End Sub)
    End Sub

    ''' <summary>
    ''' A second main window starts with the saved setting; the engine is then handed back to the
    ''' first.
    ''' </summary>
    <Theory>
    <InlineData("one", GetType(ViewportForm))>
    <InlineData("none", Nothing)>
    Public Sub ViewportsSettingChoosesWhatTheCentrePanelHolds(ByVal viewports As String, ByVal held As Type)
        Ui.Run(Sub()
                   EdSettings.Settings.SetProp("viewports", viewports)
                   EdSettings.Settings.Save()
                   Dim w As New SingleWindowInterface
                   Try
                       w.Show()
                       Dim inside = w.centerPanel.Controls.Cast(Of Control).SingleOrDefault()
                       ' For "none" the panel is empty, so inside?.GetType() gives Nothing and
                       ' matches the Nothing expected.
                       Assert.Equal(held, inside?.GetType())
                       If inside IsNot Nothing Then Assert.True(inside.Visible)
                       If TypeOf inside Is ViewportForm Then
                           ' Resized, its camera takes the whole new size, as when it opened.
                           TakeLog()
                           w.Height += 40
                           Assert.Contains(" XR=" & inside.Width & " YR=" & inside.Height & " ", TakeLog())
                       End If
                   Finally
                       w.Dispose()
                       ' Restoring "four" lets later tests, such as MainWindowStartsOnTheEngine,
                       ' find FourViewports again.
                       EdSettings.Settings.SetProp("viewports", "four")
                       EdSettings.Settings.Save()
                       EdModule.Init1(Main)
                   End Try
               End Sub)
    End Sub
End Class
