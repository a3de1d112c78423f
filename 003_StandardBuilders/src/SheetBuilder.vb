''' <summary>
''' Builds one flat rectangle in the plane X = 0, centred on the origin.
''' </summary>
Public Class SheetBuilder
    Inherits BrushBuilder

    <EditableBBProperty()> Public Height As Integer = 256
    <EditableBBProperty()> Public Width As Integer = 256
    <EditableBBProperty()> Public GroupName As String = "Sheet"

    Protected Overrides Function Build() As Boolean

        If (Height <= 0 Or Width <= 0) Then Return BadParameters()

        BeginBrush(False, GroupName)

        ' A single upright polygon facing +X; flag 8 makes it a sheet.
        Vertex3f(0, -Width / 2, -Height / 2)
        Vertex3f(0, Width / 2, -Height / 2)
        Vertex3f(0, Width / 2, Height / 2)
        Vertex3f(0, -Width / 2, Height / 2)
        ' Indices 0 to 3 take the corners in the order written, counter-clockwise seen from +X;
        ' Width 256 and Height 128 span Y from -128 to 128 and Z from -64 to 64.
        Poly4i(1, 0, 1, 2, 3, "Sheet", 8)

        Return EndBrush()
    End Function
End Class
