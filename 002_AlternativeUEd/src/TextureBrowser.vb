''' <summary>
''' A window that lists textures from the engine by family, set or package, depending on
''' EdModule.GetTexBrMode, and draws them through an engine camera that renders into TexturePanel.
''' Changes to the combo boxes, the scroll bar, the size track bar and the panel size all lead to
''' OpenOrUpdateBrowser, which builds one CAMERA command string and sends it with UnDllLoader.Exec.
''' isCameraOpen records whether the camera named BrowserCam has been opened; it decides between
''' OPEN and UPDATE and whether FormClosed sends CAMERA CLOSE. Menu handlers send load, save, delete
''' and font commands to the engine and then refill the lists.
''' </summary>
Public Class TextureBrowser

    ''' <summary>
    ''' Set to True after every CAMERA command and back to False on each Load, so a reopened form
    ''' starts with OPEN.
    ''' </summary>
    Dim isCameraOpen As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' Every instance gets the Window menu, also the one made after the browser was closed.
        DockableWindows.MakeWindowDockable(Me)
    End Sub

    ''' <summary>
    ''' Gives "Update" once the camera has been opened and "Open" before that;
    ''' OpenOrUpdateBrowserAny picks its own upper-case keyword with extra conditions.
    ''' </summary>
    Function CamUpdateKeyword() As String
        If isCameraOpen Then
            Return "Update"
        Else
            Return "Open"
        End If
    End Function

    ''' Refreshes the list of packages or sets depending on the current TexBrMode.
    Public Sub RefreshPackagesOrFamilies()
        ' Each mode refills cmbPackage, and a mode matching none of the cases leaves the list as
        ' it is.
        Select Case EdModule.GetTexBrMode()
            Case ETexBrMode.Families
                GetFamilies084()
            Case ETexBrMode.Sets
                GetSets086()
            Case ETexBrMode.Packages
                GetPackages088()
        End Select
    End Sub

    ''' Refreshes the list of packages.
    Sub GetPackages088()
        cmbPackage.Items.Clear()
        ' "(All)" is always item 0 here; GetGroups088 compares against this exact text to disable
        ' the group box.
        cmbPackage.Items.Add("(All)")
        ' The property comes back as one comma-separated string; an empty reply still gives one
        ' empty item after Split.
        cmbPackage.Items.AddRange(UnDllLoader.GetProp("Obj", "Packages Class=Texture").Split(","c))
    End Sub

    ''' Refreshes the list of texture sets.
    Sub GetSets086()
        cmbPackage.Items.Clear()
        cmbPackage.Items.Add("(All)")
        cmbPackage.Items.AddRange(EdModule.UnrW.GetTextureSets086())
    End Sub

    ''' Refreshes the list of texture groups.
    ''' It's the duty of this function to check if the current mode is "Groups as packages", and act accordingly.
    ''' In "Groups as packages" mode, its argument, the parameter, will be used.
    ''' If the mode is not "Groups as packages", the parameter will be ignored.
    Sub GetGroups(ByVal package As String)
        ' Only package mode has groups, so Families and Sets leave cmbGroup untouched.
        If EdModule.GetTexBrMode() = ETexBrMode.Packages Then
            GetGroups088(package)
        End If
    End Sub

    ''' Puts the texture groups of the package in the combobox, or disables it for "(All)".
    Sub GetGroups088(ByVal package As String)
        cmbGroup.Items.Clear()
        If package = "(All)" Then
            cmbGroup.Enabled = False
        Else
            cmbGroup.Enabled = True
            cmbGroup.Items.AddRange(EdModule.UnrW.GetTextureGroups088(package))
            ' Needs at least one group from the engine, since index 0 must exist; the selection
            ' raises cmbGroup_SelectedIndexChanged, which redraws the textures.
            cmbGroup.SelectedIndex = 0
        End If
    End Sub

    ''' Pulls texture family list from Unreal, and puts it in cmbPackage in the Texture Browser window.
    Public Sub GetFamilies084()
        cmbPackage.Items.Clear()
        ' Unlike packages and sets, no "(All)" entry is added for families.
        cmbPackage.Items.AddRange(EdModule.UnrW.GetTextureFamilies084())
    End Sub


    ''' Opens or updates the texture browser, taking the selected package,
    ''' the given scroll value or the VScroll value, and some other parameters from the form.
    Public Sub OpenOrUpdateBrowser(Optional ByVal scroll As Integer = -1, Optional ByVal wasResized As Boolean = False)
        ' Nothing is drawn until a package, family or set is chosen, so the camera is never opened
        ' without one.
        If cmbPackage.SelectedItem = "" Then
            Return
        End If
        ' -1 marks "no position given" and falls back to the scroll bar; the Scroll handler passes
        ' e.NewValue instead.
        If (scroll = -1) Then
            scroll = VScrollBar1.Value
        End If
        OpenOrUpdateBrowserAny(scroll, wasResized)
    End Sub

    Public Sub OpenOrUpdateBrowserAny(ByVal scroll As Integer, Optional ByVal wasResized As Boolean = False)
        Dim camText As String

        ' OPEN is sent when the panel was resized (new XR/YR), when no camera exists yet, or when
        ' the mode is ordered below Packages in ETexBrMode; only package mode after the first open
        ' uses UPDATE.
        If wasResized Or Not isCameraOpen Or EdModule.GetTexBrMode() < ETexBrMode.Packages Then
            camText = "OPEN"
        Else
            camText = "UPDATE"
        End If

        ' --------------------------------------
        Const camFlags As String = "8777"
        ' Must match the name used by CAMERA CLOSE in TextureBrowser_FormClosed.
        Const camName As String = "BrowserCam"
        '
        Dim camXR As String = CStr(TexturePanel.Width)
        Dim camYR As String = CStr(TexturePanel.Height)
        ' The engine draws into the panel's own window, and its size is sent as XR and YR.
        Dim camHWnd As String = CStr(TexturePanel.Handle.ToInt32()) ' VSCROLL parameter is in cam.misc2
        ' MISC1 carries the tile size from the track bar, for example 64 at position 6.
        Dim camTexSize As String = CStr(TextureSize())
        Dim camVScroll As String = CStr(scroll)
        Dim camRen As String = CStr(REN_TEXBROWSER)
        '
        Dim strPackage As String = Quotes(CType(cmbPackage.SelectedItem, String))
        Dim strGroup As String = Quotes(CType(cmbGroup.SelectedItem, String))

        UnDllLoader.Exec("CAMERA " + camText + " X=0 Y=0 XR=" + camXR + " YR=" + camYR + " FLAGS=" + camFlags + " HWND=" + camHWnd + " MISC1=" + camTexSize + " MISC2=" + camVScroll + " REN=" + camRen + " NAME=" + camName + " PACKAGE=" + strPackage + " GROUP=" + strGroup + " FAMILY=" + strPackage + " SET=" + strPackage)
        ' Set regardless of what the engine did with the command.
        isCameraOpen = True

    End Sub

    Public Sub UpdateScrollBar()
        ' The scroll range is the engine's last scroll value plus 50, for example 1200 gives a
        ' Maximum of 1250; callers run this after drawing so the value fits the new layout.
        VScrollBar1.Maximum = CInt(UnDllLoader.GetProp("ed", "lastscroll")) + 50
    End Sub

    Public Sub ResetScrollBar()
        VScrollBar1.Value = 0
    End Sub

    ''' <summary>
    ''' In package mode, picking a real package sets cmbGroup to index 0, which already resets the
    ''' scroll and redraws through cmbGroup_SelectedIndexChanged before the draw below.
    ''' </summary>
    Private Sub cmbPackage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPackage.SelectedIndexChanged
        If EdModule.GetTexBrMode() <> ETexBrMode.Packages Then
            ' Families and Sets have no groups, so the scroll is reset here.
            ResetScrollBar()
            OpenOrUpdateBrowser()
            UpdateScrollBar()
        Else
            GetGroups(cmbPackage.SelectedItem)
            OpenOrUpdateBrowser()
        End If
    End Sub


    Private Sub cmbGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGroup.SelectedIndexChanged
        ' Sets and Packages pass this check; in Sets mode the group box is hidden, so in practice
        ' this runs for package groups.
        If EdModule.GetTexBrMode() > ETexBrMode.Families Then
            ResetScrollBar()
            OpenOrUpdateBrowser()
            UpdateScrollBar()
        End If
    End Sub

    Private Sub TextureBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The camera is closed together with the form, so a new Load must send OPEN again.
        isCameraOpen = False

        ' The size goes back to position 6 (64) on each Load.
        RefreshSizeTrackBar()

        ' The same three menu items and labels are reused with mode-specific text; "Save all" is
        ' hidden in package mode because its handler has no package command.
        Select Case EdModule.GetTexBrMode()
            Case ETexBrMode.Families

                LoadFamilyToolStripMenuItem.Text = "Load family"
                SaveFamilyToolStripMenuItem.Text = "Save family"
                SaveAllFamiliesToolStripMenuItem.Text = "Save all families"
                SaveAllFamiliesToolStripMenuItem.Visible = True
                cmbGroup.Visible = False
                lbGroup.Visible = False
                lbPackage.Text = "Family:"

            Case ETexBrMode.Sets

                LoadFamilyToolStripMenuItem.Text = "Load set"
                SaveFamilyToolStripMenuItem.Text = "Save set"
                SaveAllFamiliesToolStripMenuItem.Text = "Save all sets"
                SaveAllFamiliesToolStripMenuItem.Visible = True
                cmbGroup.Visible = False
                lbGroup.Visible = False
                lbPackage.Text = "Set:"

            Case ETexBrMode.Packages

                LoadFamilyToolStripMenuItem.Text = "Load package"
                SaveFamilyToolStripMenuItem.Text = "Save package"
                SaveAllFamiliesToolStripMenuItem.Visible = False
                cmbGroup.Visible = True
                lbGroup.Visible = True
                lbPackage.Text = "Package:"

        End Select

        ' The list is filled but nothing is selected, so no drawing happens until the user picks
        ' an entry.
        RefreshPackagesOrFamilies()

    End Sub

    Sub RefreshSizeTrackBar()
        trbSize.Maximum = 8
        trbSize.Value = 6
        trbSize.TickFrequency = 1
    End Sub

    Function TextureSize() As Integer
        ' The track bar position is a power of two: 6 gives 64, and with Maximum 8 the largest
        ' size is 256.
        Return CInt(2.0 ^ trbSize.Value)
    End Function

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenOrUpdateBrowser()
    End Sub

    Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        OpenOrUpdateBrowser(e.NewValue)
    End Sub

    Private Sub trbSize_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbSize.Scroll
        ' Before the first draw there is no camera to renew, so moving the slider does nothing.
        If isCameraOpen Then
            ' Renewing camera browser after changing the size.
            ResetScrollBar()
            OpenOrUpdateBrowser()
            UpdateScrollBar()
        End If
    End Sub


    ''' This function is called when the Texture Browser panel changes its size.
    Private Sub TexturePanel_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TexturePanel.SizeChanged
        ' SizeChanged can fire while the form is still hidden; the True flag forces OPEN with the
        ' new width and height.
        If Me.Visible Then
            OpenOrUpdateBrowser(, True)
            UpdateScrollBar()
        End If
    End Sub

    Private Sub LoadFamilyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFamilyToolStripMenuItem.Click
        If (OpenTexFamilyDlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim unrCommand As String = ""
            ' The load command depends on the mode, and the quoted file path is added after it.
            Select Case EdModule.GetTexBrMode()
                Case ETexBrMode.Families
                    unrCommand = "TEXTURE LOADFAMILY FILE="
                Case ETexBrMode.Sets
                    unrCommand = "TEXTURE LOADSET FILE="
                Case ETexBrMode.Packages
                    unrCommand = "OBJ LOAD FILE="
            End Select
            unrCommand &= Quotes(OpenTexFamilyDlg.FileName)
            UnDllLoader.Exec(unrCommand)
            ' Refilling the list makes the newly loaded family, set or package selectable.
            RefreshPackagesOrFamilies()
        End If
    End Sub

    Private Sub SaveFamilyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFamilyToolStripMenuItem.Click
        If SaveTexFamilyDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim unrCommand As String = ""
            Select Case EdModule.GetTexBrMode()
                Case ETexBrMode.Families
                    unrCommand = "TEXTURE SAVEFAMILY FAMILY="
                Case ETexBrMode.Sets
                    unrCommand = "TEXTURE SAVESET Set="
                Case ETexBrMode.Packages
                    unrCommand = "OBJ SAVEPACKAGE PACKAGE="
            End Select
            ' The selected combo entry is the name that is saved, and the dialog path becomes
            ' FILE.
            unrCommand &= Quotes(cmbPackage.SelectedItem) & " FILE=" & Quotes(SaveTexFamilyDlg.FileName)
            UnDllLoader.Exec(unrCommand)
        End If
    End Sub

    Private Sub SaveAllFamiliesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAllFamiliesToolStripMenuItem.Click
        If SaveTexFamilyDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim unrCommand As String = ""
            Select Case EdModule.GetTexBrMode()
                Case ETexBrMode.Families
                    ' There is no package case because this menu item is hidden in package mode.
                    unrCommand = "TEXTURE SAVEFAMILY ALL"
                Case ETexBrMode.Sets
                    unrCommand = "TEXTURE SAVESET ALL"
            End Select
            unrCommand &= " FILE=" & Quotes(SaveTexFamilyDlg.FileName)
            UnDllLoader.Exec(unrCommand)
        End If
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
        If TextureImport.ShowDialog() = Windows.Forms.DialogResult.OK Then RefreshPackagesOrFamilies()
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        ' An empty name means the engine has no current texture.
        Dim current As String = EdModule.UnrW.GetCurrentTexture()
        If current <> "" Then
            ExportTexDlg.FileName = current
            If ExportTexDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                EdModule.UnrW.ExportTexture(current, ExportTexDlg.FileName)
            End If
        Else
            MessageBox.Show("No texture was selected.")
        End If
    End Sub

    Private Sub TextureBrowser_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If isCameraOpen Then
            ' Only sent if a camera was opened, using the same name as camName.
            UnDllLoader.Exec("CAMERA CLOSE NAME=BrowserCam")
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim current As String = EdModule.UnrW.GetCurrentTexture()
        If current <> "" Then
            If MessageBox.Show("Delete texture: " + current + "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> (DialogResult.Yes) Then
                Return
            End If
            ' The resource entry is removed first and the texture after it; the lists are not
            ' refilled afterwards.
            UnDllLoader.Exec("RES KILL TYPE=TEXTURE NAME=" + Quotes(current))
            UnDllLoader.Exec("TEXTURE KILL NAME=" + Quotes(current))
        End If
    End Sub

    Private Sub DockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SingleWindowInterface.DockInRightPanel(Me)
    End Sub

    Private Sub UndockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SingleWindowInterface.UndockFromRightPanel(Me)
    End Sub


    Private Sub CreateFontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateFontToolStripMenuItem.Click
        Dim current As String = EdModule.UnrW.GetCurrentTexture()
        If current <> "" Then
            UnDllLoader.Exec("FONT BUILD TEXTURE=" + Quotes(current))
        End If
    End Sub

    Private Sub ImportPaletteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportPaletteToolStripMenuItem.Click
        PaletteImport.ShowDialog()
    End Sub

    Private Sub PropertiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesToolStripMenuItem.Click
        Dim texture As String = EdModule.UnrW.GetCurrentTexture()
        ' "None" is treated the same as an empty name, as no texture selected.
        If texture = "" Or texture = "None" Then
            Return
        End If
        ' The name is set before RefreshTexture, so the properties window loads this texture
        ' before it is shown or focused.
        TextureProperties.Texture = texture
        TextureProperties.RefreshTexture()
        ShowOrFocusForm(TextureProperties)
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        If TextureNew.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RefreshPackagesOrFamilies()
        End If
    End Sub

    Private Sub ImportFontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFontToolStripMenuItem.Click
        If FontImport.ShowDialog() = Windows.Forms.DialogResult.OK Then
            RefreshPackagesOrFamilies()
        End If
    End Sub
End Class
