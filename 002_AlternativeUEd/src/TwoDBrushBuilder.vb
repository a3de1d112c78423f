' Turns the 2D polygons in Shapes into a 3D brush in one of five ways: a flat sheet, a prism, a
' cone to one apex, a tapered prism whose top is multiplied by TopScale, or rotated copies swept
' around the origin. Build opens the brush, emits each face through PolyBegin, Polyv and PolyEnd,
' then closes with EndBrush. Each side wall runs from vertex x to x + 1, wrapping from the last
' vertex to the first, and edges flagged InnerEdge get no wall.
Imports System.Drawing

Friend Class TwoDBrushBuilder

	Inherits BrushBuilderBase.BrushBuilder

	Enum TwoDProcesses
		Flat = 0
		Extrude = 1
		Revolve = 2
		ExtrudeToPoint = 3
		ExtrudeToBevel = 4
	End Enum

	Public ProcessType As TwoDProcesses
	Public Depth As Single = 256
	Public RevolveUsed As Integer = 4
	Public RevolvePer360 As Integer = 8
	Public TopScale As Single = 0.5F
	Public Shapes As List(Of ProcessedPolygon)

	Private Shared Function TwoDTo3D(pt As PointF) As Vector
		Return Vect(pt.X, pt.Y, 0)
	End Function

	Private Sub BuildFlatSurface(zPosition As Single, facingUp As Boolean, isSheet As Boolean, Optional itemName As String = "")
		For Each poly In Shapes
			' A first argument of 1 or -1 picks the facing, and sheets also get PF_NOTSOLID.
			PolyBegin(If(facingUp, 1, -1), itemName, If(isSheet, PF_NOTSOLID, 0))
			For Each pv As ProcessedVert In poly.Verts
				Polyv(Vect(pv.Vert.X, pv.Vert.Y, zPosition))
			Next
			PolyEnd()
		Next
	End Sub

	Protected Overrides Function Build() As Boolean
		BeginBrush(False, "")
		Select Case ProcessType
		Case TwoDProcesses.Flat ' Make flat surface
			BuildFlatSurface(0, True, True)

		Case TwoDProcesses.Extrude ' Make box
			' The extrusion is centred on z = 0: with Depth 256 the caps sit at 128 and -128.
			BuildFlatSurface(Depth / 2, True, False, "Top") ' Top
			BuildFlatSurface(-Depth / 2, False, False, "Bottom") ' Bottom

			' Sides
			For Each poly In Shapes
				For x = 0 To poly.Verts.Count - 1
					If poly.Verts(x).InnerEdge = False Then
						Dim pv = poly.GetVert(x).Vert, nextpv = poly.GetVert(x + 1).Vert
						PolyBegin(1, "Side", 0)
						Polyv(Vect(pv.X, pv.Y, -Depth / 2))
						Polyv(Vect(nextpv.X, nextpv.Y, -Depth / 2))
						Polyv(Vect(nextpv.X, nextpv.Y, Depth / 2))
						Polyv(Vect(pv.X, pv.Y, Depth / 2))
						PolyEnd()
					End If
				Next
			Next

		Case TwoDProcesses.ExtrudeToPoint ' Make trishape
			BuildFlatSurface(0, False, False, "Bottom")

			' Make sides
			For Each poly In Shapes
				For x = 0 To poly.Verts.Count - 1
					If poly.Verts(x).InnerEdge = False Then
						Dim pv = poly.GetVert(x).Vert, nextpv = poly.GetVert(x + 1).Vert
						PolyBegin(1, "Side", 0)
						Polyv(Vect(pv.X, pv.Y, 0))
						Polyv(Vect(nextpv.X, nextpv.Y, 0))
						' Every side triangle meets at (0, 0, Depth) whatever the shape's
						' position.
						Polyv(Vect(0, 0, Depth))
						PolyEnd()
					End If
				Next
			Next

		Case TwoDProcesses.Revolve ' Make revolved object
			' RevolveUsed segments each span 1/RevolvePer360 of a turn, so more segments than that
			' would pass a full turn: the defaults 4 of 8 give half a turn.
			If RevolveUsed > RevolvePer360 Then Return BadParameters("This would make segments overlap.")

			Dim test_left = False, test_right = False
			' Vertices with X = 0 set neither flag, so a shape may touch the origin's line.
			For Each testpoly In Shapes
				For Each testvert In testpoly.Verts
					' Test vert to see if either may be NOT revolved
					If testvert.Vert.X > 0 Then
						test_right = True
					ElseIf testvert.Vert.X < 0 Then
						test_left = True
					End If
				Next
			Next

			' If both happened then there's a problem!
			If test_left And test_right Then Return BadParameters("Origin must be completely on left or right side of shape.")

			' Only a partial sweep leaves open ends that need Front and Back caps.
			Dim make_back = RevolvePer360 <> RevolveUsed

			If make_back Then
				BuildFlatSurface(0, test_left, False, "Front")
			End If

			' Make sides
			For i = 0 To RevolveUsed - 1
				Dim sidenum = 0
				For Each poly In Shapes
					For x = 0 To poly.Verts.Count - 1
						If poly.Verts(x).InnerEdge = False Then
							Dim pv3d = TwoDTo3D(poly.GetVert(x).Vert), nextpv3d = TwoDTo3D(poly.GetVert(x + 1).Vert)
							' A full turn is 65536 rotation units, so with RevolvePer360 8 and i =
							' 1 the segment spans 8192 to 16384.
							Dim currot = i / RevolvePer360 * 65536, nextrot = (i + 1) / RevolvePer360 * 65536
							Dim rotpv = pv3d.Rotate(Rot(CInt(currot), 0, 0)), rotnextpv = nextpv3d.Rotate(Rot(CInt(currot), 0, 0))
							Dim nextrotpv = pv3d.Rotate(Rot(CInt(nextrot), 0, 0)), nextrotnextpv = nextpv3d.Rotate(Rot(CInt(nextrot), 0, 0))

							' sidenum restarts at 0 for each segment, so the same Side names
							' repeat across segments.
							PolyBegin(If(test_left, 1, -1), "Side" & sidenum, 0)
							Polyv(rotnextpv)
							Polyv(rotpv)
							Polyv(nextrotpv)
							Polyv(nextrotnextpv)
							PolyEnd()
							sidenum += 1
						End If
					Next
				Next
			Next

			If make_back Then
				For Each poly In Shapes
					PolyBegin(If(test_left, -1, 1), "Back", 0)
					For Each pv As ProcessedVert In poly.Verts
						' The Back cap sits at the sweep's end angle, 4 / 8 * 65536 = 32768 with
						' the defaults, facing opposite to Front.
						Dim pv3d = TwoDTo3D(pv.Vert), rotpv3d = pv3d.Rotate(Rot(CInt(RevolveUsed / RevolvePer360 * 65536), 0, 0))
						Polyv(rotpv3d)
					Next
					PolyEnd()
				Next
			End If

		Case TwoDProcesses.ExtrudeToBevel ' Make pyramid
			BuildFlatSurface(0, False, False)

			' Make sides
			For Each poly In Shapes
				For x = 0 To poly.Verts.Count - 1
					If poly.Verts(x).InnerEdge = False Then
						Dim pv = poly.GetVert(x).Vert, nextpv = poly.GetVert(x + 1).Vert
						PolyBegin(1, "", 0)
						Polyv(Vect(pv.X, pv.Y, 0))
						Polyv(Vect(nextpv.X, nextpv.Y, 0))
						' The top ring uses the same (TopScale, TopScale, 1) multiplication as the
						' top cap, so the side edges meet its vertices.
						Polyv(Vect(nextpv.X, nextpv.Y, Depth) * Vect(TopScale, TopScale, 1))
						Polyv(Vect(pv.X, pv.Y, Depth) * Vect(TopScale, TopScale, 1))
						PolyEnd()
					End If
				Next
			Next

			' Make top
			For Each poly In Shapes
				PolyBegin(1, "", 0)
				For Each pv As ProcessedVert In poly.Verts
					Polyv(Vect(pv.Vert.X, pv.Vert.Y, Depth) * Vect(TopScale, TopScale, 1))
				Next
				PolyEnd()
			Next
		End Select

		Return EndBrush()
	End Function
End Class
