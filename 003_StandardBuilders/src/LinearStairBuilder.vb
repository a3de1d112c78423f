''' <summary>
''' Builds a straight staircase that climbs along +X from the origin. It makes a base at Z =
''' -StepHeight, a back wall at the far end, and a top face for every step. Each step also gets a
''' riser and two side faces, which reach down to the previous step's top and out to the back wall.
''' Polygon indices are computed from the order in which vertices are added, so the Vertex3f
''' sequence and the J offsets must change together.
''' </summary>
Public Class LinearStairBuilder
    Inherits BrushBuilder

    <EditableBBProperty()> Public StepLength As Integer = 32
    <EditableBBProperty()> Public StepHeight As Integer = 16
    <EditableBBProperty()> Public StepWidth As Integer = 256
    <EditableBBProperty()> Public NumSteps As Integer = 8
    <EditableBBProperty()> Public AddToFirstStep As Integer = 0
    <EditableBBProperty()> Public GroupName As String = "LinearStair"

    Protected Overrides Function Build() As Boolean

        ' BadParameters shows a message and returns False, so Build fails and no T3D text is
        ' produced.
        If (StepLength <= 0 Or StepHeight <= 0 Or StepWidth <= 0) Then Return BadParameters()
        If (NumSteps <= 1 Or NumSteps > 45) Then Return BadParameters("NumSteps must be greater than 1 and less than 45.")

        ' BeginBrush clears the vertex list, so J starts at 0 and the literal indices 0–3 and 4–7
        ' below match.
        BeginBrush(False, GroupName)

        ' vertex indices
        Dim StepX As Integer = 0, StartY As Integer = 0, StepZ As Integer = 0, StepZOffset, I, J As Integer

        J = GetVertexCount()

        Vertex3f(0, 0, -StepHeight)
        Vertex3f(0, StepWidth, -StepHeight)
        Vertex3f(StepLength * NumSteps, StepWidth, -StepHeight)
        Vertex3f(StepLength * NumSteps, 0, -StepHeight)

        Poly4i(1, 0, 1, 2, 3, "Base", 0)
        J += 4

        ' Make the back faces.
        Vertex3f(StepLength * NumSteps, StepWidth, -StepHeight)
        ' The back wall reaches the top of the last step: with the defaults, 16 * 7 + 0 = 112.
        Vertex3f(StepLength * NumSteps, StepWidth, StepHeight * (NumSteps - 1) + AddToFirstStep)
        Vertex3f(StepLength * NumSteps, 0, StepHeight * (NumSteps - 1) + AddToFirstStep)
        Vertex3f(StepLength * NumSteps, 0, -StepHeight)
        Poly4i(1, 4, 5, 6, 7, "Back", 0)
        J += 4

        For I = 0 To NumSteps - 1
            ' Surface upon which one steps!
            StepX = I * StepLength
            ' With the defaults, step 2's top lies at Z = 32 and spans X from 64 to 96.
            StepZ = I * StepHeight + AddToFirstStep
            Vertex3f(StepX, StartY, StepZ)
            Vertex3f(StepX, StartY + StepWidth, StepZ)
            Vertex3f(StepX + StepLength, StartY + StepWidth, StepZ)
            Vertex3f(StepX + StepLength, StartY, StepZ)
            ' The indices are listed in reverse of their creation order: with J = 8 and I = 0, the
            ' face uses 11, 10, 9, 8.
            Poly4i(1, J + I * 4 + 3, J + I * 4 + 2, J + I * 4 + 1, J + I * 4, "Step", 0)
        Next

        ' With the defaults, J = 8 + 8 * 4 = 40, the first vertex of the riser and side loop.
        J = J + NumSteps * 4

        For I = 0 To NumSteps - 1
            ' Curves into the floor
            StepX = I * StepLength
            StepZ = I * StepHeight + AddToFirstStep

            ' The first riser also drops by AddToFirstStep, so its bottom is AddToFirstStep -
            ' StepHeight - AddToFirstStep = -StepHeight and meets the base. Each later riser ends
            ' at the previous step's top.
            If (I = 0) Then
                StepZOffset = AddToFirstStep
            Else
                StepZOffset = 0
            End If

            Vertex3f(StepX, StartY, StepZ)
            Vertex3f(StepX, StartY, StepZ - StepHeight - StepZOffset)
            Vertex3f(StepX, StartY + StepWidth, StepZ - StepHeight - StepZOffset)
            Vertex3f(StepX, StartY + StepWidth, StepZ)
            ' Each iteration adds 12 vertices: the riser first, then the two sides. With J = 40,
            ' step 1 uses indices 52 to 63.
            Poly4i(1, J + I * 12 + 3, J + I * 12 + 2, J + I * 12 + 1, J + I * 12, "Rise", 0)
            Vertex3f(StepX, StartY, StepZ)
            Vertex3f(StepX, StartY, StepZ - StepHeight - StepZOffset)
            ' The side runs out to StepLength * NumSteps, the back wall: for I = 2 with the
            ' defaults, that is 64 + 32 * 6 = 256.
            Vertex3f(StepX + StepLength * (NumSteps - I), StartY, StepZ - StepHeight - StepZOffset)
            Vertex3f(StepX + StepLength * (NumSteps - I), StartY, StepZ)
            Poly4i(1, J + I * 12 + 4, J + I * 12 + 5, J + I * 12 + 6, J + I * 12 + 7, "Side", 0)
            Vertex3f(StepX, StartY + StepWidth, StepZ)
            Vertex3f(StepX, StartY + StepWidth, StepZ - StepHeight - StepZOffset)
            Vertex3f(StepX + StepLength * (NumSteps - I), StartY + StepWidth, StepZ - StepHeight - StepZOffset)
            Vertex3f(StepX + StepLength * (NumSteps - I), StartY + StepWidth, StepZ)
            Poly4i(1, J + I * 12 + 11, J + I * 12 + 10, J + I * 12 + 9, J + I * 12 + 8, "Side", 0)
        Next

        Return EndBrush()
    End Function
End Class
