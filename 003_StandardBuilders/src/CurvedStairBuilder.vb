Public Class CurvedStairBuilder
    Inherits BrushBuilder

    <EditableBBProperty()> Public InnerRadius As Integer = 240
    <EditableBBProperty()> Public StepHeight As Integer = 16
    <EditableBBProperty()> Public StepWidth As Integer = 256
    <EditableBBProperty()> Public AngleOfCurve As Integer = 90
    <EditableBBProperty()> Public NumSteps As Integer = 8
    <EditableBBProperty()> Public CounterClockwise As Boolean = False
    <EditableBBProperty()> Public GroupName As String = "CurvedStair"

    Protected Overrides Function Build() As Boolean

        If (InnerRadius <= 0 Or StepHeight <= 0 Or StepWidth <= 0) Then Return BadParameters()
        If (AngleOfCurve <= 0 Or AngleOfCurve >= 360) Then Return BadParameters("AngleOfCurve must be greater than 0 and less than 360.")
        If (NumSteps <= 1 Or NumSteps > 45) Then Return BadParameters("NumSteps must be greater than 1 and less than 45.")

        BeginBrush(False, GroupName)

        ' The steps stand on the floor at Z = 0 and together make one solid. Turning clockwise
        ' mirrors every vertex, so D reverses every polygon to keep them facing outward.
        Dim D As Integer = If(CounterClockwise, 1, -1)
        Dim Ri As Integer = InnerRadius, Ro As Integer = InnerRadius + StepWidth
        Dim I, Top, Below, R As Integer, A, B As Double
        For I = 0 To NumSteps - 1
            A = D * Math.PI * AngleOfCurve * I / NumSteps / 180
            B = D * Math.PI * AngleOfCurve * (I + 1) / NumSteps / 180
            Top = (I + 1) * StepHeight
            Below = I * StepHeight
            Quad(D, "Step", P(Ri, A, Top), P(Ro, A, Top), P(Ro, B, Top), P(Ri, B, Top))
            Quad(-D, "Base", P(Ri, A, 0), P(Ro, A, 0), P(Ro, B, 0), P(Ri, B, 0))
            Quad(D, "Rise", P(Ri, A, Below), P(Ro, A, Below), P(Ro, A, Top), P(Ri, A, Top))
            If I = NumSteps - 1 Then Quad(-D, "Back", P(Ri, B, 0), P(Ro, B, 0), P(Ro, B, Top), P(Ri, B, Top))

            ' The walls also pass through the foot of this step's riser, where the wall of the
            ' step before ends, so that every edge is shared by exactly two polygons.
            For R = Ro To Ri Step -StepWidth
                PolyBegin(If(R = Ro, D, -D), If(R = Ro, "Outside", "Inside"), 0)
                Polyv(P(R, A, 0))
                Polyv(P(R, B, 0))
                Polyv(P(R, B, Top))
                Polyv(P(R, A, Top))
                If I > 0 Then Polyv(P(R, A, Below))
                PolyEnd()
            Next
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
