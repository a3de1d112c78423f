''' <summary>
''' The texture, sound, music, mesh and resource browsers and their dialogs, driven through their
''' own controls against the engine stand-in.
''' </summary>
Public Class ResourceBrowserTests

    ''' <summary>
    ''' Writes an 8-bit run-length PCX of the given size under the temp folder.
    ''' </summary>
    Private Shared Function MakePcx(ByVal name As String, ByVal w As Integer, ByVal h As Integer) As String
        Dim f = Path.Combine(TempDir, name & ".pcx")
        ' Bytes per line are rounded up to an even count. A width of 40 gives 40, while 41 gives
        ' 42, so an odd width carries one padding byte in each row.
        Dim bpl = w + w Mod 2
        Using bw As New BinaryWriter(File.Create(f))
            Dim hdr(127) As Byte
            ' The fixed header bytes set the format fields for one plane of 8 bits with run-length
            ' coding. Every other header byte stays zero, including the minimum coordinates.
            hdr(0) = 10 : hdr(1) = 5 : hdr(2) = 1 : hdr(3) = 8 : hdr(65) = 1
            ' The header stores maximum coordinates, so w-1 and h-1 are written and a reader
            ' computes w and h back. A width or height of 0 makes CUShort(-1) throw
            ' OverflowException.
            BitConverter.GetBytes(CUShort(w - 1)).CopyTo(hdr, 8)
            BitConverter.GetBytes(CUShort(h - 1)).CopyTo(hdr, 10)
            BitConverter.GetBytes(CUShort(bpl)).CopyTo(hdr, 66)
            bw.Write(hdr)
            For y = 0 To h - 1
                Dim left = bpl
                ' Each row is split into runs of at most 63 bytes, the largest count the run
                ' byte's low six bits hold. A row of 100 bytes, for example, is written as runs of
                ' 63 and 37.
                While left > 0
                    Dim n = Math.Min(63, left)
                    ' &HC0 marks the byte as a run count, and the byte after it is repeated. The
                    ' value y Mod 2 alternates whole rows between palette entries 0 and 1.
                    bw.Write({CByte(&HC0 Or n), CByte(y Mod 2)})
                    left -= n
                End While
            Next
            ' The marker byte 12 introduces the trailing 256-entry palette, written here as a grey
            ' ramp where entry i is (i, i, i).
            bw.Write(CByte(12))
            For i = 0 To 255 : bw.Write({CByte(i), CByte(i), CByte(i)}) : Next
        End Using
        Return f
    End Function

    Private Shared Function Items(ByVal list As IEnumerable) As List(Of String)
        ' A ListViewItem contributes its Text and anything else goes through CStr. This lets combo
        ' boxes, list boxes and list views all be compared as plain string lists.
        Return list.Cast(Of Object).Select(Function(o) If(TypeOf o Is ListViewItem, CType(o, ListViewItem).Text, CStr(o))).ToList()
    End Function

    ''' <summary>
    ''' The texture browser as the main window's button opens it, loaded afresh.
    ''' </summary>
    Private Shared Function OpenTextureBrowser() As TextureBrowser
        ' A browser left open would keep the lists it built under an earlier setting. Closing it
        ' makes the button build them for the current "texbr" mode.
        If Forms.TextureBrowser.Visible Then Forms.TextureBrowser.Close()
        Press(Main.btnBrTexture)
        Return Forms.TextureBrowser
    End Function

    ''' <summary>
    ''' Makes a texture through the browser's New dialog.
    ''' </summary>
    Private Shared Sub NewTexture(ByVal b As TextureBrowser, ByVal name As String, ByVal package As String, ByVal group As String, ByVal w As Integer, ByVal h As Integer)
        ' The file answer is empty because the dialog is filled by the callback, which sets every
        ' field and closes the dialog through its OK button.
        WithDialogs(Sub() Press(b.NewToolStripMenuItem), Answer("", Sub(f)
                                                                        Dim d = CType(f, TextureNew)
                                                                        d.tbName.Text = name
                                                                        d.cmbPackage.Text = package
                                                                        d.cmbGroup.Text = group
                                                                        d.nuWidth.Value = w
                                                                        d.nuHeight.Value = h
                                                                        d.OK_Button.PerformClick()
                                                                    End Sub))
    End Sub

    ''' <summary>
    ''' The size the current texture's properties window shows.
    ''' </summary>
    Private Shared Function ShownSize(ByVal b As TextureBrowser) As String
        ' Opens the properties window for the current texture, reads its size box, and closes it
        ' so the next call reads a fresh window. The tests expect text such as "40x24".
        Press(b.PropertiesToolStripMenuItem)
        Dim s = Forms.TextureProperties.tbSize.Text
        Forms.TextureProperties.Close()
        Return s
    End Function

    ''' <summary>
    ''' The packages and families modes must both list Skyline, while the sets mode lists Outdoor.
    ''' </summary>
    <Theory>
    <InlineData("packages", "Skyline")>
    <InlineData("families", "Skyline")>
    <InlineData("sets", "Outdoor")>
    Public Sub TextureBrowserListsItsModesCollectionsAndDrawsTheChosenOne(ByVal mode As String, ByVal collection As String)
        WithSetting("texbr", mode, Sub()
                                       Dim b = OpenTextureBrowser()
                                       Assert.Contains(collection, Items(b.cmbPackage.Items))
                                       ' Scrolled down in another collection first: the chosen one
                                       ' opens at the top.
                                       b.VScrollBar1.Value = 30
                                       TakeLog()
                                       b.cmbPackage.SelectedItem = collection
                                       ' The log is read once and kept, because it is checked
                                       ' twice below.
                                       Dim log = TakeLog()
                                       ' Choosing a collection must draw it through the browser
                                       ' camera, with the collection quoted after PACKAGE; the
                                       ' other fields are matched as fixed text.
                                       Assert.Contains("MISC2=0 REN=17 NAME=BrowserCam PACKAGE=""" & collection & """", log)
                                       Assert.Equal(0, b.VScrollBar1.Value)
                                       ' Groups are checked only in packages mode. There, Skyline
                                       ' must offer exactly one group, Clouds, and the draw
                                       ' command must name it.
                                       If mode = "packages" Then
                                           Assert.Equal({"Clouds"}, Items(b.cmbGroup.Items))
                                           Assert.Contains("GROUP=""Clouds""", log)
                                       End If
                                       b.Close()
                                   End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheTextureBrowserClosesItsCamera()
        Ui.Run(Sub()
                   Dim b = OpenTextureBrowser()
                   ' Choosing a collection makes the browser draw through its camera, so there is
                   ' a camera for the close to shut.
                   b.cmbPackage.SelectedIndex = 1
                   TakeLog()
                   b.Close()
                   ' Closing the browser must log a close for the camera it drew with, found by
                   ' its name.
                   Assert.Contains("CAMERA CLOSE NAME=BrowserCam", TakeLog())
               End Sub)
    End Sub

    <Theory>
    <InlineData("packages")>
    <InlineData("families")>
    <InlineData("sets")>
    Public Sub ImportedTextureAppearsInItsCollectionWithTheFilesSize(ByVal mode As String)
        WithSetting("texbr", mode, Sub()
                                       ' Unique names keep the three theory runs, and repeated
                                       ' runs, from finding each other's textures or packages.
                                       Dim name = Unique("Imp"), package = Unique("ImpPkg")
                                       ' A 40x24 image has an even width, so each row is one run
                                       ' of 40 bytes.
                                       Dim file = MakePcx(Unique("File"), 40, 24)
                                       Dim b = OpenTextureBrowser()
                                       TakeLog()
                                       ' Renamed in the file's options; the three-state boxes left
                                       ' as they are send no MIPS or REMAP.
                                       WithDialogs(Sub() Press(b.ImportToolStripMenuItem), Answer(file, Sub(f)
                                                                                                            Dim d = CType(f, TextureImport)
                                                                                                            ' The first file in the dialog's list is selected
                                                                                                            ' before its name, package and group are changed, so
                                                                                                            ' the edits apply to that file's options.
                                                                                                            d.lbFiles.SelectedIndex = 0
                                                                                                            d.tbName.Text = name
                                                                                                            d.cmbPackage.Text = package
                                                                                                            d.cmbGroup.Text = "Walls"
                                                                                                            d.OK_Button.PerformClick()
                                                                                                        End Sub))
                                       Dim log = TakeLog()
                                       Assert.DoesNotContain("MIPS=", log)
                                       Assert.DoesNotContain("REMAP=", log)
                                       ' The new package must show in the collection list, the
                                       ' imported texture must become current, and its properties
                                       ' must report the file's 40x24.
                                       Assert.Contains(package, Items(b.cmbPackage.Items))
                                       Assert.Equal(name, EdModule.UnrW.GetCurrentTexture())
                                       Assert.Equal("40x24", ShownSize(b))
                                       b.Close()
                                   End Sub)
    End Sub

    <Theory>
    <InlineData("packages")>
    <InlineData("families")>
    <InlineData("sets")>
    Public Sub NewTextureAppearsInItsCollectionWithItsSize(ByVal mode As String)
        WithSetting("texbr", mode, Sub()
                                       Dim name = Unique("New"), package = Unique("NewPkg")
                                       Dim b = OpenTextureBrowser()
                                       NewTexture(b, name, package, "Floors", 32, 16)
                                       Assert.Contains(package, Items(b.cmbPackage.Items))
                                       If mode = "packages" Then
                                           ' Only packages mode lists groups. Selecting the new
                                           ' package must show exactly the group given in the New
                                           ' dialog.
                                           b.cmbPackage.SelectedItem = package
                                           Assert.Equal({"Floors"}, Items(b.cmbGroup.Items))
                                       End If
                                       ' The size shown must be the 32x16 typed into the dialog,
                                       ' not a default.
                                       Assert.Equal("32x16", ShownSize(b))
                                       b.Close()
                                   End Sub)
    End Sub

    <Fact>
    Public Sub ExportedTextureReadsBackWithItsSize()
        Ui.Run(Sub()
                   Dim b = OpenTextureBrowser()
                   Dim name = Unique("Exp")
                   ' The group is left empty, and the texture's 48x20 size is checked again after
                   ' the round trip through a file.
                   NewTexture(b, name, Unique("ExpPkg"), "", 48, 20)
                   Dim file = Path.Combine(TempDir, name & ".pcx")
                   WithDialogs(Sub() Press(b.ExportToolStripMenuItem), Answer(file))
                   ' PCXReader reads the exported file independently of the browser, so the size
                   ' shows what was actually written.
                   Using bmp = PCXReader.ReadPCX(file)
                       Assert.Equal({48, 20}, {bmp.Width, bmp.Height})
                   End Using
                   b.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' A package without groups lists one blank group (from the empty comma list) and draws with
    ''' GROUP="".
    ''' </summary>
    <Fact>
    Public Sub DeletedTextureLeavesTheLists()
        WithSetting("texbr", "packages", Sub()
                                             Dim b = OpenTextureBrowser()
                                             Dim package = Unique("DelPkg")
                                             NewTexture(b, Unique("Del"), package, "", 16, 16)
                                             ' The log is emptied just before the package is
                                             ' chosen, so the check below sees only that
                                             ' selection's draw command.
                                             TakeLog()
                                             b.cmbPackage.SelectedItem = package
                                             Assert.Equal({""}, Items(b.cmbGroup.Items))
                                             Assert.Contains("PACKAGE=""" & package & """ GROUP=""""", TakeLog())
                                             ' An empty answer accepts the delete confirmation.
                                             WithDialogs(Sub() Press(b.btnDelete), Answer(""))
                                             ' The lists are rebuilt explicitly before the check,
                                             ' so the package must be gone from a fresh listing,
                                             ' not just from the stale one.
                                             b.RefreshPackagesOrFamilies()
                                             Assert.DoesNotContain(package, Items(b.cmbPackage.Items))
                                             ' With its only texture deleted, no texture is
                                             ' current any more, so the current name is empty.
                                             Assert.Equal("", EdModule.UnrW.GetCurrentTexture())
                                             b.Close()
                                         End Sub)
    End Sub

    <Fact>
    Public Sub PaletteAndFontAreImportedUnderTheFilesName()
        Ui.Run(Sub()
                   Dim b = OpenTextureBrowser()
                   ' One small PCX serves for both imports. Both the palette and the font must
                   ' take the file's name without its extension.
                   Dim file = MakePcx(Unique("Pal"), 8, 8), name = Path.GetFileNameWithoutExtension(file), package = Unique("Fonts")
                   WithDialogs(Sub() Press(b.ImportPaletteToolStripMenuItem), Answer(file, Sub(f) CType(f, PaletteImport).btnOK.PerformClick()))
                   ' The query answers with names separated by spaces. Splitting makes the check
                   ' match a whole name, not a substring of another.
                   Assert.Contains(name, UnDllLoader.GetProp("Obj", "Query Type=Palette").Split(" "c))
                   WithDialogs(Sub() Press(b.ImportFontToolStripMenuItem), Answer(file, Sub(f)
                                                                                            Dim d = CType(f, FontImport)
                                                                                            d.cmbPackage.Text = package
                                                                                            d.OK_Button.PerformClick()
                                                                                        End Sub))
                   ' The font is looked up in the package typed into the font dialog, so it must
                   ' land there and not in a default package.
                   Assert.Contains(name, UnDllLoader.GetProp("Obj", "Query Type=Font Package=" & package).Split(" "c))
                   b.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The U95 browser lists textures from the fixed-layout resource query: a name with a space
    ''' keeps it, other types stay out.
    ''' </summary>
    <Fact>
    Public Sub U95TextureBrowserImportsExportsAndDeletes()
        WithSetting("compat u95", "on", Sub()
                                              If Forms.U95TextureBrowser.Visible Then Forms.U95TextureBrowser.Close()
                                              ' With "compat u95" on, the same texture button
                                              ' opens the U95 browser instead of the usual one.
                                              Press(Main.btnBrTexture)
                                              Dim b = Forms.U95TextureBrowser
                                              Assert.Contains("Slate1", Items(b.lvTextures.Items))
                                              Assert.DoesNotContain("Hum1", Items(b.lvTextures.Items))
                                              Dim name = Unique("U95 tex ")
                                              ' No name is typed in the dialog, so the texture
                                              ' takes the PCX file's name, spaces included, and is
                                              ' then found by that exact text.
                                              WithDialogs(Sub() Press(b.btnImport), Answer(MakePcx(name, 20, 10), Sub(f) CType(f, TextureImport).OK_Button.PerformClick()))
                                              ' Single throws when no row or more than one row
                                              ' matches, so the name must appear exactly once.
                                              Dim item = b.lvTextures.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = name)
                                              ' Selecting the row makes the export and delete
                                              ' buttons below act on this texture.
                                              item.Selected = True
                                              Dim file = Path.Combine(TempDir, Unique("U95Exp") & ".pcx")
                                              WithDialogs(Sub() Press(b.btnExport), Answer(file))
                                              Using bmp = PCXReader.ReadPCX(file)
                                                  ' The exported file must read back at the 20x10 it
                                                  ' was imported with.
                                                  Assert.Equal({20, 10}, {bmp.Width, bmp.Height})
                                              End Using
                                              WithDialogs(Sub() Press(b.btnDelete), Answer(""))
                                              Assert.DoesNotContain(name, Items(b.lvTextures.Items))
                                              b.Close()
                                          End Sub)
    End Sub

    ''' <summary>
    ''' The starting sounds are in packages only, so both modes list the packages; once a sound is
    ''' imported into a family, the families are listed.
    ''' </summary>
    <Theory>
    <InlineData("families")>
    <InlineData("packages")>
    Public Sub SoundImportsAndDeletesInItsFamilyOrPackage(ByVal mode As String)
        WithSetting("soundbr", mode, Sub()
                                         If Forms.SoundBrowser.Visible Then Forms.SoundBrowser.Close()
                                         Press(Main.btnBrSound)
                                         Dim b = Forms.SoundBrowser
                                         Assert.Contains("Noises", Items(b.cmbPackage.Items))
                                         Dim name = Unique("Snd"), package = Unique("SndPkg")
                                         Dim file = Path.Combine(TempDir, name & ".wav")
                                         ' The file holds four arbitrary bytes; only the sound's
                                         ' name and where it is listed are checked afterwards.
                                         IO.File.WriteAllBytes(file, {1, 2, 3, 4})
                                         ' The two input answers give the package and then the
                                         ' group, "Squeaks", for the imported sound.
                                         WithDialogs(Sub() Press(b.ImportSoundToolStripMenuItem), Answer(file, inputs:={package, "Squeaks"}))
                                         If mode = "families" Then Assert.Equal({package}, Items(b.cmbPackage.Items))
                                         b.cmbPackage.SelectedItem = package
                                         ' In packages mode the sounds are listed per group, so
                                         ' the group must be chosen before the list holds the new
                                         ' sound.
                                         If mode = "packages" Then b.cmbGroup.SelectedItem = "Squeaks"
                                         ' Exactly the one new sound must be listed, so the
                                         ' package holds nothing left over from earlier runs.
                                         Assert.Equal({name}, Items(b.lvSounds.Items))
                                         b.lvSounds.Items(0).Selected = True
                                         WithDialogs(Sub() Press(b.btnDelete), Answer(""))
                                         Assert.DoesNotContain(name, Items(b.lvSounds.Items))
                                         b.Close()
                                     End Sub)
    End Sub

    <Fact>
    Public Sub SoundBrowserListsALoadedPackageAndDrawsItsName()
        WithSetting("soundbr", "packages", Sub()
                                               If Forms.SoundBrowser.Visible Then Forms.SoundBrowser.Close()
                                               Press(Main.btnBrSound)
                                               Dim b = Forms.SoundBrowser
                                               Dim package = Unique("SndPkg")
                                               Dim file = Path.Combine(TempDir, package & ".uax")
                                               ' A package file as the stand-in writes it.
                                               IO.File.WriteAllText(file, "sound " & Unique("Snd") & " Package=" & package & " Group=Squeaks" & vbLf)
                                               ' Loading the package file must add its package to
                                               ' the collection list without an import.
                                               WithDialogs(Sub() Press(b.LoadFamilyToolStripMenuItem), Answer(file))
                                               Assert.Contains(package, Items(b.cmbPackage.Items))
                                               ' The open list's rows, inside their frame, hold the names' dark pixels.
                                               b.cmbPackage.DroppedDown = True
                                               ' DoEvents lets the opened list paint before the
                                               ' screen is copied.
                                               Application.DoEvents()
                                               ' The rectangle starts just below the combo box and
                                               ' is inset 2 pixels from the list's frame. Its
                                               ' height assumes rows 13 pixels high: two items give
                                               ' 2×13−4 = 22 pixels.
                                               Dim rows = b.cmbPackage.RectangleToScreen(New Drawing.Rectangle(2, b.cmbPackage.Height + 2, b.cmbPackage.Width - 4, b.cmbPackage.Items.Count * 13 - 4))
                                               Using shot As New Drawing.Bitmap(rows.Width, rows.Height)
                                                   Drawing.Graphics.FromImage(shot).CopyFromScreen(rows.Location, Drawing.Point.Empty, rows.Size)
                                                   ' The list is closed again before the assertion, so
                                                   ' a failure does not leave it dropped down.
                                                   b.cmbPackage.DroppedDown = False
                                                   ' Each index i is a pixel, with i Mod width as x and
                                                   ' i \ width as y, so width 100 maps 250 to (50, 2).
                                                   ' At least one pixel must be dark enough to be drawn
                                                   ' text.
                                                   Assert.Contains(Enumerable.Range(0, rows.Width * rows.Height), Function(i) shot.GetPixel(i Mod rows.Width, i \ rows.Width).GetBrightness() < 0.3)
                                               End Using
                                               b.Close()
                                           End Sub)
    End Sub

    <Theory>
    <InlineData("0.867")>
    <InlineData("99")>
    Public Sub MusicImportsAndDeletes(ByVal mode As String)
        ' The browser is run under both "musicbr" values, and each must list the starting song
        ' TuneA.
        WithSetting("musicbr", mode, Sub()
                                         If Forms.MusicBrowser.Visible Then Forms.MusicBrowser.Close()
                                         Press(Main.btnBrMusic)
                                         Dim b = Forms.MusicBrowser
                                         Assert.Contains("TuneA", Items(b.lbSongs.Items))
                                         Dim name = Unique("Song")
                                         Dim file = Path.Combine(TempDir, name & ".it")
                                         IO.File.WriteAllBytes(file, {1, 2, 3})
                                         WithDialogs(Sub() Press(b.ImportToolStripMenuItem), Answer(file))
                                         ' Selecting by name proves the import is listed.
                                         ' SelectedItem stays Nothing if no entry equals the name,
                                         ' and the next assertion catches that.
                                         b.lbSongs.SelectedItem = name
                                         Assert.Equal(name, b.lbSongs.SelectedItem)
                                         WithDialogs(Sub() Press(b.btnDelete), Answer(""))
                                         Assert.DoesNotContain(name, Items(b.lbSongs.Items))
                                         b.Close()
                                     End Sub)
    End Sub

    ''' <summary>
    ''' Imports a mesh through the mesh browser's import dialog, with one sequence row.
    ''' </summary>
    Private Shared Sub ImportMesh(ByVal b As MeshBrowser, ByVal name As String, ByVal map As String, ByVal sequence As String, ByVal frames As Integer)
        WithDialogs(Sub() Press(b.ImportToolStripMenuItem), Answer("", Sub(f)
                                                                           Dim d = CType(f, MeshImport)
                                                                           d.tbMeshName.Text = name
                                                                           d.tbMeshspriteName.Text = map
                                                                           ' The dialog's default sequence rows are cleared, so
                                                                           ' exactly one sequence is imported. It has start
                                                                           ' frame "0" and the given frame count.
                                                                           d.dgvAnimations.Rows.Clear()
                                                                           d.dgvAnimations.Rows.Add(sequence, "0", CStr(frames))
                                                                           ' Texture slot 1 is set to Slate1, which the mesh
                                                                           ' test expects to see logged as a SETTEXTURE for the
                                                                           ' map.
                                                                           d.dgvTextures.Rows.Add("1", "Slate1")
                                                                           d.btnOK.PerformClick()
                                                                       End Sub))
    End Sub

    Private Shared Function OpenMeshBrowser() As MeshBrowser
        ' As with the texture browser, closing an open mesh browser first makes the button rebuild
        ' its list, so it includes meshes imported since.
        If Forms.MeshBrowser.Visible Then Forms.MeshBrowser.Close()
        Press(Main.btnBrMesh)
        Return Forms.MeshBrowser
    End Function

    ''' <summary>
    ''' The mesh and its map are listed, each with the sequence.
    ''' </summary>
    <Fact>
    Public Sub ImportedMeshAndItsMapListTheSequence()
        Ui.Run(Sub()
                   Dim b = OpenMeshBrowser()
                   Dim name = Unique("Mesh")
                   TakeLog()
                   ' The map is named after the mesh, so both names are unique and can be told
                   ' apart in the list.
                   ImportMesh(b, name, name & "Map", "Open", 12)
                   Assert.Contains("MESHMAP SETTEXTURE MESHMAP=""" & name & "Map"" NUM=1 TEXTURE=""Slate1""", TakeLog())
                   For Each m In {name, name & "Map"}
                       b.lbMeshes.SelectedItem = m
                       Assert.Equal(m, b.lbMeshes.SelectedItem)
                       ' Selecting either the mesh or its map must list the one sequence with its
                       ' frame count, shown as "Open (12 frames)".
                       Assert.Equal({"Open (12 frames)"}, Items(b.lbSequences.Items))
                   Next
                   b.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' GetMeshes drops one entry "Mesh" and keeps the rest in order.
    ''' </summary>
    <Fact>
    Public Sub MeshListLeavesOutTheEntryMesh()
        Ui.Run(Sub()
                   Dim b = OpenMeshBrowser()
                   ' The list is captured before either import, so the expected result is exactly
                   ' the old entries plus the second mesh, in order.
                   Dim before = Items(b.lbMeshes.Items)
                   Dim name = Unique("After")
                   ' A mesh named "Mesh" is imported with no map. It must not show up, even though
                   ' the import itself succeeds.
                   ImportMesh(b, "Mesh", "", "Shut", 1)
                   ImportMesh(b, name, "", "Shut", 1)
                   Assert.Equal(before.Concat({name}), Items(b.lbMeshes.Items))
                   b.Close()
               End Sub)
    End Sub

    <Theory>
    <InlineData("u95")>
    <InlineData("0.86")>
    <InlineData("u98")>
    Public Sub ResourceBrowserListsTheTextures(ByVal mode As String)
        ' Each "resbr" value opens a different browser, and each branch collects texture names in
        ' the form "Texture Name" so the two checks at the end apply to all three.
        WithSetting("resbr", mode, Sub()
                                       Press(Main.menuResourceBrowser)
                                       Dim shown As New List(Of String)
                                       Select Case mode
                                           Case "u95"
                                               Dim t = Forms.U95ResourceTree
                                               Press(t.btnQueryTree)
                                               ' After the tree query there must be exactly one
                                               ' top-level node ending in "Array Textures"; its
                                               ' children are the textures.
                                               Dim textures = t.tvMain.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text.EndsWith("Array Textures"))
                                               ' Everything up to each child's first space is
                                               ' dropped, and the rest must read like "Texture
                                               ' Slate1". A child text without a space makes
                                               ' Substring(-1) throw.
                                               shown = textures.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text.Substring(n.Text.IndexOf(" "c)).Trim()).ToList()
                                               t.Close()
                                           Case "0.86"
                                               Dim t = Forms.ResourceTree
                                               ' The first name is chosen so the list view shows
                                               ' the top-level entries to start from.
                                               t.cmbName.SelectedIndex = 0
                                               Dim activate = Sub(item As String)
                                                                  t.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = item).Selected = True
                                                                  ' The row is selected, then the protected
                                                                  ' OnItemActivate is invoked by reflection, which
                                                                  ' acts as if the user activated that row.
                                                                  GetType(ListView).GetMethod("OnItemActivate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t.ListView1, {EventArgs.Empty})
                                                              End Sub
                                               activate("Array Textures")
                                               shown = Items(t.ListView1.Items)
                                               ' A texture holds nothing: no blank entry is listed.
                                               activate("Texture Slate1")
                                               Assert.Empty(t.ListView1.Items)
                                               t.Close()
                                           Case "u98"
                                               Dim t = Forms.U98ResourceBrowser
                                               ' The package and then the group are chosen, after
                                               ' which the object list holds bare texture names.
                                               t.lbPackages.SelectedItem = "Stones"
                                               t.lbGroups.SelectedItem = "Walls"
                                               ' The names are listed without their type, so
                                               ' "Texture " is prefixed to match the other two
                                               ' branches.
                                               shown = Items(t.lbObjects.Items).Select(Function(s) "Texture " & s).ToList()
                                               t.Close()
                                       End Select
                                       Assert.Contains("Texture Slate1", shown)
                                       Assert.Contains("Texture Slate2", shown)
                                   End Sub)
    End Sub
End Class
