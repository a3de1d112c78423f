Public Class TetrahedronBuilder
    Inherits BrushBuilder

    <EditableBBProperty()> Public Radius As Integer = 256
    <EditableBBProperty()> Public SphereExtrapolation As Integer = 2
    <EditableBBProperty()> Public GroupName As String = "Tetrahedron"

    Protected Overrides Function Build() As Boolean

        If Radius <= 0 Then Return BadParameters()
        If (SphereExtrapolation < 0 Or SphereExtrapolation > 5) Then Return BadParameters("SphereExtrapolation must be from 0 to 5.")

        BeginBrush(False, GroupName)

        ' Corners of a tetrahedron; each face lists them counter-clockwise as seen from outside.
        Dim C1 As Vector = Out(Vect(1, 1, 1)), C2 As Vector = Out(Vect(1, -1, -1))
        Dim C3 As Vector = Out(Vect(-1, 1, -1)), C4 As Vector = Out(Vect(-1, -1, 1))
        Face(C1, C2, C3, SphereExtrapolation)
        Face(C1, C3, C4, SphereExtrapolation)
        Face(C2, C4, C3, SphereExtrapolation)
        Face(C1, C4, C2, SphereExtrapolation)

        Return EndBrush()
    End Function

    ' Pushes a point out to the radius.
    Private Function Out(ByVal V As Vector) As Vector
        Return Normal(V) * Radius
    End Function

    ' Splits a triangle into four through its pushed-out edge midpoints, Depth times.
    Private Sub Face(ByVal V1 As Vector, ByVal V2 As Vector, ByVal V3 As Vector, ByVal Depth As Integer)
        If Depth = 0 Then
            Poly3i(1, Vertexv(V1), Vertexv(V2), Vertexv(V3), "Sphere", 0)
            Return
        End If
        Dim M12 As Vector = Out(V1 + V2), M23 As Vector = Out(V2 + V3), M31 As Vector = Out(V3 + V1)
        Face(V1, M12, M31, Depth - 1)
        Face(M12, V2, M23, Depth - 1)
        Face(M31, M23, V3, Depth - 1)
        Face(M12, M23, M31, Depth - 1)
    End Sub
End Class
