''' <summary>
''' Dialog that collects mesh import settings and, on OK, sends a fixed series of text commands
''' through UnDllLoader.Exec. The series imports the mesh, sets its origin and rotation, adds
''' sequences and notifies from two grids, then creates, scales and retextures a map named by the
''' mesh-sprite box. Every command names the mesh or map by the current text box value. The two
''' browse buttons only fill path boxes that the OK handler reads.
''' </summary>
Public Class MeshImport

    Private Sub btnAnivfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnivfile.Click

        Dim strFilepath As String
        strFilepath = ShowOpenDialog("3D files|*.3d|All files|*.*", "Select anivfile", "")
        ' Only a non-empty result replaces the box, so an empty path from the dialog keeps the
        ' earlier choice.
        If strFilepath <> "" Then tbAnivfile.Text = strFilepath

    End Sub

    Private Sub btnDatafile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatafile.Click

        Dim strFilepath As String
        strFilepath = ShowOpenDialog("3D files|*.3d|All files|*.*", "Select datafile", "")
        If strFilepath <> "" Then tbDatafile.Text = strFilepath

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim strMeshMapName As String
        Dim i, j As Integer

        'Import mesh
        UnDllLoader.Exec("MESH IMPORT MESH=" & Quotes(tbMeshName.Text) & " ANIVFILE=" & Quotes(tbAnivfile.Text) & " DATAFILE=" & Quotes(tbDatafile.Text))

        'Set origin, pitch, yaw and roll
        UnDllLoader.Exec("MESH ORIGIN MESH=" & Quotes(tbMeshName.Text) & " X=" & NumToStr(nuOriginX.Value) & " Y=" & NumToStr(nuOriginY.Value) & " Z=" & NumToStr(nuOriginZ.Value) & " PITCH=" & NumToStr(nuPitch.Value) & " YAW=" & NumToStr(nuYaw.Value) & " ROLL=" & NumToStr(nuRoll.Value))

        'Add sequences from sequences grid
        For i = 0 To dgvAnimations.Rows.Count - 1
            ' IsNewRow skips the grid's blank entry row, which holds no values.
            If Not dgvAnimations.Rows.Item(i).IsNewRow Then
                ' The sequence name is quoted, but the frame cells are concatenated as they stand,
                ' so the cell text goes into the command unchanged.
                UnDllLoader.Exec("MESH SEQUENCE MESH=" & Quotes(tbMeshName.Text) &
                " SEQ=" & Quotes(dgvAnimations.Rows(i).Cells(0).Value) &
                " STARTFRAME=" & dgvAnimations.Rows(i).Cells(1).Value &
                " NUMFRAMES=" & dgvAnimations.Rows(i).Cells(2).Value)
            End If
        Next

        'Add notifications from notifies grid
        For i = 0 To dgvNotifies.Rows.Count - 1
            If Not dgvNotifies.Rows.Item(i).IsNewRow Then
                ' TIME is inserted without quoting, while the sequence and function names are
                ' quoted.
                UnDllLoader.Exec("MESH NOTIFY MESH=" & Quotes(tbMeshName.Text) &
                " SEQ=" & Quotes(dgvNotifies.Rows(i).Cells(0).Value) &
                " TIME=" & dgvNotifies.Rows(i).Cells(1).Value &
                " FUNCTION=" & Quotes(dgvNotifies.Rows(i).Cells(2).Value))
            End If
        Next

        ' The sprite and the map share this one name, used by every map command below.
        strMeshMapName = tbMeshspriteName.Text

        'And OR flags 
        Call MeshMapCommand("NEW", strMeshMapName, "MESH=" & Quotes(tbMeshName.Text) & " AND=" & nuAnd.Value & " OR=" & nuOr.Value)

        'Scale the meshmap
        Call MeshMapCommand("SCALE", strMeshMapName, "X=" & NumToStr(nuScaleX.Value) & " Y=" & NumToStr(nuScaleY.Value) & " Z=" & NumToStr(nuScaleZ.Value))

        'Replace textures
        For i = 0 To dgvTextures.Rows.Count - 1
            If Not dgvTextures.Rows.Item(i).IsNewRow Then
                ' Column 0 gives the texture slot number and column 1 gives the texture name.
                MeshMapCommand("SETTEXTURE", strMeshMapName, "NUM=" & dgvTextures.Rows(i).Cells(0).Value & " TEXTURE=" & Quotes(dgvTextures.Rows(i).Cells(1).Value))
            End If
        Next

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each operation is sent twice with the same command word and params. MeshMapCommand("SCALE",
    ''' n, p) sends MESHSPRITE SCALE SPRITE= plus the quoted n, then MESHMAP SCALE MESHMAP= plus the
    ''' quoted n, each followed by p.
    ''' </summary>
    Public Sub MeshMapCommand(ByVal command As String, ByVal name As String, ByVal params As String)

        'I'm going to do both meshsprite and meshmap just so that I can change the way it's made later if I feel like it.
        UnDllLoader.Exec("MESHSPRITE " & command & " SPRITE=" & Quotes(name) & " " & params)
        UnDllLoader.Exec("MESHMAP " & command & " MESHMAP=" & Quotes(name) & " " & params)

    End Sub

End Class
