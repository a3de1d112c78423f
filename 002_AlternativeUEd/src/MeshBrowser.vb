''' <summary>
''' Lists the engine's meshes and the animation sequences of the selected one.
''' </summary>
Public Class MeshBrowser

    Private Sub MeshBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        RefreshMeshes()
    End Sub

    Public Sub RefreshMeshes()
        lbMeshes.Items.Clear()
        ' The sequence list is emptied as well, because the meshes it described are being
        ' reloaded.
        lbSequences.Items.Clear()
        lbMeshes.Items.AddRange(UnrW.GetMeshes())
    End Sub

    Private Sub lbMeshes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbMeshes.SelectedIndexChanged
        lbSequences.Items.Clear()
        If lbMeshes.SelectedItem Is Nothing Then Return
        ' GetMeshAnimations084 fills lengths alongside names, so lengths(i) is the frame count of
        ' names(i).
        Dim lengths() As Integer = Nothing
        Dim names() As String = UnrW.GetMeshAnimations084(CStr(lbMeshes.SelectedItem), lengths)
        For i As Integer = 0 To names.Length - 1
            ' Each entry shows a name and its length; a sequence named Walk with 10 frames appears
            ' as "Walk (10 frames)".
            lbSequences.Items.Add(names(i) & " (" & lengths(i) & " frames)")
        Next
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
        MeshImport.ShowDialog()
        ' ShowDialog blocks until the import dialog closes, so the reload below then lists any
        ' newly imported mesh.
        RefreshMeshes()
    End Sub
End Class
