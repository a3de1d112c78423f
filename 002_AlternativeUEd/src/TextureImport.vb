''' <summary>
''' Lets the user pick one or more texture files, keep separate import options for each, and on OK
''' send one import command per file through UnDllLoader.Exec. lbFiles.Items and ImportedTextures
''' stay index-parallel: AddFile and RemoveFile always change both, and options are looked up by the
''' list box's selected index. Selecting exactly one file copies its stored options into the
''' controls (MaybeGetCurTextureOptions), and any later control edit writes every control back into
''' that entry (MaybeApplyCurTextureOptions). UserChangesOptions gates that write-back so
''' code-driven control updates do not overwrite stored values. The package, family or set and the
''' group chosen in the combo boxes apply to every file.
''' </summary>
Public Class TextureImport

    ''' <summary>
    ''' Held False while code fills the controls, because each fill raises a change handler that
    ''' would otherwise copy half-updated controls into the selected entry; set True after load and
    ''' after each selection refresh.
    ''' </summary>
    Private UserChangesOptions As Boolean = False
    ''' <summary>
    ''' Entry i belongs to lbFiles.Items(i); every add and remove must touch both to keep this
    ''' alignment.
    ''' </summary>
    Private ImportedTextures As New List(Of ImportedTexture)

    Public Class ImportedTexture
        Public File, Name As String
        ''' <summary>
        ''' Unknown leaves the option out of the import command entirely.
        ''' </summary>
        Public Remap As TriBool = TriBool.Unknown
        Public Mipmaps As TriBool = TriBool.Unknown
        Public TexFlags, Flags As Integer
        Public Palette, Bump, Detail, Macro, AnimNext, CustomArgs As String
    End Class

    ''' <summary>
    ''' Builds one argument string per file. For example, Packages mode with package text set, empty
    ''' group and default options gives " FILE=… NAME=… PACKAGE=… FLAGS=0 TEXFLAGS=0", where each
    ''' value is wrapped by Quotes.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        For Each tex In ImportedTextures
            Dim mode = GetTexBrMode()
            Dim cmd As String = ""

            cmd += " FILE=" + Quotes(tex.File)
            cmd += " NAME=" + Quotes(tex.Name)

            ' With empty package text, no destination key is written at all; the key name follows
            ' the browser mode.
            If cmbPackage.Text <> "" Then
                If mode = ETexBrMode.Families Then
                    cmd += " FAMILY="
                ElseIf mode = ETexBrMode.Sets Then
                    cmd += " SET="
                Else
                    cmd += " PACKAGE="
                End If
                cmd += Quotes(cmbPackage.Text)
            End If

            If cmbGroup.Text <> "" Then
                cmd += " GROUP=" + Quotes(cmbGroup.Text)
            End If

            If tex.Mipmaps <> TriBool.Unknown Then
                cmd += " MIPS=" + OnOff(tex.Mipmaps)
            End If

            If tex.Remap <> TriBool.Unknown Then
                cmd += " REMAP=" + OnOff(tex.Remap)
            End If

            ' Unlike the tri-state options, both flag values are always sent, even when 0.
            cmd += " FLAGS=" + CStr(tex.Flags)
            cmd += " TEXFLAGS=" + CStr(tex.TexFlags)

            ' These values are appended as typed, without Quotes, unlike FILE, NAME and the
            ' package.
            If tex.Palette <> "" Then
                cmd = cmd + " PALETTE=" + tex.Palette
            End If

            If tex.Bump <> "" Then
                cmd = cmd + " BUMP=" + tex.Bump
            End If

            If tex.Detail <> "" Then
                cmd = cmd + " DETAIL=" + tex.Detail
            End If

            If tex.Macro <> "" Then
                cmd = cmd + " MTEX=" + tex.Macro
            End If

            If tex.AnimNext <> "" Then
                cmd = cmd + " NEXT=" + tex.AnimNext
            End If

            ' Free text appended verbatim, so the user can add any extra keys.
            If tex.CustomArgs <> "" Then
                cmd = cmd + " " + tex.CustomArgs
            End If

            ' Families mode sends the same arguments as RES IMPORT first; TEXTURE IMPORT follows
            ' in every mode.
            If mode = ETexBrMode.Families Then
                UnDllLoader.Exec("RES IMPORT" + cmd)
            End If
            UnDllLoader.Exec("TEXTURE IMPORT" + cmd)
        Next

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFile.Click
        ShowAddFileDialog()
    End Sub

    Public Sub ShowAddFileDialog()
        If OpenTextureDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Each selected file is added in dialog order; a cancelled dialog adds nothing.
            For i = 0 To OpenTextureDlg.FileNames.GetUpperBound(0)
                AddFile(OpenTextureDlg.FileNames(i))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Choosing the same path twice creates two separate entries. The list shows the file name with
    ''' its extension, while the default texture name drops it.
    ''' </summary>
    Public Sub AddFile(ByVal file As String)
        Dim importedTex As New ImportedTexture
        importedTex.File = file
        importedTex.Name = IO.Path.GetFileNameWithoutExtension(file)
        ImportedTextures.Add(importedTex)
        lbFiles.Items.Add(IO.Path.GetFileName(file))
    End Sub

    Public Sub RemoveFile(ByVal num As Integer)
        ImportedTextures.RemoveAt(num)
        lbFiles.Items.RemoveAt(num)
    End Sub

    ''' <summary>
    ''' Only one selected file can receive edits; with none or several selected, control changes are
    ''' not stored anywhere. All fields are rewritten, not just the one that changed.
    ''' </summary>
    Public Sub MaybeApplyCurTextureOptions()
        If Not UserChangesOptions Then Return
        If lbFiles.SelectedItems.Count <> 1 Then Return

        Dim idx = lbFiles.SelectedIndex
        Dim tex = ImportedTextures(idx)

        tex.Name = tbName.Text
        tex.Remap = cbRemap.CheckState
        tex.Mipmaps = cbGenerateMipmaps.CheckState
        tex.TexFlags = nuTexFlags.Value
        tex.Flags = nuFlags.Value
        tex.Palette = tbPalette.Text
        tex.Bump = tbBump.Text
        tex.Detail = tbDetail.Text
        tex.Macro = tbMacro.Text
        tex.AnimNext = tbAnimNext.Text
        tex.CustomArgs = tbCustomArgs.Text

        ImportedTextures(idx) = tex
    End Sub

    ''' <summary>
    ''' While the controls are filled, each assignment fires its change handler, which returns early
    ''' because UserChangesOptions is False.
    ''' </summary>
    Public Sub MaybeGetCurTextureOptions()
        UserChangesOptions = False

        If lbFiles.SelectedItems.Count = 1 Then
            Dim idx = lbFiles.SelectedIndex
            Dim tex = ImportedTextures(idx)

            tbName.Text = tex.Name
            cbRemap.CheckState = tex.Remap
            cbGenerateMipmaps.CheckState = tex.Mipmaps
            nuTexFlags.Value = tex.TexFlags
            nuFlags.Value = tex.Flags
            tbPalette.Text = tex.Palette
            tbBump.Text = tex.Bump
            tbDetail.Text = tex.Detail
            tbMacro.Text = tex.Macro
            tbAnimNext.Text = tex.AnimNext
            tbCustomArgs.Text = tex.CustomArgs
        Else
            ' With zero or several files selected, the controls show defaults instead of any one
            ' file's options.
            ResetOptions()
        End If

        UserChangesOptions = True
    End Sub

    Private Sub btnRemoveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveFile.Click
        ' Always removes the first selected index; removal updates the selection, so the loop ends
        ' once nothing remains selected. For example, with 1 and 3 selected, item 1 goes, former
        ' item 3 becomes 2 and is still selected, and is removed next.
        While lbFiles.SelectedItems.Count > 0
            RemoveFile(lbFiles.SelectedIndices(0))
        End While
    End Sub

    ''' <summary>
    ''' Leaves UserChangesOptions False; the caller must set it True again, as Load and
    ''' MaybeGetCurTextureOptions do.
    ''' </summary>
    Public Sub ResetOptions()
        UserChangesOptions = False

        tbName.Text = ""
        cbRemap.CheckState = CheckState.Indeterminate
        cbGenerateMipmaps.CheckState = CheckState.Indeterminate
        nuTexFlags.Value = 0
        nuFlags.Value = 0
        tbPalette.Text = ""
        tbBump.Text = ""
        tbDetail.Text = ""
        tbMacro.Text = ""
        tbAnimNext.Text = ""
        tbCustomArgs.Text = ""
    End Sub

    ''' <summary>
    ''' Family and set modes hide the group controls; package mode empties the group list, which is
    ''' filled only once a package is selected.
    ''' </summary>
    Public Sub InitPackageGroup()
        Select Case GetTexBrMode()
            Case ETexBrMode.Families
                lbPackage.Text = "Family:"
                lbGroup.Visible = False
                cmbGroup.Visible = False
                cmbPackage.Items.Clear()
                cmbPackage.Items.AddRange(UnrW.GetTextureFamilies084())
            Case ETexBrMode.Sets
                lbPackage.Text = "Set:"
                lbGroup.Visible = False
                cmbGroup.Visible = False
                cmbPackage.Items.Clear()
                cmbPackage.Items.AddRange(UnrW.GetTextureSets086())
            Case ETexBrMode.Packages
                lbPackage.Text = "Package:"
                lbGroup.Visible = True
                cmbGroup.Visible = True
                cmbPackage.Items.Clear()
                cmbPackage.Items.AddRange(UnrW.GetTexturePackages088())
                cmbGroup.Items.Clear()
        End Select
    End Sub

    ''' <summary>
    ''' Order matters: lists are emptied and controls reset before the file dialog, and edits are
    ''' enabled only afterwards.
    ''' </summary>
    Private Sub TextureImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ImportedTextures.Clear()
        lbFiles.Items.Clear()

        ResetOptions()
        InitPackageGroup()

        ShowAddFileDialog()

        UserChangesOptions = True
    End Sub

    Private Sub lbFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbFiles.SelectedIndexChanged
        MaybeGetCurTextureOptions()
    End Sub

    Private Sub cmbPackage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPackage.SelectedIndexChanged
        cmbGroup.Items.Clear()
        ' The group list is rebuilt for the newly chosen package, and its first group is
        ' preselected.
        cmbGroup.Items.AddRange(UnrW.GetTextureGroups088(CStr(cmbPackage.SelectedItem)))
        cmbGroup.SelectedIndex = 0
    End Sub

    Private Sub btnFlags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlags.Click
        ' The selector starts from the current value; assigning its result raises ValueChanged,
        ' which stores it for the selected file.
        nuFlags.Value = FlagSelector.ShowSelector(FlagLists.PolyFlags, CULng(nuFlags.Value), True)
    End Sub

    ''' <summary>
    ''' Each control handler below only forwards to MaybeApplyCurTextureOptions, which decides
    ''' whether to store anything.
    ''' </summary>
    Private Sub tbName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbName.TextChanged
        MaybeApplyCurTextureOptions()
    End Sub

    Private Sub tbPalette_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPalette.TextChanged
        MaybeApplyCurTextureOptions()
    End Sub

    Private Sub tbBump_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBump.TextChanged
        MaybeApplyCurTextureOptions()
    End Sub

    Private Sub tbDetail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDetail.TextChanged
        MaybeApplyCurTextureOptions()
    End Sub

    Private Sub tbMacro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMacro.TextChanged
        MaybeApplyCurTextureOptions()
    End Sub

    Private Sub tbAnimNext_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAnimNext.TextChanged
        MaybeApplyCurTextureOptions()
    End Sub

    Private Sub tbCustomArgs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCustomArgs.TextChanged
        MaybeApplyCurTextureOptions()
    End Sub

    Private Sub nuTexFlags_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nuTexFlags.ValueChanged
        MaybeApplyCurTextureOptions()
    End Sub

    Private Sub nuFlags_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nuFlags.ValueChanged
        MaybeApplyCurTextureOptions()
    End Sub

    ''' <summary>
    ''' Handling CheckStateChanged, not CheckedChanged, also catches moves into and out of the
    ''' indeterminate state.
    ''' </summary>
    Private Sub cbRemap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRemap.CheckStateChanged
        MaybeApplyCurTextureOptions()
    End Sub

    Private Sub cbGenerateMipmaps_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGenerateMipmaps.CheckStateChanged
        MaybeApplyCurTextureOptions()
    End Sub


    Private Sub btnTexFlags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTexFlags.Click
        ' Same as the poly flags button, using the texture flag list and nuTexFlags.
        nuTexFlags.Value = FlagSelector.ShowSelector(FlagLists.TexFlags, CULng(nuTexFlags.Value), True)
    End Sub
End Class
