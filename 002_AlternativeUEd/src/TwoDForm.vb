' A 2D shape editor: users drag polygon vertices, Bezier handles, shape centres and a shared
' origin on a zoomable grid, then hand the shapes to a TwoDBrushBuilder. Mouse handlers turn
' screen points into world points with CoordsFromScreen, hit-test them with GetThingAtPoint and
' store the hit in SelectedThing, which later drags and buttons use to edit Shapes. DrawStuff
' repaints everything on each Refresh and queues point markers so they are drawn last. Before a
' build, PrepareBuilder runs every shape through ConcaveToConvex, which flattens curves with
' Polygon.Convert and cuts concave outlines into pieces. Shapes can be saved to and loaded from a
' binary file, which both sides read and write in the same field order.
Imports BrushBuilderBase

Imports System.Drawing.Drawing2D

Public Class TwoDForm

    ''' <summary>
    ''' An editable outline whose vertex positions are local to Origin, so moving the shape centre
    ''' changes only Origin.
    ''' </summary>
    Class Polygon
        Public Origin As PointF
        Sub New()
            Me.Verts = New List(Of Vert)
        End Sub
        ''' <summary>
        ''' Each vertex owns the edge from itself to the next one, and the last wraps to the first;
        ''' its Bezier fields describe that edge.
        ''' </summary>
        Public Verts As List(Of Vert)
        ''' <summary>
        ''' Maps an index such as i + 1 onto the vertex list through TwoDMath.Mod2, so neighbour
        ''' lookups at the end of the list reach the first vertex.
        ''' </summary>
        Function Wrap(ByVal index As Integer) As Integer
            Return TwoDMath.Mod2(index, Me.Verts.Count)
        End Function
        ''' <summary>
        ''' Flattens the outline into a ProcessedPolygon in coordinates relative to the shared
        ''' GlobalOrigin, computed as vertex + Origin - GlobalOrigin. For example, vertex (128,128)
        ''' with Origin (32,0) and GlobalOrigin (16,16) gives (144,112). A Bezier edge adds
        ''' BezierDetail samples at t = j / detail for j from 0 to detail - 1. The sample at t = 1
        ''' is left out because the next vertex adds that point itself. BezierDetail must be
        ''' positive, or no samples are made for that edge.
        ''' </summary>
        Function Convert() As ProcessedPolygon
            Dim r As New ProcessedPolygon
            For i As Integer = 0 To Me.Verts.Count - 1
                If Me.Verts(i).IsBezier Then
                    For j As Integer = 0 To Me.Verts(i).BezierDetail - 1
                        Dim p As PointF
                        p = TwoDMath.Bezier(Me.Verts(i).Position, Me.Verts(Me.Wrap(i + 1)).Position, Me.Verts(i).BezierHandle1, Me.Verts(i).BezierHandle2, j / Me.Verts(i).BezierDetail)
                        p = TwoDMath.AddPoint(p, Me.Origin)
                        p = TwoDMath.SubtractPoint(p, TwoDForm.GlobalOrigin)
                        r.Verts.Add(p)
                    Next
                Else
                    Dim p As PointF
                    p = Me.Verts(i).Position
                    p = TwoDMath.AddPoint(p, Me.Origin)
                    p = TwoDMath.SubtractPoint(p, TwoDForm.GlobalOrigin)
                    r.Verts.Add(p)
                End If
            Next
            Return r
        End Function
        ''' <summary>
        ''' Averages the local vertex positions only; Bezier handles and Origin are not included, so
        ''' callers add Origin themselves. On an empty list the Single division by zero gives NaN
        ''' rather than an exception.
        ''' </summary>
        Function GetCenter() As PointF
            Dim r As PointF
            r = New PointF(0, 0)
            For i As Integer = 0 To Me.Verts.Count - 1
                r = TwoDMath.AddPoint(r, Me.Verts(i).Position)
            Next
            r.X = r.X / Me.Verts.Count
            r.Y = r.Y / Me.Verts.Count
            Return r
        End Function
        ''' <summary>
        ''' Builds a 256 by 256 square centred on its own origin; each PointF becomes a linear Vert
        ''' through the widening conversion below.
        ''' </summary>
        Shared Function CreateSquare() As Polygon
            Dim r As New Polygon
            r.Verts.Add(New PointF(128, 128))
            r.Verts.Add(New PointF(-128, 128))
            r.Verts.Add(New PointF(-128, -128))
            r.Verts.Add(New PointF(128, -128))
            Return r
        End Function
    End Class

    Class Vert
        Public Position As PointF
        Public IsBezier As Boolean
        Public BezierHandle1 As PointF
        Public BezierHandle2 As PointF
        Public BezierDetail As Integer
        ''' <summary>
        ''' Lets a PointF stand in for a Vert, for example in List.Insert, giving a straight-edged
        ''' vertex with zero handles and zero detail.
        ''' </summary>
        Public Shared Widening Operator CType(ByVal input As PointF) As Vert
            Dim r As New Vert
            r.Position = input
            Return r
        End Operator
        ''' <summary>
        ''' A shallow copy is enough to make the copy independent, because every field is a value
        ''' type.
        ''' </summary>
        Public Function Clone() As Vert
            Return CType(Me.MemberwiseClone, Vert)
        End Function
    End Class

    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Snaps to the nearest multiple of gridSize. Math.Round rounds halves to even, so Grid(24, 16)
    ''' = round(1.5) * 16 = 32, while Grid(8, 16) = round(0.5) * 16 = 0.
    ''' </summary>
    Shared Function Grid(ByVal num As Double, ByVal gridSize As Double) As Double
        Return Math.Round(num / gridSize) * gridSize
    End Function

    ''' <summary>
    ''' MouseDraggingStuff is set by a left press and MouseDraggingView by a right press; MouseUp
    ''' clears both.
    ''' </summary>
    Dim MouseDraggingStuff As Boolean = False
    Dim MouseDraggingView As Boolean = False
    ''' <summary>
    ''' MouseInitialPos is in screen pixels, while ObjectInitialPos is the world position of the
    ''' dragged item (or of the view) at the moment of the press.
    ''' </summary>
    Dim MouseInitialPos As Point
    Dim ObjectInitialPos As PointF
    Dim GridSize As Integer = 16

    Dim Shapes As New List(Of Polygon)
    ''' <summary>
    ''' Shared, so the nested Polygon.Convert can read it without a form reference; it is also
    ''' written by drags, by loading and by ResetShapes.
    ''' </summary>
    Shared GlobalOrigin As PointF
    ''' <summary>
    ''' ShapeNum and VertNum index into Shapes and Verts, so any code that inserts or removes list
    ''' entries must clear or fix the selection.
    ''' </summary>
    Dim SelectedThing As ThingAtPoint

    Dim ViewPos As PointF
    Dim ViewZoom As Single = 1

    Dim HighQuality As Boolean = False

    Dim BackgroundTexture As Bitmap

    ''' <summary>
    ''' Holds a marker queued during DrawStuff, together with the Graphics it must be drawn on.
    ''' </summary>
    Structure PointToDraw
        Public Position As PointF
        Public Pen As Pen
        Public g As Graphics
    End Structure

    Dim PointsToDraw As New List(Of PointToDraw)

    Dim Builder As New TwoDBrushBuilder

    ''' <summary>
    ''' World to screen: add ViewPos, scale by ViewZoom, then move (0,0) to the form centre. With
    ''' ViewPos (0,0), zoom 2 and an 800x600 form, world (10,-5) becomes (20,-10) and then
    ''' (420,290).
    ''' </summary>
    Function CoordsToScreen(ByVal p As PointF) As PointF
        p = TwoDMath.AddPoint(p, Me.ViewPos)
        p.X = p.X * Me.ViewZoom
        p.Y = p.Y * Me.ViewZoom
        p.X = CSng(p.X + Me.Width / 2)
        p.Y = CSng(p.Y + Me.Height / 2)
        Return p
    End Function
    ''' <summary>
    ''' Exact inverse of CoordsToScreen, applying the steps in reverse order. Screen (420,290) maps
    ''' back to (10,-5) with the same view.
    ''' </summary>
    Function CoordsFromScreen(ByVal p As PointF) As PointF
        p.X = CSng(p.X - Me.Width / 2)
        p.Y = CSng(p.Y - Me.Height / 2)
        p.X = p.X / Me.ViewZoom
        p.Y = p.Y / Me.ViewZoom
        p = TwoDMath.SubtractPoint(p, Me.ViewPos)
        Return p
    End Function

    ''' <summary>
    ''' Clamps zoom to the range 1/8 through 8, so doubling 8 stays at 8.
    ''' </summary>
    Sub SetZoom(ByVal newZoom As Single)
        newZoom = CSng(Math.Max(1 / 8, newZoom))
        newZoom = Math.Min(8, newZoom)
        Me.ViewZoom = newZoom
    End Sub

    ''' <summary>
    ''' Returns Nothing only when no item is selected; for every other kind it indexes Shapes with
    ''' ShapeNum.
    ''' </summary>
    Function SelectedShape() As Polygon
        If Me.SelectedThing.Kind = ThingAtPointKind.Nothing Then
            Return Nothing
        Else
            Return Me.Shapes(Me.SelectedThing.ShapeNum)
        End If
    End Function

    ''' <summary>
    ''' Inserts the grid-snapped midpoint of the edge from vertex side to its successor right after
    ''' side. The Mod wraps the last edge back to vertex 0. For example, (128,128) and (-128,128)
    ''' give (0,128). The selected vertex keeps its index because the insert comes after it.
    ''' </summary>
    Sub SplitSide(ByVal shape As Integer, ByVal side As Integer)
        Dim s As Polygon = Me.Shapes(shape)
        Dim i1 As PointF = s.Verts(side).Position
        Dim i2 As PointF = s.Verts((side + 1) Mod s.Verts.Count).Position
        Dim avg As PointF
        avg.X = CSng(Grid((i1.X + i2.X) / 2, Me.GridSize))
        avg.Y = CSng(Grid((i1.Y + i2.Y) / 2, Me.GridSize))
        s.Verts.Insert(side + 1, avg)
    End Sub

    ''' <summary>
    ''' Callers keep at least three vertices; this method does no checks of its own.
    ''' </summary>
    Sub RemovePoint(ByVal shape As Integer, ByVal side As Integer)
        With Me.Shapes(shape).Verts
            .RemoveAt(side)
        End With
    End Sub

    Enum ThingAtPointKind
        [Nothing]
        Vertex
        BezierHandle
        ShapeCenter
        GlobalOrigin
    End Enum
    ''' <summary>
    ''' BezierHandleNum is 1 or 2 and is only meaningful when Kind is BezierHandle.
    ''' </summary>
    Structure ThingAtPoint
        Public Kind As ThingAtPointKind
        Public ShapeNum As Integer
        Public VertNum As Integer
        Public BezierHandleNum As Integer
    End Structure

    ''' <summary>
    ''' Paints in layers: grid lines, world axes, the global origin marker, the background image and
    ''' then shape edges. Point markers are queued through DrawPoint and drawn last by
    ''' DrawAllPoints, so edges never cover them.
    ''' </summary>
    Sub DrawStuff(ByVal g As Graphics)

        ' Init...
        If Me.HighQuality Then
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        Else
            g.SmoothingMode = SmoothingMode.HighSpeed
            g.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
        End If
        g.Clear(Color.White)

        Dim frame As New Pen(Color.FromArgb(215, 215, 215))
        Dim frame2 As New Pen(Color.FromArgb(235, 235, 235))
        Dim gridBig As New Pen(Color.FromArgb(225, 225, 225))
        gridBig.Width = 3
        Dim vertex1 As Pen = Pens.Gray
        Dim vertex2 As New Pen(Color.Gray)
        vertex2.Width = 3
        Dim vertex3 As New Pen(Color.Red)
        vertex3.Width = 3
        Dim handle1 As Pen = Pens.Blue
        Dim handle2 As New Pen(Color.Blue)
        handle2.Width = 2
        Dim center1 As Pen = Pens.Orange
        Dim center2 As New Pen(Color.Orange)
        center2.Width = 3
        Dim globalOriginPen As New Pen(Color.Lime)
        globalOriginPen.Width = 2

        Dim selectedPen As New Pen(Color.Red)
        selectedPen.Width = 4

        ' Draw background grid...
        Dim vpt1 As PointF = CoordsFromScreen(New PointF(0, 0))
        ' The visible world rectangle comes from the two screen corners. The grid step doubles
        ' until lines are at least 8 pixels apart; for example, GridSize 4 at zoom 0.5 gives steps
        ' 4, 8 and then 16.
        Dim vpt2 As PointF = CoordsFromScreen(New PointF(Me.Width, Me.Height))
        Dim bgStep As Integer = Me.GridSize
        Do While bgStep * Me.ViewZoom < 8
            bgStep = bgStep * 2
        Loop
        vpt1.X = CSng(Grid(vpt1.X, bgStep))
        vpt1.Y = CSng(Grid(vpt1.Y, bgStep))
        vpt2.X = CSng(Grid(vpt2.X, bgStep))
        vpt2.Y = CSng(Grid(vpt2.Y, bgStep))
        For x As Single = vpt1.X To vpt2.X Step bgStep
            Dim c As Pen
            ' Lines at multiples of 128 world units use the darker frame pen, and the rest use
            ' frame2.
            If (x Mod (128)) = 0 Then
                c = frame
            Else
                c = frame2
            End If
            Dim pt As PointF = Me.CoordsToScreen(New PointF(x, 0))
            g.DrawLine(c, pt.X, 0, pt.X, Me.Height)
        Next
        For y As Single = vpt1.Y To vpt2.Y Step bgStep
            Dim c As Pen
            If (y Mod (128)) = 0 Then
                c = frame
            Else
                c = frame2
            End If
            Dim pt As PointF = Me.CoordsToScreen(New PointF(0, y))
            g.DrawLine(c, 0, pt.Y, Me.Width, pt.Y)
        Next
        Dim vOrigin As PointF = Me.CoordsToScreen(New PointF(0, 0))
        g.DrawLine(gridBig, vOrigin.X, 0, vOrigin.X, Me.Height)
        g.DrawLine(gridBig, 0, vOrigin.Y, Me.Width, vOrigin.Y)

        ' Draw global origin...
        Dim gOrigin As PointF = Me.CoordsToScreen(GlobalOrigin)
        Dim gOriginPen As Pen
        If Me.SelectedThing.Kind = ThingAtPointKind.GlobalOrigin Then
            gOriginPen = selectedPen
        Else
            gOriginPen = globalOriginPen
        End If
        DrawPoint(g, gOrigin, gOriginPen)

        ' Draw image...
        If Not (Me.BackgroundTexture Is Nothing) Then
            ' The image is centred on world (0,0) and scaled with the zoom. PixelOffsetMode is
            ' switched to Half only for this call and then restored.
            Dim bgImagePos As PointF = vOrigin
            Dim bgImageSize As New PointF
            bgImageSize.X = Me.BackgroundTexture.Width * Me.ViewZoom
            bgImageSize.Y = Me.BackgroundTexture.Height * Me.ViewZoom
            g.PixelOffsetMode = PixelOffsetMode.Half
            g.DrawImage(Me.BackgroundTexture, bgImagePos.X - bgImageSize.X / 2, bgImagePos.Y - bgImageSize.Y / 2, bgImageSize.X, bgImageSize.Y)
            g.PixelOffsetMode = PixelOffsetMode.None
        End If

        ' Draw shapes...
        For i As Integer = 0 To Me.Shapes.Count - 1
            Dim s As Polygon = Me.Shapes(i)
            For j As Integer = 0 To s.Verts.Count - 1
                Dim v1 As PointF = Me.CoordsToScreen(TwoDMath.AddPoint(s.Verts(j).Position, s.Origin))
                Dim v2 As PointF = Me.CoordsToScreen(TwoDMath.AddPoint(s.Verts((j + 1) Mod s.Verts.Count).Position, s.Origin))

                ' A vertex counts as highlighted when either the vertex itself or one of its
                ' handles is selected.
                Dim selected As Boolean = (Me.SelectedThing.Kind = ThingAtPointKind.Vertex Or Me.SelectedThing.Kind = ThingAtPointKind.BezierHandle) And Me.SelectedThing.ShapeNum = i And Me.SelectedThing.VertNum = j
                Dim c As Pen = If(selected, vertex2, vertex1)
                DrawPoint(g, v1, If(selected, vertex3, Pens.Black))

                If s.Verts(j).IsBezier Then
                    Dim h1 As Pen = handle1
                    Dim h2 As Pen = handle1
                    If (Me.SelectedThing.Kind = ThingAtPointKind.BezierHandle) And (Me.SelectedThing.ShapeNum = i) And (Me.SelectedThing.VertNum = j) Then
                        If Me.SelectedThing.BezierHandleNum = 1 Then
                            h1 = handle2
                        Else
                            h2 = handle2
                        End If
                    End If
                    Dim b1 As PointF = Me.CoordsToScreen(TwoDMath.AddPoint(s.Verts(j).BezierHandle1, s.Origin))
                    Dim b2 As PointF = Me.CoordsToScreen(TwoDMath.AddPoint(s.Verts(j).BezierHandle2, s.Origin))
                    ' On screen the curve uses detail + 1 points so that it reaches t = 1 and ends
                    ' on the next vertex, unlike Convert, which stops short of it. Zero detail
                    ' would divide by zero in k / (pointCount - 1).
                    Dim pointCount As Integer = s.Verts(j).BezierDetail + 1
                    Dim pts(pointCount - 1) As PointF
                    For k As Integer = 0 To pointCount - 1
                        pts(k) = TwoDMath.Bezier(v1, v2, b1, b2, k / (pointCount - 1))
                    Next
                    g.DrawLines(c, pts)
                    ' The handle lines run from this vertex to handle 1 and from the next vertex
                    ' to handle 2.
                    g.DrawLine(h1, v1, b1)
                    Me.DrawPoint(g, b1, h1)
                    g.DrawLine(h2, v2, b2)
                    Me.DrawPoint(g, b2, h2)
                Else
                    g.DrawLine(c, v1, v2)
                End If
            Next

            Dim hc As PointF = Me.CoordsToScreen(TwoDMath.AddPoint(s.GetCenter, s.Origin))
            Dim cc As Pen = If((Me.SelectedThing.Kind = ThingAtPointKind.ShapeCenter) And (Me.SelectedThing.ShapeNum = i), center2, center1)
            Me.DrawPoint(g, hc, cc)
        Next

        Me.DrawAllPoints()

    End Sub

    ''' <summary>
    ''' Only queues the marker; nothing is drawn until DrawAllPoints runs.
    ''' </summary>
    Sub DrawPoint(ByVal g As Graphics, ByVal pt As PointF, ByVal pen As Pen)
        Me.PointsToDraw.Add(New PointToDraw With {.g = g, .Pen = pen, .Position = pt})
    End Sub

    ''' <summary>
    ''' Draws each queued marker as an 8 by 8 white-filled square outlined with its pen, then
    ''' empties the queue so the next paint starts fresh.
    ''' </summary>
    Sub DrawAllPoints()
        For Each p As PointToDraw In Me.PointsToDraw
            p.g.FillRectangle(Brushes.White, p.Position.X - 4, p.Position.Y - 4, 8, 8)
            p.g.DrawRectangle(p.Pen, p.Position.X - 4, p.Position.Y - 4, 8, 8)
        Next
        Me.PointsToDraw.Clear()
    End Sub

    ''' <summary>
    ''' The pick radius is 7 screen pixels expressed in world units, so at zoom 2 it is 3.5 world
    ''' units. Squared distances are compared, which avoids a square root.
    ''' </summary>
    Function Near(ByVal pt1 As PointF, ByVal pt2 As PointF) As Boolean
        Dim radius As Double = 7 / Me.ViewZoom
        Dim dist As Double = Math.Pow(pt1.X - pt2.X, 2) + Math.Pow(pt1.Y - pt2.Y, 2)
        Return dist < Math.Pow(radius, 2)
    End Function

    ''' <summary>
    ''' Takes a world point and returns the first hit in a fixed priority order: the global origin
    ''' first, then, shape by shape, each vertex and, only when that vertex misses, its two handles,
    ''' and after all vertices the shape centre. Earlier shapes win when items overlap. With no hit,
    ''' Kind stays Nothing even though ShapeNum and VertNum keep the last indices tried.
    ''' </summary>
    Function GetThingAtPoint(ByVal pt As PointF) As ThingAtPoint
        Dim r As New ThingAtPoint
        If Near(pt, GlobalOrigin) Then
            r.Kind = ThingAtPointKind.GlobalOrigin
        Else
            For i As Integer = 0 To Me.Shapes.Count - 1
                r.ShapeNum = i
                Dim s As Polygon = Me.Shapes(i)
                For j As Integer = 0 To s.Verts.Count - 1
                    r.VertNum = j
                    If Near(pt, TwoDMath.AddPoint(s.Verts(j).Position, s.Origin)) Then
                        r.Kind = ThingAtPointKind.Vertex
                        Return r
                    ElseIf s.Verts(j).IsBezier Then
                        If Near(pt, TwoDMath.AddPoint(s.Verts(j).BezierHandle1, s.Origin)) Then
                            r.Kind = ThingAtPointKind.BezierHandle
                            r.BezierHandleNum = 1
                            Return r
                        ElseIf Near(pt, TwoDMath.AddPoint(s.Verts(j).BezierHandle2, s.Origin)) Then
                            r.Kind = ThingAtPointKind.BezierHandle
                            r.BezierHandleNum = 2
                            Return r
                        End If
                    End If
                Next
                If Near(pt, TwoDMath.AddPoint(s.GetCenter, s.Origin)) Then
                    r.Kind = ThingAtPointKind.ShapeCenter
                    Exit For
                End If
            Next
        End If
        Return r
    End Function

    ''' <summary>
    ''' Repeatedly cuts convex pieces off the flattened polygon until no concave vertex remains,
    ''' then adds the remainder. Each pass recomputes ConcaveVert, takes the first concave vertex j
    ''' that has a non-concave neighbour, and walks a partner index k away from j. The walk stops at
    ''' a concave vertex, or it stops one step short once the side test fails or the diagonal from j
    ''' to k crosses an edge. Every 10000-step loop guard and the inside-out case return only the
    ''' pieces found so far.
    ''' </summary>
    Function ConcaveToConvex(ByVal poly As Polygon) As List(Of ProcessedPolygon)
        Dim ps As ProcessedPolygon = poly.Convert
        Dim r As New List(Of ProcessedPolygon)
        Dim i As Integer = 0
        Do
            For j As Integer = 0 To ps.Verts.Count - 1
                ' Indices such as j - 1 at j = 0 and j + 1 at the end are passed straight to
                ' GetVert.
                ps.Verts(j).ConcaveVert = TwoDMath.Behind(ps.GetVert(j - 1).Vert, ps.GetVert(j).Vert, ps.GetVert(j + 1).Vert)
            Next
            Dim initialGeneratorSide As Integer = -1
            Dim isConcave As Boolean = False
            For j As Integer = 0 To ps.Verts.Count - 1
                If ps.GetVert(j).ConcaveVert Then
                    isConcave = True
                    Dim generatorSide As Integer = 0
                    ' The walk goes left (generatorSide -1) when the previous vertex is convex,
                    ' otherwise right. If both neighbours are concave, generatorSide stays 0 and
                    ' the next j is tried.
                    Dim left0 As Boolean = Not ps.GetVert(j - 1).ConcaveVert
                    Dim right0 As Boolean = Not ps.GetVert(j + 1).ConcaveVert
LabelSideLoop:
                    If left0 Then
                        generatorSide = -1
                    ElseIf right0 Then
                        generatorSide = 1
                    End If
                    If generatorSide <> 0 Then
                        initialGeneratorSide = j
                        ' k starts two vertices away, because the nearest diagonal from j skips
                        ' exactly one vertex.
                        Dim k As Integer = initialGeneratorSide + 2 * generatorSide
                        Dim kFound As Boolean = False
                        Dim innerLoopGiveUp As Integer = 0
                        Do
                            ' The Xor flips the side test for rightward walks: leftward, a true
                            ' Behind result stops the walk, and rightward, a false result does.
                            If TwoDMath.Behind(ps.GetVert(initialGeneratorSide + generatorSide).Vert, ps.GetVert(initialGeneratorSide).Vert, ps.GetVert(k).Vert) Xor (generatorSide = 1) Then
                                k -= generatorSide
                                kFound = True
                            ElseIf ps.IntersectsWithAny(ps.GetVert(initialGeneratorSide).Vert, ps.GetVert(k).Vert) Then
                                k -= generatorSide
                                kFound = True
                            ElseIf ps.GetVert(k).ConcaveVert Then
                                kFound = True
                            End If
                            If kFound Then
                                ' If k has fallen back to j's direct neighbour, no diagonal exists
                                ' in this direction. A failed left walk retries to the right
                                ' through the label when the right neighbour is convex.
                                If k = initialGeneratorSide + generatorSide Then
                                    If (generatorSide = -1) And right0 Then
                                        left0 = False
                                        GoTo LabelSideLoop
                                    Else
                                        ' No cut from j, so j no longer counts as the cut's start.
                                        initialGeneratorSide = -1
                                        Continue For
                                    End If
                                End If
                                Exit Do
                            Else
                                k += generatorSide
                            End If
                            innerLoopGiveUp += 1
                            If innerLoopGiveUp > 10000 Then
                                MessageBox.Show("Infinite loop in inner loop.")
                                Return r
                            End If
                        Loop

                        ' The piece holds clones of vertices k to j (left walk) or j to k (right
                        ' walk). Its closing edge, from its last vertex back to its first, is the
                        ' cut, so that last vertex is marked InnerEdge.
                        Dim p As New ProcessedPolygon
                        If generatorSide = -1 Then
                            For l As Integer = k To initialGeneratorSide
                                p.Verts.Add(ps.GetVert(l).Clone)
                            Next
                        Else
                            For l As Integer = initialGeneratorSide To k
                                p.Verts.Add(ps.GetVert(l).Clone)
                            Next
                        End If
                        p.Verts(p.Verts.Count - 1).InnerEdge = True
                        r.Add(p)

                        ' In the remainder, the cut begins at the lower-index end. For example,
                        ' for a right walk from j = 5 to k = 9, vertices 6, 7 and 8 are removed
                        ' and vertex 5 now leads straight to 9 across an inner edge.
                        ps.GetVert(If(generatorSide = -1, k, initialGeneratorSide)).InnerEdge = True
                        Dim toRemove(ps.Verts.Count - 1) As Boolean
                        If generatorSide = -1 Then
                            For l As Integer = (k + 1) To (initialGeneratorSide - 1)
                                toRemove(ps.Wrap(l)) = True
                            Next
                        Else
                            For l As Integer = (initialGeneratorSide + 1) To (k - 1)
                                toRemove(ps.Wrap(l)) = True
                            Next
                        End If
                        RemoveListElements(toRemove, ps.Verts)

                        Exit For
                    End If
                End If
            Next
            ' No concave vertex left means the remainder is convex and becomes the final piece.
            If Not isConcave Then
                r.Add(ps)
                Exit Do
            End If
            If initialGeneratorSide = -1 Then
                MessageBox.Show("Found inside-out polygon.")
                Exit Do
            End If
            i += 1
            If i > 10000 Then
                MessageBox.Show("Infinite loop in outer loop.")
                Exit Do
            End If
        Loop
        Return r
    End Function

    ''' <summary>
    ''' Keeps each element whose flag is False, in order. The flag array must be at least as long as
    ''' the list. The list is refilled in place, so other references to it see the result.
    ''' </summary>
    Shared Sub RemoveListElements(Of T)(ByVal remove() As Boolean, ByVal theList As List(Of T))
        Dim r As New List(Of T)
        For i As Integer = 0 To theList.Count - 1
            If Not remove(i) Then
                r.Add(theList(i))
            End If
        Next
        theList.Clear()
        theList.AddRange(r)
    End Sub

    ''' <summary>
    ''' Starts over with one square, the global origin at (0,0) and nothing selected.
    ''' </summary>
    Sub ResetShapes()
        Me.Shapes.Clear()
        Me.Shapes.Add(Polygon.CreateSquare())
        GlobalOrigin = New PointF(0, 0)
        Me.SelectedThing.Kind = ThingAtPointKind.Nothing
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click, NewToolStripMenuItem.Click
        If MessageBox.Show("Current shapes will be lost. Continue?", "New shape", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            ' ResetShapes already clears the selection, so the second clear has no extra effect.
            ResetShapes()
            Me.SelectedThing.Kind = ThingAtPointKind.Nothing
            Me.Refresh()
        End If
    End Sub

    Private Sub btnAddVert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddVert.Click
        If Me.SelectedThing.Kind = ThingAtPointKind.Vertex Then
            ' The new vertex is inserted after the selected one, so the selection still points at
            ' the same vertex.
            SplitSide(Me.SelectedThing.ShapeNum, Me.SelectedThing.VertNum)
            Me.Refresh()
        End If
    End Sub

    Private Sub btnRemoveVert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveVert.Click
        ' AndAlso keeps SelectedShape from being read unless a vertex is selected. The count test
        ' keeps every shape at three or more vertices, and the selection is cleared because later
        ' indices shift.
        If (Me.SelectedThing.Kind = ThingAtPointKind.Vertex) AndAlso (Me.SelectedShape.Verts.Count > 3) Then
            RemovePoint(Me.SelectedThing.ShapeNum, Me.SelectedThing.VertNum)
            Me.SelectedThing.Kind = ThingAtPointKind.Nothing
            Me.Refresh()
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddHandler Builder.Built, AddressOf EdModule.BrushWasBuilt
        Me.cmbGrid.Items.Clear()
        ' Fills the grid choices with 2^0 through 2^8 (1 to 256). Index 4 raises
        ' SelectedIndexChanged, which sets GridSize to 16.
        For i As Integer = 0 To 8
            Me.cmbGrid.Items.Add(Math.Pow(2, i))
        Next
        Me.cmbGrid.SelectedIndex = 4
        ResetShapes()
    End Sub

    Private Sub Form1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Me.DrawStuff(e.Graphics)
    End Sub

    ''' <summary>
    ''' Drawing depends on Width and Height through the screen mapping, so any resize needs a full
    ''' repaint.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.Refresh()
    End Sub

    Sub UpdateBezierDetailComboBox()
        ' AndAlso ensures the vertex list is only read when a vertex or handle is selected;
        ' otherwise the box is disabled and blank.
        If ((Me.SelectedThing.Kind = ThingAtPointKind.Vertex) Or (Me.SelectedThing.Kind = ThingAtPointKind.BezierHandle)) AndAlso (Me.SelectedShape.Verts(Me.SelectedThing.VertNum).IsBezier) Then
            Me.cmbBezierDetail.Enabled = True
            Me.cmbBezierDetail.Text = CStr(Me.SelectedShape.Verts(Me.SelectedThing.VertNum).BezierDetail)
        Else
            Me.cmbBezierDetail.Enabled = False
            Me.cmbBezierDetail.Text = ""
        End If
    End Sub

    Function IsBezierDetailComboBoxValid() As Boolean
        ' AndAlso skips CInt on text that is not numeric. CInt rounds, so "0.4" becomes 0 and is
        ' rejected. Positive values are needed because Convert and DrawStuff divide by the detail.
        Return IsNumeric(Me.cmbBezierDetail.Text) AndAlso (CInt(Me.cmbBezierDetail.Text) > 0)
    End Function

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' GetThingAtPoint works in world units, so the click is converted first. Dragging is
            ' armed even on empty space; MouseMove then checks Kind.
            Me.SelectedThing = Me.GetThingAtPoint(Me.CoordsFromScreen(e.Location))
            Me.MouseDraggingStuff = True
            Me.MouseInitialPos = e.Location
            If Me.SelectedThing.Kind = ThingAtPointKind.Vertex Then
                ' The item's start position is recorded so that MouseMove can place it at start
                ' plus mouse travel, rather than accumulating per-event steps.
                Me.ObjectInitialPos = Me.SelectedShape.Verts(Me.SelectedThing.VertNum).Position
            ElseIf Me.SelectedThing.Kind = ThingAtPointKind.BezierHandle Then
                If Me.SelectedThing.BezierHandleNum = 1 Then
                    Me.ObjectInitialPos = Me.SelectedShape.Verts(Me.SelectedThing.VertNum).BezierHandle1
                Else
                    Me.ObjectInitialPos = Me.SelectedShape.Verts(Me.SelectedThing.VertNum).BezierHandle2
                End If
            ElseIf Me.SelectedThing.Kind = ThingAtPointKind.ShapeCenter Then
                Me.ObjectInitialPos = Me.SelectedShape.Origin
            ElseIf Me.SelectedThing.Kind = ThingAtPointKind.GlobalOrigin Then
                Me.ObjectInitialPos = TwoDForm.GlobalOrigin
            End If
            Me.UpdateBezierDetailComboBox()
            Me.Refresh()
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            Me.MouseDraggingView = True
            Me.MouseInitialPos = e.Location
            Me.ObjectInitialPos = Me.ViewPos
        End If
    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        Me.MouseDraggingStuff = False
        Me.MouseDraggingView = False
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If Me.MouseDraggingStuff Then
            If Me.SelectedThing.Kind <> ThingAtPointKind.Nothing Then
                ' ViewPos cancels out in this difference, so delta is the screen travel divided by
                ' zoom. At zoom 2, moving 20 px right gives 10 world units; an item at 16 goes to
                ' 26, which snaps to round(1.625) * 16 = 32.
                Dim delta As PointF = TwoDMath.SubtractPoint(Me.CoordsFromScreen(e.Location), Me.CoordsFromScreen(Me.MouseInitialPos))
                Dim newPos As PointF = TwoDMath.AddPoint(Me.ObjectInitialPos, delta)
                newPos.X = CSng(Grid(newPos.X, Me.GridSize))
                newPos.Y = CSng(Grid(newPos.Y, Me.GridSize))
                If Me.SelectedThing.Kind = ThingAtPointKind.Vertex Then
                    Me.SelectedShape.Verts(Me.SelectedThing.VertNum).Position = newPos
                ElseIf Me.SelectedThing.Kind = ThingAtPointKind.BezierHandle Then
                    If Me.SelectedThing.BezierHandleNum = 1 Then
                        Me.SelectedShape.Verts(Me.SelectedThing.VertNum).BezierHandle1 = newPos
                    Else
                        Me.SelectedShape.Verts(Me.SelectedThing.VertNum).BezierHandle2 = newPos
                    End If
                ElseIf Me.SelectedThing.Kind = ThingAtPointKind.ShapeCenter Then
                    Me.SelectedShape.Origin = newPos
                ElseIf Me.SelectedThing.Kind = ThingAtPointKind.GlobalOrigin Then
                    TwoDForm.GlobalOrigin = newPos
                End If
                Me.Refresh()
            End If
        ElseIf Me.MouseDraggingView Then
            ' View panning uses the same delta but is not grid-snapped.
            Dim delta As PointF = TwoDMath.SubtractPoint(Me.CoordsFromScreen(e.Location), Me.CoordsFromScreen(Me.MouseInitialPos))
            Dim newPos As PointF = TwoDMath.AddPoint(Me.ObjectInitialPos, delta)
            Me.ViewPos = newPos
            Me.Refresh()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        If Me.SaveDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' File layout, with BinaryWriter writing little-endian values: GlobalOrigin as two
            ' Singles, a UInt16 shape count, and then for each shape its Origin, a UInt16 vertex
            ' count and per-vertex data. Each vertex writes X and Y, a 0 or 1 byte for IsBezier
            ' and, only for Bezier vertices, both handles and a UInt16 detail. CUShort throws
            ' OverflowException for counts above 65535.
            Dim w As New System.IO.BinaryWriter(New System.IO.FileStream(Me.SaveDlg.FileName, System.IO.FileMode.Create))

            w.Write(TwoDForm.GlobalOrigin.X)
            w.Write(TwoDForm.GlobalOrigin.Y)

            w.Write(CUShort(Me.Shapes.Count))
            For i As Integer = 0 To Me.Shapes.Count - 1
                Dim currentPoly As Polygon = Me.Shapes(i)
                w.Write(currentPoly.Origin.X)
                w.Write(currentPoly.Origin.Y)
                w.Write(CUShort(currentPoly.Verts.Count))
                For j As Integer = 0 To currentPoly.Verts.Count - 1
                    w.Write(currentPoly.Verts(j).Position.X)
                    w.Write(currentPoly.Verts(j).Position.Y)
                    Dim bz As Boolean = currentPoly.Verts(j).IsBezier
                    w.Write(CByte(If(bz, 1, 0)))
                    If bz Then
                        w.Write(currentPoly.Verts(j).BezierHandle1.X)
                        w.Write(currentPoly.Verts(j).BezierHandle1.Y)
                        w.Write(currentPoly.Verts(j).BezierHandle2.X)
                        w.Write(currentPoly.Verts(j).BezierHandle2.Y)
                        w.Write(CUShort(currentPoly.Verts(j).BezierDetail))
                    End If
                Next
            Next

            w.Close()
        End If
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, OpenToolStripMenuItem.Click
        If Me.OpenDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Reads the fields in exactly the order btnSave_Click writes them; any change to one
            ' side must be mirrored in the other. The old shapes are cleared before reading
            ' starts.
            Using r As New System.IO.BinaryReader(New System.IO.FileStream(Me.OpenDlg.FileName, System.IO.FileMode.Open))

                Me.Shapes.Clear()

                TwoDForm.GlobalOrigin.X = r.ReadSingle
                TwoDForm.GlobalOrigin.Y = r.ReadSingle

                Dim numShapes As UShort = r.ReadUInt16
                For i As Integer = 0 To numShapes - 1
                    Dim currentPoly As New Polygon
                    currentPoly.Origin.X = r.ReadSingle
                    currentPoly.Origin.Y = r.ReadSingle
                    Dim numVerts As UShort = r.ReadUInt16
                    For j As Integer = 0 To numVerts - 1
                        Dim v As New Vert
                        v.Position.X = r.ReadSingle
                        v.Position.Y = r.ReadSingle
                        v.IsBezier = r.ReadByte <> 0
                        If v.IsBezier Then
                            v.BezierHandle1.X = r.ReadSingle
                            v.BezierHandle1.Y = r.ReadSingle
                            v.BezierHandle2.X = r.ReadSingle
                            v.BezierHandle2.Y = r.ReadSingle
                            v.BezierDetail = CInt(r.ReadUInt16)
                        End If
                        currentPoly.Verts.Add(v)
                    Next
                    Me.Shapes.Add(currentPoly)
                Next

            End Using
            ' Cleared because the old indices do not fit the loaded shapes.
            Me.SelectedThing.Kind = ThingAtPointKind.Nothing
            Me.Refresh()
        End If
    End Sub

    Private Sub btnZoomPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomPlus.Click
        Me.SetZoom(Me.ViewZoom * 2)
        Me.Refresh()
    End Sub

    Private Sub btnZoomMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomMinus.Click
        Me.SetZoom(Me.ViewZoom / 2)
        Me.Refresh()
    End Sub

    Private Sub btnSideLinear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSideLinear.Click
        If Me.SelectedThing.Kind = ThingAtPointKind.Vertex Then
            ' Only the flag changes; the handle positions and detail stay stored and return if the
            ' edge is made Bezier again.
            Me.SelectedShape.Verts(Me.SelectedThing.VertNum).IsBezier = False
            Me.UpdateBezierDetailComboBox()
            Me.Refresh()
        End If
    End Sub

    Private Sub btnSideBezier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSideBezier.Click
        If Me.SelectedThing.Kind = ThingAtPointKind.Vertex Then
            Dim vert As Vert = Me.SelectedShape.Verts(Me.SelectedThing.VertNum)
            ' An edge that is already curved is left alone so its handles are not reset. A new
            ' curve gets detail 6 and handles from Lerp at 1/3 and 2/3 between this vertex and the
            ' next.
            If Not vert.IsBezier Then
                vert.IsBezier = True
                vert.BezierDetail = 6
                vert.BezierHandle1 = TwoDMath.Lerp(vert.Position, Me.SelectedShape.Verts(Me.SelectedShape.Wrap(Me.SelectedThing.VertNum + 1)).Position, 1 / 3)
                vert.BezierHandle2 = TwoDMath.Lerp(vert.Position, Me.SelectedShape.Verts(Me.SelectedShape.Wrap(Me.SelectedThing.VertNum + 1)).Position, 2 / 3)
                Me.UpdateBezierDetailComboBox()
                Me.Refresh()
            End If
        End If
    End Sub

    Sub AcceptBezierDetailComboBoxValue()
        ' Runs on both typing and list selection, so the detail updates live; invalid text is
        ' ignored.
        If ((Me.SelectedThing.Kind = ThingAtPointKind.Vertex) Or (Me.SelectedThing.Kind = ThingAtPointKind.BezierHandle)) And IsBezierDetailComboBoxValid() Then
            Me.SelectedShape.Verts(Me.SelectedThing.VertNum).BezierDetail = CInt(Me.cmbBezierDetail.Text)
            Me.Refresh()
        End If
    End Sub

    Private Sub cmbBezierDetail_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBezierDetail.TextUpdate
        AcceptBezierDetailComboBoxValue()
    End Sub

    Private Sub cmbBezierDetail_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBezierDetail.SelectedIndexChanged
        AcceptBezierDetailComboBoxValue()
    End Sub

    Private Sub cmbGrid_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGrid.SelectedIndexChanged
        ' Maps combo index i to a grid of 2^i, matching the items added at load.
        Me.GridSize = CInt(Math.Round(Math.Pow(2, Me.cmbGrid.SelectedIndex)))
        Me.Refresh()
    End Sub

    Private Sub AddShapeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddShapeToolStripMenuItem.Click
        ' A new square always starts with Origin (0,0).
        Me.Shapes.Add(TwoDForm.Polygon.CreateSquare)
        Me.Refresh()
    End Sub

    Private Sub RemoveShapeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveShapeToolStripMenuItem.Click
        ' Keeps at least one shape. The selection is cleared because the shape indices after the
        ' removed one shift.
        If (Me.SelectedThing.Kind = ThingAtPointKind.ShapeCenter) AndAlso (Me.Shapes.Count > 1) Then
            Me.Shapes.RemoveAt(Me.SelectedThing.ShapeNum)
            Me.SelectedThing.Kind = ThingAtPointKind.Nothing
            Me.Refresh()
        End If
    End Sub

    Private Sub HighQualityToolStripMenuItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighQualityToolStripMenuItem.CheckedChanged
        Me.HighQuality = Me.HighQualityToolStripMenuItem.Checked
        Me.Refresh()
    End Sub

    Private Sub FromFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromFileToolStripMenuItem.Click
        If Me.OpenBgDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.BackgroundTexture = LoadImage(Me.OpenBgDlg.FileName)
            Me.Refresh()
        End If
    End Sub

    Function LoadImage(ByVal file As String) As Bitmap
        ' The extension check is case-insensitive, and only ".pcx" goes through PCXReader.
        If IO.Path.GetExtension(file).ToLower = ".pcx" Then
            Return PCXReader.ReadPCX(file)
        Else
            Return CType(Bitmap.FromFile(file), Bitmap)
        End If
    End Function

    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        Me.BackgroundTexture = Nothing
        Me.Refresh()
    End Sub

    Private Sub ResetZoomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetZoomToolStripMenuItem.Click
        Me.ViewZoom = 1
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' GlobalOrigin is not passed through the multiplier; only shape origins, vertices and both
    ''' handles are, including the handles of straight edges.
    ''' </summary>
    Sub ScaleShapes(ByVal multiplier As PointF)
        For Each s As Polygon In Me.Shapes
            s.Origin = TwoDMath.MultiplyPoint(s.Origin, multiplier)
            For Each v As Vert In s.Verts
                v.Position = TwoDMath.MultiplyPoint(v.Position, multiplier)
                v.BezierHandle1 = TwoDMath.MultiplyPoint(v.BezierHandle1, multiplier)
                v.BezierHandle2 = TwoDMath.MultiplyPoint(v.BezierHandle2, multiplier)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Applies the same four coefficients to every shape origin, vertex and handle, leaving
    ''' GlobalOrigin unchanged. Results are not grid-snapped.
    ''' </summary>
    Sub TransformShapes(ByVal xx As Single, ByVal yy As Single, ByVal xy As Single, ByVal yx As Single)
        For Each s As Polygon In Me.Shapes
            s.Origin = TwoDMath.TransformPoint(s.Origin, xx, yy, xy, yx)
            For Each v As Vert In s.Verts
                v.Position = TwoDMath.TransformPoint(v.Position, xx, yy, xy, yx)
                v.BezierHandle1 = TwoDMath.TransformPoint(v.BezierHandle1, xx, yy, xy, yx)
                v.BezierHandle2 = TwoDMath.TransformPoint(v.BezierHandle2, xx, yy, xy, yx)
            Next
        Next
    End Sub

    Private Sub btnScaleUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScaleUp.Click
        Me.ScaleShapes(New PointF(2, 2))
        Me.Refresh()
    End Sub

    Private Sub btnScaleDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScaleDown.Click
        Me.ScaleShapes(New PointF(1 / 2, 1 / 2))
        Me.Refresh()
    End Sub

    Private Sub btnFlipH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlipH.Click
        ' A mirror reverses the turning direction of the vertex order, so the list is reversed to
        ' restore it. After reversing, the edge from vertex i to i + 1 used to belong to vertex i
        ' + 1 and ran the other way, so its Bezier data is copied with the handles swapped. The
        ' last vertex takes the saved clone of the first, whose data would otherwise already be
        ' overwritten.
        Me.ScaleShapes(New PointF(-1, 1))
        For Each s As Polygon In Me.Shapes
            s.Verts.Reverse()
            Dim firstVert As Vert = s.Verts(0).Clone
            For i As Integer = 0 To s.Verts.Count - 2
                Dim v0 As Vert = s.Verts(i)
                Dim v1 As Vert = s.Verts(i + 1)
                v0.IsBezier = v1.IsBezier
                v0.BezierDetail = v1.BezierDetail
                v0.BezierHandle1 = v1.BezierHandle2
                v0.BezierHandle2 = v1.BezierHandle1
            Next
            With s.Verts(s.Verts.Count - 1)
                .IsBezier = firstVert.IsBezier
                .BezierDetail = firstVert.BezierDetail
                .BezierHandle1 = firstVert.BezierHandle2
                .BezierHandle2 = firstVert.BezierHandle1
            End With
        Next
        If (Me.SelectedThing.Kind = ThingAtPointKind.Vertex) Or (Me.SelectedThing.Kind = ThingAtPointKind.BezierHandle) Then
            ' The selection moves to the vertex that now owns the edge the selected vertex owned,
            ' and 3 - n swaps handles 1 and 2. For four vertices, v = 0 becomes index 2.
            Me.SelectedThing.VertNum = Me.SelectedShape.Wrap(Me.SelectedShape.Verts.Count - Me.SelectedThing.VertNum - 2)
            Me.SelectedThing.BezierHandleNum = 3 - Me.SelectedThing.BezierHandleNum
        End If
        Me.Refresh()
    End Sub

    Private Sub btnFlipV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlipV.Click
        ' Same reordering as the horizontal flip, with the multiplier applied to Y instead of X.
        Me.ScaleShapes(New PointF(1, -1))
        For Each s As Polygon In Me.Shapes
            s.Verts.Reverse()
            Dim firstVert As Vert = s.Verts(0).Clone
            For i As Integer = 0 To s.Verts.Count - 2
                Dim v0 As Vert = s.Verts(i)
                Dim v1 As Vert = s.Verts(i + 1)
                v0.IsBezier = v1.IsBezier
                v0.BezierDetail = v1.BezierDetail
                v0.BezierHandle1 = v1.BezierHandle2
                v0.BezierHandle2 = v1.BezierHandle1
            Next
            With s.Verts(s.Verts.Count - 1)
                .IsBezier = firstVert.IsBezier
                .BezierDetail = firstVert.BezierDetail
                .BezierHandle1 = firstVert.BezierHandle2
                .BezierHandle2 = firstVert.BezierHandle1
            End With
        Next
        If (Me.SelectedThing.Kind = ThingAtPointKind.Vertex) Or (Me.SelectedThing.Kind = ThingAtPointKind.BezierHandle) Then
            Me.SelectedThing.VertNum = Me.SelectedShape.Wrap(Me.SelectedShape.Verts.Count - Me.SelectedThing.VertNum - 2)
            Me.SelectedThing.BezierHandleNum = 3 - Me.SelectedThing.BezierHandleNum
        End If
        Me.Refresh()
    End Sub

    Private Sub btnRot90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRot90.Click
        Me.TransformShapes(0, 0, 1, -1)
        Me.Refresh()
    End Sub

    Private Sub btnRot45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRot45.Click
        ' All four coefficients have magnitude 1/√2 (about 0.7071), so positions leave the grid
        ' and are not snapped back.
        Dim m As Double = 1 / Math.Sqrt(2)
        Me.TransformShapes(CSng(m), CSng(m), CSng(m), -CSng(m))
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Must run before each BuildPressed so the builder sees the current shapes. Every shape is cut
    ''' into convex pieces, and all pieces go into one list.
    ''' </summary>
    Sub PrepareBuilder()
        Dim bsps As New List(Of ProcessedPolygon)
        For Each s In Me.Shapes
            bsps.AddRange(Me.ConcaveToConvex(s))
        Next
        Me.Builder.Shapes = bsps
    End Sub

    Private Sub TwoDForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Hides the form instead of closing it when the user closes it, so the form and its shapes
        ' survive for the next time it is shown. Other close reasons proceed as normal.
        If e.CloseReason = Windows.Forms.CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub btnBuildFlat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildFlat.Click
        Me.PrepareBuilder()
        Me.Builder.ProcessType = TwoDBrushBuilder.TwoDProcesses.Flat
        Me.Builder.BuildPressed()
    End Sub

    Private Sub btnBuildExtrude_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildExtrude.Click
        ' The build runs only when ShowProps returns True.
        If TwoDBuildProps.ShowProps("Extrude", "Depth:", Me.Builder.Depth, "", -1) Then
            Me.PrepareBuilder()
            Me.Builder.ProcessType = TwoDBrushBuilder.TwoDProcesses.Extrude
            Me.Builder.BuildPressed()
        End If
    End Sub

    Private Sub btnBuildPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildPoint.Click
        If TwoDBuildProps.ShowProps("Extrude to point", "Height:", Me.Builder.Depth, "", -1) Then
            Me.PrepareBuilder()
            Me.Builder.ProcessType = TwoDBrushBuilder.TwoDProcesses.ExtrudeToPoint
            Me.Builder.BuildPressed()
        End If
    End Sub

    Private Sub btnBuildRevolve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildRevolve.Click
        If TwoDBuildProps.ShowProps("Revolve", "Per 360:", Me.Builder.RevolvePer360, "Used:", Me.Builder.RevolveUsed) Then
            Me.PrepareBuilder()
            Me.Builder.ProcessType = TwoDBrushBuilder.TwoDProcesses.Revolve
            Me.Builder.BuildPressed()
        End If
    End Sub

    Private Sub btnBuildBevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuildBevel.Click
        If TwoDBuildProps.ShowProps("Extrude to bevel", "Height:", Me.Builder.Depth, "Top scale:", Me.Builder.TopScale) Then
            Me.PrepareBuilder()
            Me.Builder.ProcessType = TwoDBrushBuilder.TwoDProcesses.ExtrudeToBevel
            Me.Builder.BuildPressed()
        End If
    End Sub

    Private Sub FromTextureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromTextureToolStripMenuItem.Click
        Dim tex As String = EdModule.UnrW.GetCurrentTexture
        ' An empty name or "None" clears the background instead of exporting.
        If (tex <> "") And (tex <> "None") Then
            Dim tf As String = InMyDir("Temp\2DSTex.pcx")
            ' Deleting the temporary file first means the Exists check below reflects only this
            ' export, not a file left from an earlier one. File.Delete does not throw when the
            ' file is absent.
            IO.File.Delete(tf)
            EdModule.UnrW.ExportTexture(tex, tf)
            If IO.File.Exists(tf) Then
                Me.BackgroundTexture = PCXReader.ReadPCX(tf)
                Me.Refresh()
            Else
                MessageBox.Show("File didn't get saved")
            End If
        Else
            Me.BackgroundTexture = Nothing
            Me.Refresh()
        End If

    End Sub

End Class
