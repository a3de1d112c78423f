' Stand-in for the engine's editor DLL: the map (brushes, surfaces, actors), CSG, map and brush files,
' T3D text, surface selection and flags, the map's counts, validation and links.
Partial Public Class UnInterfaceWrapper
    Private Shared Sub MapCmd(ByVal c As Cmd)
        Dim f As String = FixPath(c.A("FILE"))
        ' MAP REBUILD does nothing here, so the surfaces stay as Csg copied them. The engine's
        ' rebuild recomputes the level's geometry and BSP from the brushes.
        Select Case c.W(1)
            Case "NEW"
                Actors.Clear() : Brushes.Clear() : Array.Clear(LevText, 0, 5)
                EnsureLevelInfo()
                Notify(EDC_MapChange)
            Case "LOAD", "IMPORT"
                If Not File.Exists(f) Then Note("can't find map " & f) : Return
                Dim text As String = File.ReadAllText(f)
                Actors.Clear() : Brushes.Clear() : Array.Clear(LevText, 0, 5)
                If text.TrimStart().StartsWith("Begin", StringComparison.OrdinalIgnoreCase) Then
                    Dim loose As New List(Of Poly)
                    ParseT3D(text, Actors, Brushes, loose)
                    If loose.Count > 0 Then Brushes.Add(New Brush With {.Op = "Add", .Polys = loose})
                Else
                    ReadLines(Lines(text))
                End If
                ' A level loaded without a LevelInfo actor (an older level) keeps none.
                Notify(EDC_MapChange)
            Case "SAVE"
                Dim out As New List(Of String)
                For Each a In Actors : out.Add(ActorLine(a)) : Next
                For Each b In Brushes : out.AddRange(BrushLines(b)) : Next
                WriteFile(f, out)
            Case "EXPORT"
                Dim sb As New StringBuilder("Begin Map" & vbCrLf)
                For Each a In Actors
                    sb.Append("Begin Actor Class=" & a.Cls & " Name=" & a.Name & vbCrLf)
                    For Each kv In a.Vals : sb.Append("    " & kv.Key & "=" & Q(kv.Value) & vbCrLf) : Next
                    sb.Append("End Actor" & vbCrLf)
                Next
                For i As Integer = 0 To Brushes.Count - 1
                    sb.Append("Begin Actor Class=Brush Name=Brush" & (i + 1) & vbCrLf & "    CsgOper=CSG_" & Brushes(i).Op & vbCrLf &
                              "    PolyFlags=" & Brushes(i).Flags & vbCrLf & "    Begin Brush Name=Model" & (i + 1) & vbCrLf)
                    sb.Append(PolyListT3D(Brushes(i).Polys)).Append("    End Brush" & vbCrLf & "End Actor" & vbCrLf)
                Next
                File.WriteAllText(f, sb.Append("End Map" & vbCrLf).ToString())
            Case "SAVEPOLYS" : File.WriteAllText(f, PolyListT3D(AllSurfs()))
        End Select
        ' MAP BRUSH GET/PUT, SELECT, SETBRUSH, SENDTO, GRID, ROTGRID, REBUILD, EDIT: logged only.
    End Sub

    Private Shared Sub EnsureLevelInfo()
        If LevelActor() Is Nothing AndAlso FindClass("LevelInfo") IsNot Nothing Then Actors.Insert(0, New Actor With {.Cls = "LevelInfo", .Name = NewActorName("LevelInfo")})
    End Sub

    Private Shared Sub BrushCmd(ByVal c As Cmd)
        Dim f As String = FixPath(c.A("FILE"))
        Select Case c.W(1)
            Case "SET" : BrushFromT3D(c.Body)
            Case "ADD"
                If c.W(2) <> "" Then Csg(StrConv(c.RW(2), VbStrConv.ProperCase), 0) Else Csg("Add", UNum(c.A("FLAGS")))
            Case "SUBTRACT" : Csg("Subtract", 0)
            Case "ADDMOVER"
                If Csg("Mover", 0) AndAlso FindClass("Mover") IsNot Nothing Then
                    Actors.ForEach(Sub(a) a.Sel = False)
                    Actors.Add(New Actor With {.Cls = "Mover", .Name = NewActorName("Mover"), .Sel = True})
                    Notify(EDC_SelActorChange)
                End If
            Case "SAVE" : WriteFile(f, BrushLines(CurBrush))
            Case "EXPORT" : File.WriteAllText(f, PolyListT3D(CurBrush.Polys))
            Case "LOAD", "IMPORT"
                If Not File.Exists(f) Then Note("can't find brush " & f) : Return
                Dim text As String = File.ReadAllText(f)
                If text.TrimStart().StartsWith("Begin", StringComparison.OrdinalIgnoreCase) Then
                    BrushFromT3D(text)
                Else
                    ReadLines(Lines(text))
                End If
            Case "MIRROR"
                Dim ax As Integer = "XYZ".IndexOf(c.W(2))
                If ax < 0 Then Return
                For Each p In CurBrush.Polys
                    For Each v In p.V : v(ax) = -v(ax) : Next
                    p.V.Reverse()
                Next
        End Select
        ' FROM INTERSECTION/DEINTERSECTION, MOVETO, ROTATETO, ROTATEREL, SCALE, APPLYTRANSFORM: logged only.
    End Sub

    Private Shared Sub BrushFromT3D(ByVal text As String)
        Dim acts As New List(Of Actor), brs As New List(Of Brush), loose As New List(Of Poly)
        ParseT3D(text, acts, brs, loose)
        For Each b In brs : loose.AddRange(b.Polys) : Next
        CurBrush = New Brush With {.Op = "Builder", .Polys = loose}
    End Sub

    ''' <summary>Copies the current brush into the map; its polygons become the map's surfaces.</summary>
    Private Shared Function Csg(ByVal op As String, ByVal flags As UInteger) As Boolean
        If CurBrush.Polys.Count = 0 Then Note("the current brush is empty") : Return False
        ' No CSG is computed here, unlike the engine. Each polygon of the current brush is copied
        ' whole and never clipped against other brushes, so overlapping and subtractive brushes
        ' leave all their faces in the surface list.
        Dim b As New Brush With {.Op = op, .Flags = flags}
        For Each p In CurBrush.Polys
            Dim n As Poly = p.Copy()
            If n.Tex = "" Then n.Tex = CurTex
            n.Flags = n.Flags Or flags
            n.Sel = False
            b.Polys.Add(n)
        Next
        Brushes.Add(b)
        Notify(EDC_MapChange)
        Return True
    End Function

    Private Shared Function PolyListT3D(ByVal polys As List(Of Poly)) As String
        Dim sb As New StringBuilder("    Begin PolyList" & vbCrLf)
        For Each p In polys
            sb.Append("        Begin Polygon" & Pair("Item", p.Item) & Pair("Texture", p.Tex) & If(p.Flags <> 0, " Flags=" & p.Flags, "") & vbCrLf)
            For Each v In p.V
                sb.Append("            Vertex   " & String.Join(",", Array.ConvertAll(v, Function(x) Math.Round(x, 6).ToString("+00000.000000;-00000.000000", Inv))) & vbCrLf)
            Next
            sb.Append("        End Polygon" & vbCrLf)
        Next
        Return sb.Append("    End PolyList" & vbCrLf).ToString()
    End Function

    ''' <summary>Reads actors (Key=Value lines), brush actors (their polygons) and loose polygons.
    ''' Vertices may be "Vertex x, y, z" or "Vertex X=x Y=y Z=z".</summary>
    Private Shared Sub ParseT3D(ByVal text As String, ByVal acts As List(Of Actor), ByVal brs As List(Of Brush), ByVal loose As List(Of Poly))
        Dim act As Actor = Nothing, actPolys As New List(Of Poly), p As Poly = Nothing
        For Each raw In Lines(text)
            Dim line As String = raw.Trim(), up As String = line.ToUpperInvariant()
            If up.StartsWith("BEGIN ACTOR") Then
                Dim c As New Cmd(line)
                act = New Actor With {.Cls = c.A("CLASS"), .Name = c.A("NAME")}
                actPolys = New List(Of Poly)
            ElseIf up.StartsWith("END ACTOR") AndAlso act IsNot Nothing Then
                If actPolys.Count > 0 Then
                    Dim op As String = If(act.Vals.ContainsKey("CsgOper"), act.Vals("CsgOper"), "CSG_Add")
                    If op.StartsWith("CSG_", StringComparison.OrdinalIgnoreCase) Then op = op.Substring(4)
                    If IsKindOf(act.Cls, "Mover") Then op = "Mover"
                    brs.Add(New Brush With {.Op = op, .Flags = UNum(If(act.Vals.ContainsKey("PolyFlags"), act.Vals("PolyFlags"), "0")), .Polys = actPolys})
                End If
                If Not Eq(act.Cls, "Brush") Then acts.Add(act)
                act = Nothing
            ElseIf up.StartsWith("BEGIN POLYGON") Then
                Dim c As New Cmd(line)
                p = New Poly With {.Tex = c.A("TEXTURE"), .Item = c.A("ITEM"), .Flags = UNum(c.A("FLAGS"))}
            ElseIf up.StartsWith("VERTEX") AndAlso p IsNot Nothing Then
                Dim s As String = line.Substring(6).Replace(",", " ")
                For Each k In {"X=", "Y=", "Z=", "x=", "y=", "z="} : s = s.Replace(k, " ") : Next
                Dim n As String() = s.Split(New Char() {" "c, ChrW(9)}, StringSplitOptions.RemoveEmptyEntries)
                If n.Length >= 3 Then p.V.Add(New Double() {Num(n(0)), Num(n(1)), Num(n(2))})
            ElseIf up.StartsWith("END POLYGON") AndAlso p IsNot Nothing Then
                If act IsNot Nothing Then actPolys.Add(p) Else loose.Add(p)
                p = Nothing
            ElseIf act IsNot Nothing AndAlso p Is Nothing AndAlso line.IndexOf("="c) > 0 AndAlso Not up.StartsWith("BEGIN") AndAlso Not up.StartsWith("END") Then
                act.Vals(line.Substring(0, line.IndexOf("="c)).Trim()) = Unq(line.Substring(line.IndexOf("="c) + 1))
            End If
        Next
    End Sub

    Private Shared Function AllSurfs() As List(Of Poly)
        Dim l As New List(Of Poly)
        For Each b In Brushes : l.AddRange(b.Polys) : Next
        Return l
    End Function

    Private Shared Function Normal(ByVal p As Poly) As Double()
        Dim n As Double() = {0, 0, 0}
        For i As Integer = 0 To p.V.Count - 1
            Dim a As Double() = p.V(i), b As Double() = p.V((i + 1) Mod p.V.Count)
            n(0) += (a(1) - b(1)) * (a(2) + b(2)) : n(1) += (a(2) - b(2)) * (a(0) + b(0)) : n(2) += (a(0) - b(0)) * (a(1) + b(1))
        Next
        Dim len As Double = Math.Sqrt(n(0) * n(0) + n(1) * n(1) + n(2) * n(2))
        Return If(len = 0, n, New Double() {n(0) / len, n(1) / len, n(2) / len})
    End Function

    Private Shared Function VKey(ByVal v As Double()) As String
        Return D(Math.Round(v(0), 3)) & "," & D(Math.Round(v(1), 3)) & "," & D(Math.Round(v(2), 3))
    End Function

    Private Shared Function PlaneKey(ByVal p As Poly) As String
        Dim n As Double() = Normal(p)
        Return VKey(n) & "/" & If(p.V.Count > 0, D(Math.Round(n(0) * p.V(0)(0) + n(1) * p.V(0)(1) + n(2) * p.V(0)(2), 2)), "0")
    End Function

    Private Shared Sub PolyCmd(ByVal c As Cmd)
        Dim surfs As List(Of Poly) = AllSurfs(), sel As List(Of Poly) = surfs.FindAll(Function(p) p.Sel)
        Select Case c.W(1)
            Case "SELECT"
                Select Case c.W(2)
                    Case "ALL" : surfs.ForEach(Sub(p) p.Sel = True)
                    Case "NONE" : surfs.ForEach(Sub(p) p.Sel = False)
                    Case "REVERSE" : surfs.ForEach(Sub(p) p.Sel = Not p.Sel)
                    Case "MATCHING"
                        For Each b In Brushes
                            For Each p In b.Polys
                                Dim q As Poly = p
                                Select Case c.W(3)
                                    Case "TEXTURE" : p.Sel = p.Sel OrElse sel.Exists(Function(s) Eq(s.Tex, q.Tex))
                                    Case "ITEMS" : p.Sel = p.Sel OrElse sel.Exists(Function(s) Eq(s.Item, q.Item))
                                    Case "BRUSH", "GROUPS" : p.Sel = p.Sel OrElse sel.Exists(Function(s) b.Polys.Contains(s))
                                End Select
                            Next
                        Next
                    ' ADJACENT and MEMORY: logged only (no adjacency data).
                End Select
                Notify(EDC_SelPolyChange)
            Case "SET"
                For Each p In sel
                    If c.Has("SETFLAGS") OrElse c.Has("CLEARFLAGS") Then p.Flags = (p.Flags And Not UNum(c.A("CLEARFLAGS"))) Or UNum(c.A("SETFLAGS"))
                    If c.Has("TEXTURE") Then p.Tex = If(Eq(c.A("TEXTURE"), "None"), "", c.A("TEXTURE"))
                    If c.Has("ITEM") Then p.Item = c.A("ITEM")
                Next
            ' TEXPAN, TEXSCALE, TEXMULT, TEXALIGN: logged only (nothing is drawn).
        End Select
    End Sub

    Private Shared Function PolyQuery(ByVal item As String) As String
        Dim sel As List(Of Poly) = AllSurfs().FindAll(Function(p) p.Sel)
        Dim lights As List(Of Actor) = Actors.FindAll(Function(a) IsKindOf(a.Cls, "Light"))
        Dim dyn As Integer = lights.FindAll(Function(a) Eq(ActorVal(a, "Moving"), "True")).Count
        Select Case item
            Case "NUMSELECTED" : Return CStr(sel.Count)
            Case "SELECTEDSETFLAGS", "SELECTEDCLEARFLAGS"
                If sel.Count = 0 Then Return "0"
                Dim acc As UInteger = UInteger.MaxValue
                For Each p In sel : acc = acc And If(item = "SELECTEDSETFLAGS", p.Flags, Not p.Flags) : Next
                Return acc.ToString(Inv)
            Case "DYNAMICLIGHTS" : Return CStr(dyn)
            Case "STATICLIGHTS" : Return CStr(lights.Count - dyn)
            ' MESHELS, MESHSIZE: only a lighting build has them.
        End Select
        Return ""
    End Function

    Private Shared Function ActorVal(ByVal a As Actor, ByVal name As String) As String
        Dim kv = ActorPairs(a).Find(Function(x) Eq(x.Key.Name, name))
        Return If(kv.Key Is Nothing, "", kv.Value)
    End Function

    Private Shared Function Stats(ByVal topic As String, ByVal item As String) As String
        Dim surfs As List(Of Poly) = AllSurfs(), np As Integer = surfs.Count, nb As Integer = Brushes.Count
        Dim pts As New HashSet(Of String), norms As New HashSet(Of String), planes As New HashSet(Of String), sides As Integer = 0
        Dim lo As Double() = {0, 0, 0}, hi As Double() = {0, 0, 0}, first As Boolean = True
        For Each p In surfs
            sides += p.V.Count
            norms.Add(VKey(Normal(p))) : planes.Add(PlaneKey(p))
            For Each v In p.V
                pts.Add(VKey(v))
                For ax As Integer = 0 To 2
                    lo(ax) = If(first, v(ax), Math.Min(lo(ax), v(ax))) : hi(ax) = If(first, v(ax), Math.Max(hi(ax), v(ax)))
                Next
                first = False
            Next
        Next
        Dim adds As Integer = Brushes.FindAll(Function(b) Eq(b.Op, "Add") AndAlso b.Flags = 0).Count
        Dim subs As Integer = Brushes.FindAll(Function(b) Eq(b.Op, "Subtract")).Count
        Dim lights As Integer = Actors.FindAll(Function(a) IsKindOf(a.Cls, "Light")).Count
        Select Case topic & " " & item
            Case "MAP BRUSHES" : Return CStr(nb)
            Case "MAP ADD" : Return CStr(adds)
            Case "MAP SUBTRACT" : Return CStr(subs)
            Case "MAP SPECIAL" : Return CStr(nb - adds - subs)
            Case "MAP AVGPOLYS" : Return If(nb = 0, 0.0, np / nb).ToString("0.0", Inv)
            ' BSP POLYS gives the plain count of brush polygons here. In the engine this figure
            ' comes from a BSP build, which can split polygons, so the two counts need not match.
            Case "MAP TOTALPOLYS", "BSP POLYS" : Return CStr(np)
            Case "MAP POINTS" : Return CStr(pts.Count)
            Case "MAP VECTORS" : Return CStr(norms.Count)
            Case "MAP SIDES" : Return CStr(sides)
            Case "MAP BOUNDS" : Return D(hi(0) - lo(0)) & "x" & D(hi(1) - lo(1)) & "x" & D(hi(2) - lo(2))
            Case "MAP ZONES" : Return CStr(1 + Actors.FindAll(Function(a) IsKindOf(a.Cls, "Area")).Count)
            Case "MAP PLANES" : Return CStr(planes.Count)
            Case "LIGHT COUNT" : Return CStr(lights)
            ' The other BSP and LIGHT figures (nodes, depths, branches, coplanars, fronts, backs, leaves;
            ' meshes, mesh points, cache, sizes, meters): only a BSP or lighting build has them.
        End Select
        Return ""
    End Function

    Private Shared Sub LevelCmd(ByVal c As Cmd)
        Dim out As New List(Of String)
        If c.W(1) = "VALIDATE" Then
            Dim errs As Integer = 0, warns As Integer = 0
            For Each a In Actors
                If FindClass(a.Cls) Is Nothing Then out.Add("Error: " & a.Name & ": class " & a.Cls & " not found") : errs += 1
                If Actors.FindAll(Function(x) Eq(x.Name, a.Name)).Count > 1 Then out.Add("Error: name " & a.Name & " is used more than once") : errs += 1
            Next
            If LevelActor() Is Nothing Then out.Add("Error: no LevelInfo") : errs += 1
            If Not Actors.Exists(Function(a) IsKindOf(a.Cls, "PlayerStart")) Then out.Add("Warning: no PlayerStart") : warns += 1
            If Not Brushes.Exists(Function(b) Eq(b.Op, "Subtract")) Then out.Add("Warning: no subtractive brush, the level is solid") : warns += 1
            For Each p In AllSurfs()
                If p.Tex <> "" AndAlso FindRes("Texture", p.Tex) Is Nothing Then out.Add("Warning: surface texture " & p.Tex & " not found") : warns += 1
            Next
            out.Add(Actors.Count & " actors, " & Brushes.Count & " brushes: " & errs & " error(s), " & warns & " warning(s)")
        ElseIf c.W(1) = "LINKS" Then
            For Each a In Actors
                Dim ev As String = ActorVal(a, "Signal")
                If ev = "" OrElse Eq(ev, "None") Then Continue For
                Dim targets As List(Of String) = Actors.FindAll(Function(x) Eq(ActorVal(x, "Label"), ev)).ConvertAll(Function(x) x.Name)
                out.Add(a.Name & " -> " & ev & ": " & If(targets.Count = 0, "(no actor has this label)", String.Join(", ", targets)))
            Next
            If out.Count = 0 Then out.Add("No links in the level")
        Else
            Return
        End If
        Texts("Results") = String.Join(vbCrLf, out)
    End Sub
End Class
