Public Class CylinderBuilder
    Inherits BrushBuilder

    <EditableBBProperty()> Public Height As Integer = 256
    <EditableBBProperty()> Public OuterRadius As Integer = 512
    <EditableBBProperty()> Public InnerRadius As Integer = 384
    <EditableBBProperty()> Public Sides As Integer = 8
    <EditableBBProperty()> Public Hollow As Boolean = False
    <EditableBBProperty()> Public GroupName As String = "Cylinder"

    Protected Overrides Function Build() As Boolean

        If (Height <= 0 Or OuterRadius <= 0) Then Return BadParameters()
        If (Sides < 3 Or (Not Hollow And Sides > 15)) Then Return BadParameters("Sides must be at least 3, and at most 15 unless hollow.")
        If Hollow And (InnerRadius <= 0 Or InnerRadius >= OuterRadius) Then Return BadParameters("InnerRadius must be greater than 0 and less than OuterRadius.")

        BeginBrush(False, GroupName)

        ' Rings of Sides vertices: outer bottom, outer top, then inner bottom and inner top.
        Dim I, K, R As Integer
        For R = 0 To If(Hollow, 3, 1)
            For I = 0 To Sides - 1
                ' Rings are centred vertically, so Height 256 puts bottoms at Z = -128 and tops at
                ' 128, and 8 sides place vertices 45 degrees apart.
                Vertex3f(If(R < 2, OuterRadius, InnerRadius) * Math.Cos(2 * Math.PI * I / Sides), If(R < 2, OuterRadius, InnerRadius) * Math.Sin(2 * Math.PI * I / Sides), If(R Mod 2 = 0, -Height / 2, Height / 2))
            Next
        Next

        For I = 0 To Sides - 1
            K = (I + 1) Mod Sides
            Poly4i(1, I, K, Sides + K, Sides + I, "Wall", 0)
            If Hollow Then
                ' Inner walls face the axis, hence -1; the two cap quads join the outer and inner
                ' rims at top and bottom.
                Poly4i(-1, 2 * Sides + I, 2 * Sides + K, 3 * Sides + K, 3 * Sides + I, "Wall", 0)
                Poly4i(1, Sides + I, Sides + K, 3 * Sides + K, 3 * Sides + I, "Cap", 0)
                Poly4i(-1, I, K, 2 * Sides + K, 2 * Sides + I, "Cap", 0)
            End If
        Next

        If Not Hollow Then
            For R = 0 To 1
                ' The top cap runs counter-clockwise seen from above; the bottom one is reversed.
                PolyBegin(If(R = 1, 1, -1), "Cap", 0)
                For I = 0 To Sides - 1
                    Polyi(R * Sides + I)
                Next
                PolyEnd()
            Next
        End If

        Return EndBrush()
    End Function
End Class
