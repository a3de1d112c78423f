''' <summary>
''' Builds NumSheets upright rectangles, each 2 * Radius wide and Height tall, that cross on the Z
''' axis and are turned Pi / NumSheets apart, so together they cover half a turn. Non-positive
''' sizes, or a sheet count outside 2 to 45, stop it before BeginBrush. Each pass adds four corners
''' and then one polygon over indices I*4 to I*4+3. With NumSheets 2 and Radius 64, sheet 0 spans X
''' from -64 to 64 and sheet 1 spans Y from -64 to 64.
''' </summary>
Public Class VolumetricBuilder
    Inherits BrushBuilder

    <EditableBBProperty()> Public Height As Integer = 128
    <EditableBBProperty()> Public Radius As Integer = 64
    <EditableBBProperty()> Public NumSheets As Integer = 2
    <EditableBBProperty()> Public GroupName As String = "Volumetric"

    Protected Overrides Function Build() As Boolean

        If (Height <= 0 Or Radius <= 0) Then Return BadParameters()
        If (NumSheets < 2 Or NumSheets > 45) Then Return BadParameters("NumSheets must be at least 2 and at most 45.")

        BeginBrush(False, GroupName)

        ' Upright sheets across the Z axis, turned Pi / NumSheets apart; flag 8 makes them sheets.
        Dim I As Integer, X, Y As Double
        For I = 0 To NumSheets - 1
            X = Radius * Math.Cos(Math.PI * I / NumSheets)
            Y = Radius * Math.Sin(Math.PI * I / NumSheets)
            Vertex3f(-X, -Y, -Height / 2)
            Vertex3f(X, Y, -Height / 2)
            Vertex3f(X, Y, Height / 2)
            Vertex3f(-X, -Y, Height / 2)
            Poly4i(1, I * 4, I * 4 + 1, I * 4 + 2, I * 4 + 3, "Sheet", 8)
        Next

        Return EndBrush()
    End Function
End Class
