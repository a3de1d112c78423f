Public Class ConeBuilder
    Inherits BrushBuilder

    <EditableBBProperty()> Public Height As Integer = 256
    <EditableBBProperty()> Public CapHeight As Integer = 0
    <EditableBBProperty()> Public OuterRadius As Integer = 256
    <EditableBBProperty()> Public InnerRadius As Integer = 192
    <EditableBBProperty()> Public Sides As Integer = 8
    <EditableBBProperty()> Public Hollow As Boolean = False
    <EditableBBProperty()> Public GroupName As String = "Cone"

    Protected Overrides Function Build() As Boolean

        ' Every check runs before BeginBrush, so a bad value ends the build before any geometry is
        ' written.
        If (Height <= 0 Or OuterRadius <= 0) Then Return BadParameters()
        If (CapHeight < 0 Or CapHeight >= Height) Then Return BadParameters("CapHeight must be 0 (a point) or less than Height.")
        If (Sides < 3 Or (Not Hollow And Sides > 15)) Then Return BadParameters("Sides must be at least 3, and at most 15 unless hollow.")
        If Hollow And (InnerRadius <= 0 Or InnerRadius >= OuterRadius) Then Return BadParameters("InnerRadius must be greater than 0 and less than OuterRadius.")

        BeginBrush(False, GroupName)

        ' Rings of Sides vertices: outer base, outer cap, then inner base and inner cap. Without a
        ' cap every vertex of a cap ring lies at the point.
        Dim I, K, R As Integer, Radius, Scale As Double
        ' Cap rings sit on the outer slope: with Height 256 and CapHeight 64, Scale is 0.75, so an
        ' outer radius of 256 gives a cap ring of 192 at Z = 64.
        Scale = If(CapHeight > 0, 1 - CapHeight / Height, 0)
        For R = 0 To If(Hollow, 3, 1)
            Radius = If(R < 2, OuterRadius, InnerRadius) * If(R Mod 2 = 0, 1, Scale)
            For I = 0 To Sides - 1
                Vertex3f(Radius * Math.Cos(2 * Math.PI * I / Sides), Radius * Math.Sin(2 * Math.PI * I / Sides), If(R Mod 2 = 0, 0, If(CapHeight > 0, CapHeight, Height)))
            Next
        Next

        For I = 0 To Sides - 1
            ' K wraps to 0 after the last vertex, so with 8 sides the edge from 7 to 0 closes the
            ' ring.
            K = (I + 1) Mod Sides
            ' Sides meeting at the point are triangles.
            If CapHeight > 0 Then Poly4i(1, I, K, Sides + K, Sides + I, "Side", 0) Else Poly3i(1, I, K, Sides + I, "Side", 0)
            If Hollow Then
                ' Without a cap the inner side also rises to the outer point ring, since both
                ' cones share that apex.
                If CapHeight > 0 Then Poly4i(-1, 2 * Sides + I, 2 * Sides + K, 3 * Sides + K, 3 * Sides + I, "Side", 0) Else Poly3i(-1, 2 * Sides + I, 2 * Sides + K, Sides + I, "Side", 0)
                If CapHeight > 0 Then Poly4i(1, Sides + I, Sides + K, 3 * Sides + K, 3 * Sides + I, "Cap", 0)
                Poly4i(-1, I, K, 2 * Sides + K, 2 * Sides + I, "Base", 0)
            End If
        Next

        If Not Hollow Then
            ' A pointed solid cone gets only the base polygon.
            For R = 0 To If(CapHeight > 0, 1, 0)
                ' The cap runs counter-clockwise seen from above; the base is reversed.
                PolyBegin(If(R = 1, 1, -1), If(R = 1, "Cap", "Base"), 0)
                For I = 0 To Sides - 1
                    Polyi(R * Sides + I)
                Next
                PolyEnd()
            Next
        End If

        Return EndBrush()
    End Function
End Class
