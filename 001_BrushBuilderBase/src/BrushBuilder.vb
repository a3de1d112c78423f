''' <summary>
''' Subclasses fill Vertices and Polys in Build through the protected helpers, and GetT3D writes
''' them out. Polys store indices into Vertices, so a vertex must be added before any poly uses its
''' index.
''' </summary>
Public MustInherit Class BrushBuilder

    ''' <summary>
    ''' Raised by BuildPressed with the brush as T3D text, for the program to set it.
    ''' </summary>
    Public Event Built(ByVal sender As Object, ByVal e As BuiltEventArgs)

    ''' <summary>
    ''' Writes vertices as "Vertex X=x Y=y Z=z" instead of "Vertex x, y, z".
    ''' </summary>
    Public Shared UseU95Syntax As Boolean

    Private Shared PropertiesWindow As PropWindow

    Public Overridable ReadOnly Property Name() As String
        Get
            Return Me.GetType.Name
        End Get
    End Property

    Public Overridable ReadOnly Property Icon() As Image
        Get
            Return Nothing
        End Get
    End Property

#Region "Public methods"
    Public Sub ShowProperties()
        ' One window serves every builder; once closed it is made anew.
        If PropertiesWindow Is Nothing OrElse PropertiesWindow.IsDisposed Then PropertiesWindow = New PropWindow
        PropertiesWindow.EditProps(Me)
    End Sub


    ''' <summary>
    ''' Check the brush for errors and display a warning message if found.
    ''' </summary>
    Public Sub CheckIntegrity()
        ' Each poly is counted at most once, because the two checks exclude each other. Polys with
        ' 3 to 15 vertices pass silently.
        Dim tooFewVerts, tooManyVerts As Integer
        For i As Integer = 0 To Polys.Count - 1
            ' Check for too few vertices (less than 3).
            If Polys(i).VertexIndices.Count < 3 Then
                tooFewVerts += 1
            Else
                ' Check for too many vertices (more than 15).
                If Polys(i).VertexIndices.Count > 15 Then
                    tooManyVerts += 1
                End If
            End If
        Next

        ' If we have any problems, show a message to the user.
        If tooFewVerts > 0 Or tooManyVerts > 0 Then
            Dim message As String = ""

            ' Only counts that are non-zero get a line, so a brush with only oversized polys shows
            ' just the "too many" line.
            If tooFewVerts > 0 Then
                message &= "Too few vertices (< 3) in " & tooFewVerts & " polygons." & vbNewLine & vbNewLine
            End If
            If tooManyVerts > 0 Then
                message &= "Too many verts (> 15) in " & tooManyVerts & " polygons." & vbNewLine & vbNewLine
            End If

            message &= "Performing CSG operations may corrupt geometry or crash editor."
            MessageBox.Show(message, "Errors in brush", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub


    ''' <summary>
    ''' Output per poly: "Begin Polygon Item=Step Flags=8", then one line per vertex, then "End
    ''' Polygon". Default vertex syntax is "Vertex x, y, z"; the U95 syntax is "Vertex X=x Y=y Z=z".
    ''' An empty Polys gives an empty string. In VB a Nothing Item equals "", so it is skipped like
    ''' an empty one.
    ''' </summary>
    Protected Function GetT3D(Optional ByVal useU95Syntax As Boolean = False) As String
        Dim sb As New System.Text.StringBuilder()

        ' Write each polygon in Polys to T3D format and append to the string builder.
        For i As Integer = 0 To Polys.Count - 1

            ' Start of polygon.
            Dim poly As BuilderPoly = Polys(i)
            sb.Append("Begin Polygon")

            ' Specify an Item if the poly has one.
            If poly.Item <> "" Then
                sb.Append(" Item=")
                sb.Append(poly.Item)
            End If

            ' Specify some PolyFlags if neccesary.
            If poly.PolyFlags <> 0 Then
                sb.Append(" Flags=")
                sb.Append(poly.PolyFlags)
            End If

            sb.AppendLine()

            ' Specify the vertices and their locations.
            For j As Integer = 0 To poly.VertexIndices.Count - 1
                ' Every stored index must be a valid position in Vertices, or this lookup throws.
                Dim vert As Vector = Vertices(poly.VertexIndices(j))

                sb.Append("Vertex ")

                If useU95Syntax Then
                    sb.Append("X=")
                End If

                sb.Append(NumToStr(vert.X))

                If Not useU95Syntax Then
                    sb.Append(","c)
                End If

                sb.Append(" ")

                If useU95Syntax Then
                    sb.Append("Y=")
                End If

                sb.Append(NumToStr(vert.Y))

                If Not useU95Syntax Then
                    sb.Append(","c)
                End If

                sb.Append(" ")

                If useU95Syntax Then
                    sb.Append("Z=")
                End If

                sb.AppendLine(NumToStr(vert.Z))
            Next

            'End of polygon.
            sb.AppendLine("End Polygon")
        Next

        Return sb.ToString()
    End Function


    ''' <summary>
    ''' Builds and returns the brush's T3D text, or "" when Build fails.
    ''' </summary>
    Public Function BuildT3D() As String
        If Not Build() Then Return ""
        Return GetT3D(UseU95Syntax)
    End Function

    ''' <summary>
    ''' Builds and, only when Build succeeds, raises Built with the brush's T3D text.
    ''' </summary>
    Public Sub BuildPressed()
        If Build() Then RaiseEvent Built(Me, New BuiltEventArgs With {.T3D = GetT3D(UseU95Syntax)})
    End Sub

#End Region

#Region "Protected methods"
    ''' <summary>
    ''' Return BadParameters() for invalid settings. Call BeginBrush before adding geometry so that
    ''' indices start at zero.
    ''' </summary>
    Protected MustOverride Function Build() As Boolean

    ''' <summary>
    ''' Clearing both lists resets vertex numbering to 0. Indices from an earlier build are invalid
    ''' after this.
    ''' </summary>
    Protected Sub BeginBrush(ByVal MergeCoplanars As Boolean, ByVal Group As String)
        Vertices.Clear()
        Polys.Clear()
        Me.MergeCoplanars = MergeCoplanars
        Me.Group = Group
    End Sub

    Protected Function EndBrush() As Boolean
        Return True
    End Function

    Protected Function GetVertexCount() As Integer
        Return Vertices.Count
    End Function

    Protected Function GetVertex(ByVal i As Integer) As Vector
        Return Vertices(i)
    End Function

    Protected Function GetPolyCount() As Integer
        Return Polys.Count
    End Function

    ''' <summary>
    ''' Show an error message and returns False.
    ''' </summary>
    ''' <param name="msg">The error message (optional).</param>
    ''' <returns>False.</returns>
    ''' <remarks>This method should be used to tell the user that the parameters they've passed are incorrect.</remarks>
    Protected Function BadParameters(Optional ByVal msg As String = "") As Boolean

        ' Nothing also equals "" in VB, so a null message gets the default text too.
        If msg = "" Then msg = "Bad parameters in brush builder."

        MessageBox.Show(msg, "Warning")
        Return False
    End Function

    ''' <summary>
    ''' Returns the new vertex's index for the Poly calls. Points are not merged, so adding the same
    ''' point twice gives two indices.
    ''' </summary>
    Protected Function Vertexv(ByVal V As Vector) As Integer
        Vertices.Add(V)
        Return Vertices.Count - 1
    End Function

    Protected Function Vertex3f(ByVal X As Double, ByVal Y As Double, ByVal Z As Double) As Integer
        Vertices.Add(Vect(X, Y, Z))
        Return Vertices.Count - 1
    End Function

    ''' <summary>
    ''' A negative Direction reverses the winding: (I, J, K) is stored as K, J, I. Zero counts as
    ''' forward.
    ''' </summary>
    Protected Sub Poly3i(ByVal Direction As Integer, ByVal I As Integer, ByVal J As Integer, ByVal K As Integer, Optional ByVal ItemName As String = "", Optional ByVal PolyFlags As Integer = 0)
        ' Create a new poly and initialize the data.
        Dim poly As New BuilderPoly()
        poly.Direction = Direction
        poly.Item = ItemName
        poly.PolyFlags = PolyFlags

        ' Add the vertices in the correct order depending on Direction.
        If Direction >= 0 Then
            poly.VertexIndices.Add(I)
            poly.VertexIndices.Add(J)
            poly.VertexIndices.Add(K)
        Else
            poly.VertexIndices.Add(K)
            poly.VertexIndices.Add(J)
            poly.VertexIndices.Add(I)
        End If

        'Add the new poly to Polys.
        Polys.Add(poly)
    End Sub

    Protected Sub Poly4i(ByVal Direction As Integer, ByVal I As Integer, ByVal J As Integer, ByVal K As Integer, ByVal L As Integer, Optional ByVal ItemName As String = "", Optional ByVal PolyFlags As Integer = 0)
        ' Create a new poly and initialize the data.
        Dim poly As New BuilderPoly()
        poly.Direction = Direction
        poly.Item = ItemName
        poly.PolyFlags = PolyFlags

        ' Add the vertices in the correct order depending on Direction.
        If Direction >= 0 Then
            poly.VertexIndices.Add(I)
            poly.VertexIndices.Add(J)
            poly.VertexIndices.Add(K)
            poly.VertexIndices.Add(L)
        Else
            poly.VertexIndices.Add(L)
            poly.VertexIndices.Add(K)
            poly.VertexIndices.Add(J)
            poly.VertexIndices.Add(I)
        End If

        'Add the new poly to Polys.
        Polys.Add(poly)
    End Sub

    ''' <summary>
    ''' Begins a polygon description. Subsequent Polyi calls define the individual vertices making up the polygon.
    ''' </summary>
    ''' <param name="Direction">The direction in which the polygon will face, used for surface normals and texture alignmen.</param>
    ''' <param name="ItemName">For new polygons, the name of the major item to attach to the polygon.</param>
    ''' <param name="PolyFlags">New or replacement PolyFlags to set on the polygon. Make sure to include the PF_ prefix.</param>
    Protected Sub PolyBegin(ByVal Direction As Integer, Optional ByVal ItemName As String = "", Optional ByVal PolyFlags As Integer = 0)
        ' Create a new poly and initialize the data.
        Dim poly As New BuilderPoly()
        poly.Direction = Direction
        poly.Item = ItemName
        poly.PolyFlags = PolyFlags

        ' Add the new poly to Polys.
        Polys.Add(poly)
    End Sub

    ''' <summary>
    ''' Adds a single vertex to a polygon description. Must be preceded by a PolyBegin call.
    ''' </summary>
    ''' <param name="I">The index of the vertex to add (returned by Vertex).</param>
    ''' <remarks>This method adds a vertex to the most recently created poly. Always use this method in pair with PolyBegin.
    ''' Also call PolyEnd after you are done adding vertices to the poly.</remarks>
    Protected Sub Polyi(ByVal I As Integer)
        ' Get the newest poly.
        Dim poly As BuilderPoly = Polys(Polys.Count - 1)

        ' Insert the new vertex according to the poly's direction.
        If poly.Direction >= 0 Then poly.VertexIndices.Add(I) Else poly.VertexIndices.Insert(0, I)
    End Sub

    ''' <summary>
    ''' Adds a new vertex at V to the polygon begun by PolyBegin.
    ''' </summary>
    Protected Sub Polyv(ByVal V As Vector)
        Polyi(Vertexv(V))
    End Sub

    ''' <summary>
    ''' Ends a polygon description.
    ''' </summary>
    Protected Sub PolyEnd()
        ' So this method doesn't actually do anything. And that's fine ^_^.
    End Sub

    ''' <summary>
    ''' Creates and returns a new vector.
    ''' </summary>
    ''' <param name="X">The X-axis coordinate.</param>
    ''' <param name="Y">The Y-axis coordinate.</param>
    ''' <param name="Z">The Z-axis coordinate.</param>
    ''' <returns>A new Vector.</returns>
    Protected Shared Function Vect(ByVal X As Double, ByVal Y As Double, ByVal Z As Double) As Vector
        ' Vect assigns the function's own return variable, so the With block fills the value that
        ' is returned.
        Vect = New Vector()
        With Vect
            .X = X : .Y = Y : .Z = Z
        End With

        Return Vect
    End Function

    ''' <summary>
    ''' Creates a rotator; 65536 units make a full turn.
    ''' </summary>
    Protected Shared Function Rot(ByVal Pitch As Integer, ByVal Yaw As Integer, ByVal Roll As Integer) As Rotator
        Rot.Pitch = Pitch : Rot.Yaw = Yaw : Rot.Roll = Roll
    End Function

    ''' <summary>
    ''' Numbers in T3D text always use "." and at most 6 decimals.
    ''' </summary>
    Private Shared Function NumToStr(ByVal val As Double) As String
        Return (Math.Round(val * 1000000.0) * 0.000001).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Protected Shared Function Distance(ByVal vect1 As Vector, ByVal vect2 As Vector) As Double
        ' Euclidean distance. For example, (0,0,0) to (3,4,0) gives 5.
        Return Math.Sqrt((vect1.X - vect2.X) ^ 2 + (vect1.Y - vect2.Y) ^ 2 + (vect1.Z - vect2.Z) ^ 2)
    End Function

    'Size of a vector (length).
    Protected Shared Function VSize(ByVal v As Vector) As Double
        Return Math.Sqrt(v.X ^ 2 + v.Y ^ 2 + v.Z ^ 2)
    End Function

    ''' <summary>
    ''' Rotates a vector around the Z axis.
    ''' </summary>
    ''' <param name="v">The vector to rotate.</param>
    ''' <param name="angleRadians">The angle to rotate the vector, in radians.</param>
    ''' <returns>The rotated vector.</returns>
    Protected Shared Function RotateVectorAroundZ(ByVal v As Vector, ByVal angleRadians As Single) As Vector
        ' Angles follow Atan2, so positive angles turn X toward Y. For example, (1,0,5) by π/2
        ' gives about (0,1,5). Z is copied unchanged.
        Dim rotatedVec As Vector
        rotatedVec.Z = v.Z
        ' Radius and angle are held as Single, so the result keeps only about 7 significant
        ' digits.
        Dim radius As Single = Math.Sqrt(v.X ^ 2 + v.Y ^ 2)
        Dim radians As Single = Math.Atan2(v.Y, v.X)
        radians += angleRadians
        rotatedVec.X = radius * Math.Cos(radians)
        rotatedVec.Y = radius * Math.Sin(radians)

        Return rotatedVec
    End Function

    ''' <summary>
    ''' For example, (3,4,0) becomes (0.6,0.8,0). A zero-length vector gives NaN components, since
    ''' Double division does not throw.
    ''' </summary>
    Protected Shared Function Normal(ByVal v As Vector) As Vector
        ' Dividing a vector by its length returns its normal.
        ' Isn't math fun?
        Return v / VSize(v)
    End Function
#End Region

#Region "Private Variables"
    ''' <summary>
    ''' These lists live on the builder instance. BrushBuilders keeps one instance per builder, so
    ''' geometry stays here until the next BeginBrush.
    ''' </summary>
    Private Vertices As New List(Of Vector)
    Private Polys As New List(Of BuilderPoly)
    Private Group As String
    Private MergeCoplanars As Boolean
#End Region

#Region "Private Types"
    ''' <summary>
    ''' Describes a polygon structure.
    ''' </summary>
    Protected Class BuilderPoly
        ''' <summary>
        ''' Indices are stored already reordered for Direction. Direction itself is not written by
        ''' GetT3D.
        ''' </summary>
        Public VertexIndices As New List(Of Integer)
        Public Direction As Integer
        Public Item As String
        Public PolyFlags As Integer
    End Class

    ''' <summary>
    ''' Describes a 3D point/vector in space.
    ''' </summary>
    Protected Structure Vector
        ' The 3 spatial dimensions.
        Dim X, Y, Z As Double

        Public Shared Operator +(ByVal lhs As Vector, ByVal rhs As Vector) As Vector
            Return Vect(lhs.X + rhs.X, lhs.Y + rhs.Y, lhs.Z + rhs.Z)
        End Operator

        Public Shared Operator -(ByVal lhs As Vector, ByVal rhs As Vector) As Vector
            Return Vect(lhs.X - rhs.X, lhs.Y - rhs.Y, lhs.Z - rhs.Z)
        End Operator

        Public Shared Operator *(ByVal lhs As Vector, ByVal rhs As Double) As Vector
            Return Vect(lhs.X * rhs, lhs.Y * rhs, lhs.Z * rhs)
        End Operator

        Public Shared Operator *(ByVal lhs As Double, ByVal rhs As Vector) As Vector
            Return Vect(rhs.X * lhs, rhs.Y * lhs, rhs.Z * lhs)
        End Operator

        Public Shared Operator /(ByVal lhs As Vector, ByVal rhs As Double) As Vector
            Return Vect(lhs.X / rhs, lhs.Y / rhs, lhs.Z / rhs)
        End Operator

        ''' <summary>
        ''' Multiplies component by component, e.g. to scale X and Y but not Z.
        ''' </summary>
        Public Shared Operator *(ByVal lhs As Vector, ByVal rhs As Vector) As Vector
            Return Vect(lhs.X * rhs.X, lhs.Y * rhs.Y, lhs.Z * rhs.Z)
        End Operator

        ''' <summary>
        ''' Turns by Roll (+Y toward +Z), then Pitch (+X toward +Z), then Yaw (+X toward +Y).
        ''' </summary>
        Public Function Rotate(ByVal r As Rotator) As Vector
            Dim a As Double, v As Vector = Me
            a = r.Roll * Math.PI / 32768
            v = Vect(v.X, v.Y * Math.Cos(a) - v.Z * Math.Sin(a), v.Y * Math.Sin(a) + v.Z * Math.Cos(a))
            a = r.Pitch * Math.PI / 32768
            v = Vect(v.X * Math.Cos(a) - v.Z * Math.Sin(a), v.Y, v.X * Math.Sin(a) + v.Z * Math.Cos(a))
            a = r.Yaw * Math.PI / 32768
            Return Vect(v.X * Math.Cos(a) - v.Y * Math.Sin(a), v.X * Math.Sin(a) + v.Y * Math.Cos(a), v.Z)
        End Function
    End Structure

    ''' <summary>
    ''' A rotation in units of 65536 to a full turn.
    ''' </summary>
    Protected Structure Rotator
        Dim Pitch, Yaw, Roll As Integer
    End Structure
#End Region

End Class

''' <summary>
''' Only public fields carrying this attribute appear in the properties dialog, and Help becomes
''' their tooltip.
''' </summary>
Public Class EditableBBPropertyAttribute
    Inherits Attribute

    ''' <summary>
    ''' A simple attribute for defining properties that can be edited and their help message.
    ''' </summary>
    Public Help As String = ""
End Class

''' <summary>
''' The brush built by BuildPressed, as T3D text.
''' </summary>
Public Class BuiltEventArgs
    Inherits EventArgs
    Public T3D As String
End Class
