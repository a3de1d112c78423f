''' <summary>
''' The class browser, script editor, properties windows, surface properties, rebuild statistics
''' and macros, each driven through its own window on the engine stand-in.
''' </summary>
Public Class ClassesAndPropertiesTests
    Private Shared Function Browser() As ClassBrowser
        ' Shown before returning, so the browser's controls are live for the presses that follow;
        ' every helper below goes through it.
        Forms.ClassBrowser.Show()
        Return Forms.ClassBrowser
    End Function

    Private Shared Function Node(ByVal name As String) As TreeNode
        Dim all As New List(Of TreeNode)
        ' Walks the whole tree depth first, collecting nodes at every depth.
        Dim walk As Action(Of TreeNodeCollection) = Sub(nodes)
                                                        For Each n As TreeNode In nodes
                                                            all.Add(n)
                                                            walk(n.Nodes)
                                                        Next
                                                    End Sub
        walk(Browser().MainTreeView.Nodes)
        ' The match is on exact node text, and Nothing comes back when no node has it, which the
        ' delete test relies on.
        Return all.FirstOrDefault(Function(n) n.Text = name)
    End Function

    ''' <summary>Selects the class in the browser's tree, as a click on its node does.</summary>
    Private Shared Sub SelectClass(ByVal name As String)
        Browser().MainTreeView.SelectedNode = Node(name)
    End Sub

    ''' <summary>Creates a class below parent through the browser's New class window.</summary>
    Private Shared Function NewClass(ByVal parent As String) As String
        Dim name = Unique("TestClass")
        ' The parent must be selected before the menu item is pressed, since the new class goes
        ' below the selected node.
        SelectClass(parent)
        Press(Browser().NewBelowSelectedToolStripMenuItem)
        Forms.NewClassWindow.tbName.Text = name
        Press(Forms.NewClassWindow.btnOK)
        Return name
    End Function

    <Fact>
    Public Sub SettingTheClassShowsItAndReachesTheEngine()
        Ui.Run(Sub()
                   Press(Browser().btnSetPathNode)
                   ' The browser box shows the class with its package, Scene.PathNode, while the
                   ' engine's ED CURCLASS and the main window's label hold the bare name.
                   Assert.Equal("Scene.PathNode", Browser().tbCurrentClass.Text)
                   Assert.Equal("PathNode", UnDllLoader.GetProp("ED", "CURCLASS"))
                   Assert.Equal("PathNode", Main.lbCurClass.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewClassAppearsInTheTreeAndDeleteRemovesIt()
        Ui.Run(Sub()
                   Dim name = NewClass("Gadget")
                   Assert.Equal("Gadget", Node(name).Parent.Text)
                   SelectClass(name)
                   WithDialogs(Sub() Press(Browser().DeleteToolStripMenuItem), Answer(""))
                   Assert.Null(Node(name))
                   ' The engine's CLASS EXISTS query answering 0 shows the delete reached the
                   ' engine, not only the tree.
                   Assert.Equal("0", UnDllLoader.GetProp("CLASS", "EXISTS NAME=" & name))
               End Sub)
    End Sub

    <Fact>
    Public Sub ScriptShowsTheClassAndAnEditReadsBack()
        Ui.Run(Sub()
                   Dim name = NewClass("Marker")
                   SelectClass(name)
                   Press(Browser().btnShowScript)
                   Dim w = Forms.ScriptWindow
                   Assert.True(w.Visible)
                   Assert.Equal(name, w.lsbScriptList.SelectedItem)
                   ' A new class's script starts with a header naming it and its parent.
                   Assert.StartsWith("class " & name & " from Marker", w.rtbScript.Text)
                   TakeLog()
                   ' Only the text is set, with nothing pressed, and that alone must send both
                   ' SETPROP TEXT and SETPROP SCRIPT for the class.
                   w.rtbScript.Text = "class " & name & " from Marker" & vbLf & "-- Edited." & vbLf
                   Dim log = TakeLog()
                   Assert.Contains("SETPROP TEXT " & name & "=class", log)
                   Assert.Contains("SETPROP SCRIPT " & name & "=class", log)
                   ' Reading the code back from the engine shows the edit was stored there.
                   Assert.Contains("-- Edited.", EdModule.UnrW.GetCode(name))
                   w.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CompilingTheScriptShowsTheResult()
        Ui.Run(Sub()
                   Dim name = NewClass("Marker")
                   SelectClass(name)
                   Press(Browser().btnShowScript)
                   Dim w = Forms.ScriptWindow
                   ' The message shown on compiling must contain no errors.
                   Assert.Contains("no errors", Shown(Sub() Press(w.CompileThisClassToolStripMenuItem)))
                   w.Close()
               End Sub)
    End Sub

    ''' <summary>The rows of a properties window: name to (value, type).</summary>
    Private Shared Function Rows(ByVal w As PropertiesWindow) As Dictionary(Of String, String)
        ' Each row name maps to the text of its value column, SubItems(1); the type column is not
        ' included, and two rows with one name would make ToDictionary throw.
        Return w.PropertiesListView.Items.Cast(Of ListViewItem).ToDictionary(Function(i) i.Text, Function(i) i.SubItems(1).Text)
    End Function

    ''' <summary>Selects the row and types or picks the value, as the user does.</summary>
    Private Shared Sub Edit(ByVal w As PropertiesWindow, ByVal name As String, ByVal value As String)
        Dim row = w.PropertiesListView.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name)
        ' Selecting the row first decides which editor shows, so the visibility check after it
        ' picks the combo box for rows with a value list and the text box otherwise.
        row.Selected = True
        If w.cmbValueList.Visible Then w.cmbValueList.SelectedItem = value Else w.tbValue.Text = value
    End Sub

    <Fact>
    Public Sub DefaultPropertiesEditReadsBack()
        Ui.Run(Sub()
                   Dim name = NewClass("Light")
                   SelectClass(name)
                   Press(Browser().btnShowDefaultProps)
                   ' Found by title, since more than one properties window may be open at once.
                   Dim w = Application.OpenForms.OfType(Of PropertiesWindow).First(Function(f) f.Text = name & " default properties")
                   ' The new class shows 64 for Reach before any edit.
                   Assert.Equal("64", Rows(w)("Reach"))
                   TakeLog()
                   Edit(w, "Reach", "80.5")
                   ' Editing alone sends the change, naming the class in quotes and then the
                   ' property with its new value.
                   Assert.Contains("SETPROP Actor DefaultProperties CLASS=""" & name & """=Reach=80.5", TakeLog())
                   w.Close()
                   SelectClass(name)
                   ' The window is opened afresh, so the new value must appear after reopening.
                   Press(Browser().btnShowDefaultProps)
                   w = Application.OpenForms.OfType(Of PropertiesWindow).First(Function(f) f.Text = name & " default properties")
                   Assert.Equal("80.5", Rows(w)("Reach"))
                   w.Close()
               End Sub)
    End Sub

    <Theory>
    <InlineData("Stops", "INT", "3")>
    <InlineData("Veiled", "BOOLEAN", "True")>
    <InlineData("OnBump", "BYTE.EBump", "Bump_Crush")>
    Public Sub ActorPropertiesEditReadsBack(ByVal prop As String, ByVal type As String, ByVal value As String)
        Ui.Run(Sub()
                   Press(Main.btnAddMover)
                   Press(Main.btnPropActor)
                   Dim w = Forms.PropertiesWindow
                   Assert.Equal("Mover properties", w.Text)
                   Dim row = w.PropertiesListView.Items.Cast(Of ListViewItem).First(Function(i) i.Text = prop)
                   ' The third column holds the type; the current value must differ from the one
                   ' set, so the read-back proves a change.
                   Assert.Equal(type, row.SubItems(2).Text)
                   Assert.NotEqual(value, row.SubItems(1).Text)
                   Edit(w, prop, value)
                   w.Close()
                   Press(Main.btnPropActor)
                   ' Reopened after Close, the window must show the edited value.
                   Assert.Equal(value, Rows(Forms.PropertiesWindow)(prop))
                   Forms.PropertiesWindow.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub LevelPropertiesEditReadsBack()
        ' A new level, with its LevelInfo actor: at the start the program opened the runner's first
        ' argument as a map, which holds none.
        WithSetting("asksave", "off", Sub()
                                          ' With asksave off, New starts a level without asking to
                                          ' save the current one.
                                          Press(Main.menuNew)
                                          Press(Main.btnPropLevel)
                                          Dim w = Application.OpenForms.OfType(Of PropertiesWindow).First(Function(f) f.Text = "Level properties")
                                          ' Appending ! makes the new caption differ from whatever
                                          ' the current one is.
                                          Dim title = Rows(w)("Caption") & "!"
                                          TakeLog()
                                          Edit(w, "Caption", title)
                                          Assert.Contains("SETPROP Actor levelproperties=Caption=""" & title & """", TakeLog())
                                          w.Close()
                                          Press(Main.btnPropLevel)
                                          w = Application.OpenForms.OfType(Of PropertiesWindow).First(Function(f) f.Text = "Level properties")
                                          Assert.Equal(title, Rows(w)("Caption"))
                                          w.Close()
                                      End Sub)
    End Sub

    <Fact>
    Public Sub LevelWithoutLevelInfoOpensThe082WindowThatKeepsItsEdits()
        ' A map holding only a Light actor, so the level has no LevelInfo.
        Dim file = Path.Combine(TempDir, Unique("old") & ".unr")
        IO.File.WriteAllText(file, "actor Light Light0" & vbLf)
        WithSetting("asksave", "off", Sub()
                                          ' The open dialog is answered with the file's path.
                                          WithDialogs(Sub() Press(Main.menuOpen), Answer(file))
                                          Press(Main.btnPropLevel)
                                          Dim w = Forms.LevelProperties082
                                          Assert.True(w.Visible)
                                          Dim boxes = {w.tbLevelName, w.tbCreator, w.tbRelease, w.tbDesignNotes, w.tbProject}
                                          For i = 0 To 4
                                              boxes(i).Text = "field " & i
                                          Next
                                          w.Close()
                                          Press(Main.btnPropLevel)
                                          w = Forms.LevelProperties082
                                          ' All five fields must come back as typed, so closing
                                          ' must keep the edits.
                                          Assert.Equal({"field 0", "field 1", "field 2", "field 3", "field 4"}, {w.tbLevelName, w.tbCreator, w.tbRelease, w.tbDesignNotes, w.tbProject}.Select(Function(b) b.Text).ToArray())
                                          w.Close()
                                          ' A new level afterwards, so later tests do not start on
                                          ' this one.
                                          Press(Main.menuNew)
                                      End Sub)
        ' The file is deleted only after the setting block ends, once the program has moved to a
        ' new level.
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SurfaceFlagCheckedReachesTheEngineAndReadsBack()
        Ui.Run(Sub()
                   Press(Main.btnAdd)
                   Press(Main.SelectAllSurfacesToolStripMenuItem)
                   Press(Main.btnPropSurface)
                   Dim w = Forms.PolyWindow
                   Const bit = 11
                   Dim was = w.clbFlags.GetItemCheckState(bit)
                   ' Bit 11 is flipped from whatever state it has, so the test works whichever
                   ' state the surfaces start in.
                   Dim target = If(was = CheckState.Checked, CheckState.Unchecked, CheckState.Checked)
                   ' Clearing the selection first makes the later SelectedIndex assignment a real
                   ' change even if bit 11 was already selected.
                   w.clbFlags.ClearSelected()
                   TakeLog()
                   w.clbFlags.SetItemCheckState(bit, target)
                   w.clbFlags.SelectedIndex = bit
                   ' The command carries a set mask and a clear mask; bit 11 is the value 2048.
                   Dim sent = Text.RegularExpressions.Regex.Match(TakeLog(), "POLY SET SETFLAGS=(\d+) CLEARFLAGS=(\d+)")
                   Assert.True(sent.Success)
                   ' A check must put the bit in SETFLAGS and an uncheck in CLEARFLAGS; CULng
                   ' parses a mask above the Int32 range.
                   Assert.NotEqual(0UL, CULng(sent.Groups(If(target = CheckState.Checked, 1, 2)).Value) And (1UL << bit))
                   Press(Main.SelectAllSurfacesToolStripMenuItem)
                   ' After all surfaces are selected again, the bit must keep the new state.
                   Assert.Equal(target, w.clbFlags.GetItemCheckState(bit))
                   w.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SurfaceFlagsKeepTheirStatesWhenTheirNamesChange()
        Ui.Run(Sub()
                   Press(Main.btnAdd)
                   Press(Main.SelectAllSurfacesToolStripMenuItem)
                   Press(Main.btnPropSurface)
                   Dim w = Forms.PolyWindow
                   w.clbFlags.SetItemCheckState(8, CheckState.Checked)
                   w.clbFlags.SetItemCheckState(15, CheckState.Indeterminate)
                   ' The states of all 28 flag items, taken after two were set.
                   Dim states = Enumerable.Range(0, 28).Select(Function(i) w.clbFlags.GetItemCheckState(i)).ToArray()
                   Press(w.rbFlagNamesU95)
                   ' The U95 names relabel the items, item 4 reading 4 Environment, while every
                   ' state must stay as it was.
                   Assert.Equal("4 Environment", w.clbFlags.Items(4))
                   Assert.Equal(states, Enumerable.Range(0, 28).Select(Function(i) w.clbFlags.GetItemCheckState(i)).ToArray())
                   Press(w.rbFlagNames226f)
                   w.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RebuildStatsFollowAnAddedBrush()
        Ui.Run(Sub()
                   Forms.RebuildOptions.Show()
                   Dim w = Forms.RebuildOptions
                   Press(w.btnRefresh)
                   ' Counts before the add; Refresh is pressed so the labels hold current numbers.
                   Dim brushes = CInt(w.lbBrushes.Text), adds = CInt(w.lbAdd.Text)
                   Press(Main.btnAdd)
                   Press(w.btnRefresh)
                   Assert.Equal(brushes + 1, CInt(w.lbBrushes.Text))
                   Assert.Equal(adds + 1, CInt(w.lbAdd.Text))
                   w.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MacroIsRecordedSavedLoadedAndPlayed()
        Dim file = Path.Combine(TempDir, Unique("macro") & ".mac")
        Ui.Run(Sub()
                   Press(Main.menuMacroRecord)
                   Assert.True(Main.menuMacroRecord.Checked)
                   ' A class set while recording goes into the macro.
                   Browser().SetClass("Walker")
                   ' Pressing Record again stops recording and asks where to save, answered with
                   ' the file path.
                   WithDialogs(Sub() Press(Main.menuMacroRecord), Answer(file))
                   Assert.False(Main.menuMacroRecord.Checked)
                   Assert.True(IO.File.Exists(file))
                   ' Another class is set so that playing the macro has something to change back.
                   Browser().SetClass("Light")
                   WithDialogs(Sub() Press(Main.menuMacroPlay), Answer(file))
                   ' Playback must set the current class back to Walker.
                   Assert.Equal("Walker", EdModule.UnrW.GetCurrentClass())
               End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub CheckedClassPackageIsSavedToItsFile()
        Ui.Run(Sub()
                   Press(Browser().SavePackageToolStripMenuItem1)
                   Dim w = Forms.ClassPackagesWindow
                   w.clbPackages.SetItemChecked(w.clbPackages.Items.IndexOf("Scene"), True)
                   ' Scene.u is removed first from the working folder, so its presence after Save
                   ' proves the save wrote it.
                   IO.File.Delete("Scene.u")
                   Press(w.btnSave)
                   ' The saved package holds PathNode, the class shown under Scene in the browser.
                   Assert.Contains("class PathNode", IO.File.ReadAllText("Scene.u"))
                   IO.File.Delete("Scene.u")
                   w.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PropertyLinesParse()
        Dim eol = vbCrLf
        ' With an empty line, and a bare CR at the end.
        Dim props = PropertiesWindow.ParseProperties("REAL Reach=+0064.000000" & eol & "STRING Label=a=b" & eol & vbCr & "REAL Zero=+0.000000" & eol & "BYTE.EShine Shine=Shine_Still" & vbCr)
        ' Each REAL loses its sign and padding, +0064.000000 becoming 64 and +0.000000 becoming 0,
        ' and the name splits at the first =, so Label=a=b keeps a=b as its value.
        Assert.Equal({"REAL Reach 64", "STRING Label a=b", "REAL Zero 0", "BYTE.EShine Shine Shine_Still"},
                     props.Select(Function(p) p.PropertyType & " " & p.PropertyName & " " & p.PropertyValue).ToArray())
    End Sub

    <Fact>
    Public Sub DiffDefaultPropertiesKeepOnlyWhatDiffersFromTheParent()
        Ui.Run(Sub()
                   ' Lantern from the class tree; its block keeps Shine and Size, which differ
                   ' from its parent, and leaves out Veiled.
                   Dim lantern = GetDiffDefProps(UnClassTree.ClassTree.FindClass("Lantern"))
                   Assert.Contains(vbTab & "Shine=Shine_Wink" & Environment.NewLine, lantern)
                   Assert.Contains(vbTab & "Size=0.5" & Environment.NewLine, lantern)
                   Assert.DoesNotContain("Veiled", lantern)
                   ' A Lantern made with New, apart from the tree, keeps Veiled=False in its
                   ' block.
                   Dim orphan = GetDiffDefProps(New UnClassTree.UnClass("Lantern"))
                   Assert.Contains(vbTab & "Veiled=False" & Environment.NewLine, orphan)
               End Sub)
    End Sub

    <Fact>
    Public Sub DefaultPropertiesBlockCutsByteValuesAfterTheLastSpace()
        ' A BYTE value keeps only the text after its last space, so 3 - Shine_Wink gives
        ' Shine_Wink, while a STRING keeps its spaces; the block ends with a line break after the
        ' closing brace.
        Dim text = PropListToDefProps(PropertiesWindow.ParseProperties("BYTE.EShine Shine=3 - Shine_Wink" & vbCrLf & "STRING Msg=You got it" & vbCrLf))
        Assert.Equal(String.Join(Environment.NewLine, {"defaultproperties", "{", vbTab & "Shine=Shine_Wink", vbTab & "Msg=You got it", "}", ""}), text)
    End Sub
End Class
