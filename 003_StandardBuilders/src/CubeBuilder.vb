Public Class CubeBuilder
    Inherits BrushBuilder

    <EditableBBProperty()> Public Height As Integer = 256
    <EditableBBProperty()> Public Width As Integer = 256
    <EditableBBProperty()> Public Breadth As Integer = 256
    <EditableBBProperty()> Public WallThickness As Integer = 16
    <EditableBBProperty()> Public Hollow As Boolean = False
    <EditableBBProperty()> Public GroupName As String = "Cube"

    ' Corner n of a box has x from bit 0, y from bit 1 and z from bit 2. Each face lists its
    ' corners counter-clockwise as seen from outside.
    Private Shared ReadOnly Faces(,) As Integer = {{0, 2, 3, 1}, {4, 5, 7, 6}, {0, 4, 6, 2}, {1, 3, 7, 5}, {0, 1, 5, 4}, {2, 6, 7, 3}}

    Protected Overrides Function Build() As Boolean

        If (Height <= 0 Or Width <= 0 Or Breadth <= 0) Then Return BadParameters()
        If Hollow And (WallThickness <= 0 Or WallThickness * 2 >= Math.Min(Height, Math.Min(Width, Breadth))) Then Return BadParameters("WallThickness must be greater than 0 and less than half of each size.")

        BeginBrush(False, GroupName)

        ' The inner box of a hollow cube faces inward, so its faces are reversed.
        MakeBox(0, 1)
        If Hollow Then MakeBox(WallThickness, -1)

        Return EndBrush()
    End Function

    Private Sub MakeBox(ByVal Inset As Integer, ByVal Direction As Integer)
        Dim J As Integer = GetVertexCount()
        For I As Integer = 0 To 7
            Vertex3f(If((I And 1) = 0, -1, 1) * (Breadth / 2 - Inset), If((I And 2) = 0, -1, 1) * (Width / 2 - Inset), If((I And 4) = 0, -1, 1) * (Height / 2 - Inset))
        Next
        For I As Integer = 0 To 5
            Poly4i(Direction, J + Faces(I, 0), J + Faces(I, 1), J + Faces(I, 2), J + Faces(I, 3), If(Direction > 0, "Outside", "Inside"), 0)
        Next
    End Sub
End Class
