''' <summary>
''' Lists the editor's texture resources in a list view and lets the user apply, import, export or
''' delete one by sending text commands through UnDllLoader.Exec. RefreshTextureList rebuilds the
''' list from the resource query, and it runs on load, after import and after delete so the list
''' follows those changes. Apply, export and delete act only when exactly one item is selected, and
''' they use that item's displayed name as the resource name.
''' </summary>
Public Class U95TextureBrowser

    ''' <summary>
    ''' Activating an item, usually by double-click or Enter, applies that texture.
    ''' </summary>
    Private Sub lvTextures_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvTextures.ItemActivate
        SetTextureFromSelectedItem()
    End Sub
    Public Sub RefreshTextureList()
        Dim resources As List(Of EdModule.U95Resource) = EdModule.UnrW.GetU95Resources("ALL")
        ' BeginUpdate and EndUpdate around the clear and refill stop the list redrawing once per
        ' added item.
        Me.lvTextures.BeginUpdate()
        Me.lvTextures.Items.Clear()
        Dim i As Integer

        For i = 0 To resources.Count - 1
            ' The type is compared in lower case, so "Texture" also matches, and other resource
            ' types are skipped.
            If resources(i).Type.ToLower = "texture" Then
                Me.lvTextures.Items.Add(resources(i).Name)
            End If
        Next i

        Me.lvTextures.EndUpdate()
    End Sub
    Public Sub SetTextureFromSelectedItem()

        ' With zero or several items selected, nothing is sent.
        If Me.lvTextures.SelectedItems.Count = 1 Then
            Dim item As String = Me.lvTextures.SelectedItems(0).Text
            ' Chr(34) wraps the name in double quotes so a name with spaces stays one argument.
            UnDllLoader.Exec("POLY SET TEXTURE=" + Chr(34) + item + Chr(34))
        End If

    End Sub
    Private Sub U95TextureBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshTextureList()
    End Sub

    Private Sub btnRefreshList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefreshTextureList()
    End Sub
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' ShowDialog blocks until the import dialog closes, so the refresh sees newly imported
        ' textures.
        TextureImport.ShowDialog()
        Me.RefreshTextureList()
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        If Me.lvTextures.SelectedItems.Count = 1 Then
            Dim item As String = Me.lvTextures.SelectedItems(0).Text
            If Me.ExportDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

                UnDllLoader.Exec("RES EXPORT TYPE=TEXTURE FILE=" + Quotes(Me.ExportDlg.FileName) + " NAME=" + Quotes(item))
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If Me.lvTextures.SelectedItems.Count = 1 Then
            Dim item As String = Me.lvTextures.SelectedItems(0).Text
            If MessageBox.Show("Delete texture: " + item + "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                UnDllLoader.Exec("RES KILL TYPE=TEXTURE NAME=" + Quotes(item))
                ' The refresh comes after the kill command, so the deleted name drops from the
                ' list.
                RefreshTextureList()
            End If
        End If

    End Sub

End Class
