''' <summary>
''' Builds a spiral staircase from separate wedge-shaped slabs around the Z axis, each step turning
''' 360 / NumStepsPer360 degrees past the one before. For each step Build computes start and end
''' angles and heights, and Quad turns four points from P into one quad through Vertexv with the
''' given facing, so every slab is closed by six quads.
''' </summary>
Public Class SpiralStairBuilder
    Inherits BrushBuilder

    <EditableBBProperty()> Public InnerRadius As Integer = 64
    <EditableBBProperty()> Public StepWidth As Integer = 256
    <EditableBBProperty()> Public StepHeight As Integer = 16
    <EditableBBProperty()> Public StepThickness As Integer = 32
    <EditableBBProperty()> Public NumStepsPer360 As Integer = 8
    <EditableBBProperty()> Public NumSteps As Integer = 8
    <EditableBBProperty()> Public CounterClockwise As Boolean = False
    <EditableBBProperty()> Public GroupName As String = "SpiralStair"

    Protected Overrides Function Build() As Boolean

        If (InnerRadius <= 0 Or StepWidth <= 0 Or StepHeight <= 0 Or StepThickness <= 0) Then Return BadParameters()
        If (NumStepsPer360 < 3 Or NumSteps < 1 Or NumSteps > 45) Then Return BadParameters("NumStepsPer360 must be at least 3, and NumSteps from 1 to 45.")

        BeginBrush(False, GroupName)

        ' Each step is a separate wedge slab, StepThickness thick, rising StepHeight from the one
        ' before. Turning clockwise mirrors every vertex, so D reverses every polygon to keep them
        ' facing outward.
        Dim D As Integer = If(CounterClockwise, 1, -1)
        Dim Ri As Integer = InnerRadius, Ro As Integer = InnerRadius + StepWidth
        Dim I, Bottom, Top As Integer, A, B As Double
        For I = 0 To NumSteps - 1
            ' With NumStepsPer360 at 8 each step spans 45 degrees, and steps past the eighth go
            ' round again, so 12 steps cover 540 degrees.
            A = D * 2 * Math.PI * I / NumStepsPer360
            B = D * 2 * Math.PI * (I + 1) / NumStepsPer360
            Bottom = I * StepHeight
            ' Thickness is measured up from the bottom, so with the defaults step 0 spans 0 to 32
            ' and step 1 spans 16 to 48, overlapping by 16.
            Top = Bottom + StepThickness
            ' With D = 1 the top corners run inner to outer at A, then outer to inner at B,
            ' counter-clockwise seen from above; each opposite face reuses that order with -D.
            Quad(D, "Step", P(Ri, A, Top), P(Ro, A, Top), P(Ro, B, Top), P(Ri, B, Top))
            Quad(-D, "Under", P(Ri, A, Bottom), P(Ro, A, Bottom), P(Ro, B, Bottom), P(Ri, B, Bottom))
            Quad(D, "Rise", P(Ri, A, Bottom), P(Ro, A, Bottom), P(Ro, A, Top), P(Ri, A, Top))
            Quad(-D, "Back", P(Ri, B, Bottom), P(Ro, B, Bottom), P(Ro, B, Top), P(Ri, B, Top))
            Quad(D, "Outside", P(Ro, A, Bottom), P(Ro, B, Bottom), P(Ro, B, Top), P(Ro, A, Top))
            Quad(-D, "Inside", P(Ri, A, Bottom), P(Ri, B, Bottom), P(Ri, B, Top), P(Ri, A, Top))
        Next

        Return EndBrush()
    End Function

    ' A point at a radius and an angle in radians around the Z axis.
    Private Function P(ByVal Radius As Double, ByVal Angle As Double, ByVal Z As Double) As Vector
        Return Vect(Radius * Math.Cos(Angle), Radius * Math.Sin(Angle), Z)
    End Function

    Private Sub Quad(ByVal Direction As Integer, ByVal ItemName As String, ByVal V1 As Vector, ByVal V2 As Vector, ByVal V3 As Vector, ByVal V4 As Vector)
        Poly4i(Direction, Vertexv(V1), Vertexv(V2), Vertexv(V3), Vertexv(V4), ItemName, 0)
    End Sub
End Class
