Imports System.Drawing
Imports System.Math

Module TwoDMath

	Function SubtractPoint(pt1 As PointF, pt2 As PointF) As PointF
		pt1.X -= pt2.X : pt1.Y -= pt2.Y
		Return pt1
	End Function

	Function AddPoint(pt1 As PointF, pt2 As PointF) As PointF
		pt1.X += pt2.X : pt1.Y += pt2.Y
		Return pt1
	End Function

	Function MultiplyPoint(pt As PointF, value As Single) As PointF
		pt.X *= value : pt.Y *= value
		Return pt
	End Function

	''' <summary>
	''' Multiplies componentwise, not as complex numbers.
	''' </summary>
	Function MultiplyPoint(pt1 As PointF, pt2 As PointF) As PointF
		pt1.X *= pt2.X : pt1.Y *= pt2.Y
		Return pt1
	End Function

	Function TransformPoint(pt As PointF, xx As Single, yy As Single, xy As Single, yx As Single) As PointF
		Return New PointF With {.X = pt.X * xx + pt.Y * xy, .Y = pt.Y * yy + pt.X * yx}
	End Function

	''' <summary>Divides two complex numbers</summary>
	Function ComplexDiv(a As PointF, b As PointF) As PointF
		' A zero b gives NaN or infinity, not an exception.
		Dim c As New PointF(
			(a.X * b.X + a.Y * b.Y) / (b.X * b.X + b.Y * b.Y),
			 (a.Y * b.X - a.X * b.Y) / (b.X * b.X + b.Y * b.Y))
		Return c
	End Function

	''' <summary>
	''' Floored modulo for positive divisors, where the result never goes negative. Mod2(-1, 4) = 3
	''' and Mod2(-5, 4) = 3.
	''' </summary>
	Function Mod2(x As Integer, divisor As Integer) As Integer
		If x >= 0 Then Return x Mod divisor Else Return (x + 1) Mod divisor + divisor - 1
	End Function

	Function Eq(x As Double, y As Double) As Boolean
		Return Abs(x - y) < 0.0001
	End Function

	Function Lerp(a As Single, b As Single, pos As Single) As Single
		Return b * pos + a * (1 - pos)
	End Function

	Function Lerp(a As PointF, b As PointF, pos As Single) As PointF
		a.X = b.X * pos + a.X * (1 - pos)
		a.Y = b.Y * pos + a.Y * (1 - pos)
		Return a
	End Function

	Function Bezier(pt1 As PointF, pt2 As PointF, handle1 As PointF, handle2 As PointF, pos As Single) As PointF
		' De Casteljau cubic: pos 0 returns pt1 and pos 1 returns pt2.
		Dim pt1A = Lerp(pt1, handle1, pos), pt2A = Lerp(handle1, handle2, pos), pt3A = Lerp(handle2, pt2, pos)
		Dim pt1B = Lerp(pt1A, pt2A, pos), pt2B = Lerp(pt2A, pt3A, pos)
		Return Lerp(pt1B, pt2B, pos)
	End Function

	Function Behind(lineA As PointF, lineB As PointF, pt As PointF) As Boolean
		lineB.X -= lineA.X : lineB.Y -= lineA.Y
		pt.X -= lineA.X : pt.Y -= lineA.Y
		' Only the sign of the cross product matters. Dividing by the squared length keeps that
		' sign, but a zero-length line gives NaN and so False.
		Return (pt.Y * lineB.X - pt.X * lineB.Y) / (lineB.X * lineB.X + lineB.Y * lineB.Y) < 0
	End Function

	Function Intersects(a As PointF, b As PointF, c As PointF, d As PointF) As Boolean
		' Translate points so that a = 0
		d = SubtractPoint(d, a) : b = SubtractPoint(b, a) : c = SubtractPoint(c, a)
		' Rotate around a so b = (1, 0)
		d = ComplexDiv(d, b) : c = ComplexDiv(c, b)
		' Compute intersection location
		If c.Y * d.Y > 0 Then ' If points are on the same side of the line then there is no intersection
			Return False
		ElseIf Eq(c.Y, 0) And Eq(d.Y, 0) Then ' Handle special cases that break the equation
			' Collinear case: true when the ranges of c and d overlap [0, 1].
			If (d.X >= 0 And c.X <= 1) OrElse (c.X >= 0 And d.X <= 1) Then Return True Else Return False 'Either c or d is after a or before b, then they do not intersect
		End If
		' X where cd crosses Y = 0, e.g. c = (0.5, -1) and d = (0.5, 1) give 0.5.
		Dim x = d.X - d.Y * (d.X - c.X) / (d.Y - c.Y) ' Otherwise, return intersection location
		Return (0 <= x And x <= 1)
	End Function

End Module
