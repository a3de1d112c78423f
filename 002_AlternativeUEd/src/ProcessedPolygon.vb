''' <summary>
''' Keeps a polygon's vertices as a closed loop, so index arithmetic wraps from the last vertex back
''' to the first, and tests whether a segment crosses any edge of the loop. Each vertex carries
''' concave and inner-edge flags that the brush builder reads.
''' </summary>
Public Class ProcessedPolygon
	Public Verts As New List(Of ProcessedVert)

	Public Function GetVert(index As Integer) As ProcessedVert
		Return Verts(Wrap(index))
	End Function

	Public Function Wrap(index As Integer) As Integer
		' Mod2 also wraps negative indices: with 5 vertices, -1 gives (0 Mod 5) + 5 - 1 = 4.
		Return TwoDMath.Mod2(index, Verts.Count)
	End Function

	Public Function IntersectsWithAny(lineA As PointF, lineB As PointF) As Boolean
		Dim z As Integer
		For z = 0 To Verts.Count - 1
			' Edges that share an endpoint with the segment are skipped, so touching at a common
			' vertex is not counted as a crossing.
			If lineA <> GetVert(z).Vert And lineA <> GetVert(z + 1).Vert And _
				lineB <> GetVert(z).Vert And lineB <> GetVert(z + 1).Vert And _
				TwoDMath.Intersects(lineA, lineB, GetVert(z).Vert, GetVert(z + 1).Vert) Then Return True
		Next
		Return False
	End Function
End Class

Public Class ProcessedVert
	Public Vert As PointF
	Public ConcaveVert, InnerEdge As Boolean

	Public Function Clone() As ProcessedVert
		Return DirectCast(MemberwiseClone(), ProcessedVert)
	End Function

	''' <summary>
	''' Lets a PointF be used where a vertex is expected, with both flags left False.
	''' </summary>
	Public Shared Widening Operator CType(input As PointF) As ProcessedVert
		Dim pv As New ProcessedVert
		pv.Vert = input
		Return pv
	End Operator
End Class
