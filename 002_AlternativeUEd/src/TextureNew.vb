''' <summary>
''' Collects a name, a target, an optional group and a size, then sends one TEXTURE NEW command to
''' the engine. The texture browser mode, read by GetTexBrMode in both Load and OK_Button_Click,
''' decides whether the target list holds families, sets or packages and which keyword the command
''' uses, so the two Select blocks must keep the same cases. Groups are listed only in Packages
''' mode, filled when a package is picked.
''' </summary>
Public Class TextureNew

    Private Sub TextureNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The package list follows the texture browser's mode, as in TextureImport; only packages
        ' have groups.
        Dim mode = GetTexBrMode()
        lbGroup.Visible = (mode = ETexBrMode.Packages)
        cmbGroup.Visible = lbGroup.Visible
        cmbPackage.Items.Clear()
        cmbGroup.Items.Clear()
        Select Case mode
            Case ETexBrMode.Families
                lbPackage.Text = "Family:"
                cmbPackage.Items.AddRange(UnrW.GetTextureFamilies084())
            Case ETexBrMode.Sets
                lbPackage.Text = "Set:"
                cmbPackage.Items.AddRange(UnrW.GetTextureSets086())
            Case Else
                lbPackage.Text = "Package:"
                cmbPackage.Items.AddRange(UnrW.GetTexturePackages088())
        End Select
    End Sub

    Private Sub cmbPackage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPackage.SelectedIndexChanged
        ' Outside Packages mode the group box is hidden and stays empty.
        If Not cmbGroup.Visible Then Return
        cmbGroup.Items.Clear()
        cmbGroup.Items.AddRange(UnrW.GetTextureGroups088(CStr(cmbPackage.SelectedItem)))
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim cmd As String = "TEXTURE NEW NAME=" & Quotes(tbName.Text)
        Select Case GetTexBrMode()
            Case ETexBrMode.Families : cmd &= " FAMILY="
            Case ETexBrMode.Sets : cmd &= " SET="
            Case Else : cmd &= " PACKAGE="
        End Select
        ' Text, not SelectedItem, so a name typed into the box is sent as well.
        cmd &= Quotes(cmbPackage.Text)
        If cmbGroup.Visible And cmbGroup.Text <> "" Then cmd &= " GROUP=" & Quotes(cmbGroup.Text)
        ' Sizes come straight from the numeric boxes, e.g. 256 by 128 gives USIZE=256 VSIZE=128.
        UnDllLoader.Exec(cmd & " USIZE=" & nuWidth.Value & " VSIZE=" & nuHeight.Value)
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
End Class
