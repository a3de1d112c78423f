' Stand-in for the engine's editor DLL: classes (tree, packages, scripts, default properties), enums,
' actors and their properties, level info.
Partial Public Class UnInterfaceWrapper
    Private Shared Function FindClass(ByVal name As String) As UClass
        Return Classes.Find(Function(k) Eq(k.Name, name))
    End Function

    Private Shared Function Children(ByVal name As String) As List(Of UClass)
        Return Classes.FindAll(Function(k) Eq(k.Parent, name))
    End Function

    Private Shared Function IsKindOf(ByVal cls As String, ByVal base As String) As Boolean
        Dim k As UClass = FindClass(cls), n As Integer = 0
        While k IsNot Nothing AndAlso n < 200
            If Eq(k.Name, base) Then Return True
            k = FindClass(k.Parent) : n += 1
        End While
        Return False
    End Function

    ''' <summary>The class and its ancestors' properties, ancestors first; a class's own line replaces an inherited one.</summary>
    Private Shared Function ClassProps(ByVal cls As String) As List(Of PropDef)
        Dim chain As New List(Of UClass), k As UClass = FindClass(cls)
        While k IsNot Nothing AndAlso chain.Count < 200
            chain.Insert(0, k) : k = FindClass(k.Parent)
        End While
        Dim res As New List(Of PropDef)
        For Each kk In chain
            For Each p In kk.Props
                Dim i As Integer = res.FindIndex(Function(x) Eq(x.Name, p.Name))
                If i >= 0 Then res(i) = p Else res.Add(p)
            Next
        Next
        Return res
    End Function

    Private Shared Function ClassQuery(ByVal c As Cmd) As String
        Dim k As UClass = FindClass(c.A("NAME"))
        Select Case c.W(0)
            Case "EXISTS" : Return If(k IsNot Nothing, "1", "0")
            Case "PACKAGE"
                k = FindClass(c.Any("CLASS", "NAME"))
                Return If(k IsNot Nothing, k.Package, "")
            Case "QUERY"
                If Not c.Has("PARENT") Then Return ""
                Return String.Join(",", SubList(c.A("PARENT")).ConvertAll(Function(x) x.Name & If(Children(x.Name).Count > 0, "*", "") & "|" & x.Package))
        End Select
        Return ""
    End Function

    ''' <summary>Children of a class; "Root" (when no class has that name) gives the classes without a parent.</summary>
    Private Shared Function SubList(ByVal parent As String) As List(Of UClass)
        If Eq(parent, "Root") AndAlso FindClass("Root") Is Nothing Then parent = ""
        Return Children(parent)
    End Function

    Private Shared Sub SetCurClass(ByVal name As String)
        Dim k As UClass = FindClass(name)
        If k Is Nothing Then Note("no class " & name) : Return
        CurClass = k.Name
        Notify(EDC_CurClassChange)
    End Sub

    Private Shared Sub ClassCmd(ByVal c As Cmd)
        Dim name As String = c.Any("NAME", "CLASS")
        Select Case c.W(1)
            Case "QUERY"
                If c.W(2) = "ROOT" OrElse c.Has("ID") Then
                    ' Numbered form: "<id> <name>", the id being the class's place in the list.
                    Dim kids As List(Of UClass)
                    If c.W(2) = "ROOT" Then
                        kids = Children("")
                    Else
                        Dim id As Integer = CInt(Num(c.A("ID"), 0))
                        kids = If(id >= 1 AndAlso id <= Classes.Count, Children(Classes(id - 1).Name), New List(Of UClass))
                    End If
                    SetCursor("CLASS QUERYRES", kids.ConvertAll(Function(x) (Classes.IndexOf(x) + 1) & " " & x.Name))
                Else
                    SetCursor("CLASS QUERYRES", SubList(c.A("PARENT")).ConvertAll(Function(x) x.Name & If(Children(x.Name).Count > 0, "*", "")))
                End If
            Case "SET" : SetCurClass(name)
            Case "NEW"
                Dim par As UClass = FindClass(c.A("PARENT"))
                If FindClass(name) IsNot Nothing OrElse par Is Nothing OrElse name = "" Then Note("can't create class " & name) : Return
                Classes.Add(New UClass With {.Name = name, .Parent = par.Name, .Package = If(c.A("PACKAGE") <> "", c.A("PACKAGE"), par.Package),
                            .Script = "class " & name & " from " & par.Name & vbCrLf, .Dirty = True})
            Case "DELETE"
                Dim k As UClass = FindClass(name)
                If k Is Nothing Then Return
                If Children(k.Name).Count > 0 Then Note("class " & k.Name & " has subclasses; not deleted") : Return
                Classes.Remove(k)
                If Eq(CurClass, k.Name) Then CurClass = "" : Notify(EDC_CurClassChange)
            Case "SAVE", "SAVEBELOW"
                Dim k As UClass = FindClass(name)
                If k Is Nothing Then Note("no class " & name) : Return
                Dim todo As New List(Of UClass) From {k}, i As Integer = 0, out As New List(Of String)
                While i < todo.Count
                    out.AddRange(ClassLines(todo(i)))
                    If c.W(1) = "SAVEBELOW" Then todo.AddRange(Children(todo(i).Name))
                    i += 1
                End While
                WriteFile(c.A("FILE"), out)
            Case "LOAD" : LoadFile(c.A("FILE"))
        End Select
    End Sub

    ''' <summary>Nothing is compiled here: the results name the classes that a compile or make would take.</summary>
    Private Shared Sub ScriptCmd(ByVal c As Cmd)
        Dim todo As List(Of UClass)
        Select Case c.W(1)
            Case "COMPILE"
                Dim k As UClass = FindClass(c.Any("CLASS", "NAME"))
                If k Is Nothing Then Texts("ScriptError") = "Error, class " & c.Any("CLASS", "NAME") & " not found" : Return
                todo = New List(Of UClass) From {k}
            Case "MAKE"
                todo = If(c.W(2) = "ALL", New List(Of UClass)(Classes), Classes.FindAll(Function(x) x.Dirty))
            Case Else : Return
        End Select
        Note("scripts are not compiled here")
        For Each k In todo : k.Dirty = False : Next
        Dim what As String = If(todo.Count = 1, todo(0).Name, todo.Count & " classes")
        ' Whatever a script's text holds, this reply always reports no errors, while the engine's
        ' compiler would report the errors it finds.
        Texts("ScriptError") = "Compiled " & what & ", no errors"
        Texts("Results") = Texts("ScriptError")
    End Sub

    Private Shared Function FmtType(ByVal t As String) As String
        Dim i As Integer = t.IndexOf("."c)
        Return If(i < 0, t.ToUpperInvariant(), t.Substring(0, i).ToUpperInvariant() & t.Substring(i))
    End Function

    Private Shared Function FmtVal(ByVal t As String, ByVal v As String) As String
        Select Case t.ToUpperInvariant()
            Case "REAL", "FLOAT"
                Dim x As Double = Math.Round(Num(v), 6)
                If x = 0 Then x = 0.0
                Return x.ToString("+0.000000;-0.000000", Inv)
            Case "BOOLEAN", "BOOL" : Return If(Eq(v, "True") OrElse v = "1", "True", "False")
        End Select
        Return v
    End Function

    ''' <summary>Turns typed text into a stored value of the property's type (as the engine would parse it).</summary>
    Private Shared Function NormVal(ByVal t As String, ByVal v As String, ByVal old As String) As String
        v = Unq(v)
        Dim up As String = t.ToUpperInvariant()
        If up = "REAL" OrElse up = "FLOAT" Then Return D(Num(v))
        If up = "INT" OrElse up = "BYTE" Then Return CStr(CLng(Math.Truncate(Num(v))))
        If up = "BOOLEAN" OrElse up = "BOOL" Then
            If Array.Exists({"True", "1", "Yes", "On"}, Function(x) Eq(x, v)) Then Return "True"
            If Array.Exists({"False", "0", "No", "Off"}, Function(x) Eq(x, v)) Then Return "False"
            Return old
        End If
        If up.StartsWith("BYTE.") Then
            Dim items As String() = If(Enums.ContainsKey(t.Substring(5)), Enums(t.Substring(5)), "").Split(","c)
            Dim hit As String = Array.Find(items, Function(x) Eq(x, v))
            If hit IsNot Nothing Then Return hit
            Dim n As Double = Num(v, -1)
            Return If(n >= 0 AndAlso n < items.Length AndAlso n = Math.Floor(n), items(CInt(n)), old)
        End If
        Return v
    End Function

    ''' <summary>The property-line reply: "TYPE Name=Value" lines, CR LF after each.</summary>
    Private Shared Function PropText(ByVal l As List(Of KeyValuePair(Of PropDef, String)), ByVal cat As String) As String
        Dim sb As New StringBuilder
        For Each kv In l
            If cat = "" OrElse Eq(kv.Key.Cat, cat) Then sb.Append(FmtType(kv.Key.Type) & " " & kv.Key.Name & "=" & FmtVal(kv.Key.Type, kv.Value) & vbCrLf)
        Next
        Return sb.ToString()
    End Function

    Private Shared Function CatText(ByVal l As List(Of KeyValuePair(Of PropDef, String))) As String
        Dim cats As List(Of String) = Distinct(l.ConvertAll(Function(kv) kv.Key.Cat))
        cats.Sort(StringComparer.OrdinalIgnoreCase)
        Return String.Join(" ", cats)
    End Function

    Private Shared Function DefaultPairs(ByVal cls As String) As List(Of KeyValuePair(Of PropDef, String))
        Return ClassProps(cls).ConvertAll(Function(p) New KeyValuePair(Of PropDef, String)(p, p.Value))
    End Function

    Private Shared Function ActorPairs(ByVal a As Actor) As List(Of KeyValuePair(Of PropDef, String))
        Return ClassProps(a.Cls).ConvertAll(Function(p) New KeyValuePair(Of PropDef, String)(p, If(a.Vals.ContainsKey(p.Name), a.Vals(p.Name), p.Value)))
    End Function

    ''' <summary>Properties shared by all selected actors; a value that differs between them is left blank.</summary>
    Private Shared Function SelectedPairs() As List(Of KeyValuePair(Of PropDef, String))
        Dim sel As List(Of Actor) = Actors.FindAll(Function(a) a.Sel)
        If sel.Count = 0 Then Return New List(Of KeyValuePair(Of PropDef, String))
        Dim res As List(Of KeyValuePair(Of PropDef, String)) = ActorPairs(sel(0))
        For Each a In sel.GetRange(1, sel.Count - 1)
            Dim other As List(Of KeyValuePair(Of PropDef, String)) = ActorPairs(a)
            Dim merged As New List(Of KeyValuePair(Of PropDef, String))
            For Each kv In res
                Dim o As Integer = other.FindIndex(Function(x) Eq(x.Key.Name, kv.Key.Name))
                If o >= 0 Then merged.Add(New KeyValuePair(Of PropDef, String)(kv.Key, If(other(o).Value = kv.Value, kv.Value, "")))
            Next
            res = merged
        Next
        Return res
    End Function

    Private Shared Function LevelActor() As Actor
        Return Actors.Find(Function(a) IsKindOf(a.Cls, "LevelInfo"))
    End Function

    Private Shared Sub SetActorVal(ByVal a As Actor, ByVal name As String, ByVal v As String)
        Dim p As PropDef = ClassProps(a.Cls).Find(Function(x) Eq(x.Name, name))
        If p Is Nothing Then a.Vals(name) = Unq(v) : Return
        a.Vals(p.Name) = NormVal(p.Type, v, If(a.Vals.ContainsKey(p.Name), a.Vals(p.Name), p.Value))
    End Sub

    Private Shared Function ActorQuery(ByVal c As Cmd) As String
        Dim sel As List(Of Actor) = Actors.FindAll(Function(a) a.Sel)
        Select Case c.W(0)
            Case "NUMSELECTED" : Return CStr(sel.Count)
            Case "CLASSSELECTED"
                If sel.Count = 0 OrElse sel.Exists(Function(a) Not Eq(a.Cls, sel(0).Cls)) Then Return ""
                Return sel(0).Cls
            Case "ISKINDOF"
                Return If(sel.Count > 0 AndAlso sel.TrueForAll(Function(a) IsKindOf(a.Cls, c.A("CLASS"))), "1", "0")
            Case "PROPERTIES" : Return PropText(SelectedPairs(), c.A("CATEGORY"))
            Case "PROPCATS" : Return CatText(SelectedPairs())
            Case "LEVELPROPERTIES"
                Dim lv As Actor = LevelActor()
                Return If(lv Is Nothing, "", PropText(ActorPairs(lv), c.A("CATEGORY")))
            Case "DEFAULTPROPERTIES"
                If FindClass(c.A("CLASS")) Is Nothing Then Return ""
                Return PropText(DefaultPairs(c.A("CLASS")), c.A("CATEGORY"))
            Case "DEFAULTPROPCATS" : Return CatText(DefaultPairs(c.A("CLASS")))
        End Select
        Return ""
    End Function

    Private Shared Sub ActorSet(ByVal c As Cmd, ByVal value As String)
        Dim eqAt As Integer = value.IndexOf("="c)
        If eqAt <= 0 Then Return
        Dim name As String = value.Substring(0, eqAt).Trim(), v As String = value.Substring(eqAt + 1)
        Select Case c.W(0)
            Case "PROPERTIES"
                For Each a In Actors.FindAll(Function(x) x.Sel) : SetActorVal(a, name, v) : Next
            Case "LEVELPROPERTIES"
                If LevelActor() IsNot Nothing Then SetActorVal(LevelActor(), name, v)
            Case "DEFAULTPROPERTIES"
                Dim k As UClass = FindClass(c.A("CLASS"))
                If k Is Nothing Then Return
                Dim p As PropDef = ClassProps(k.Name).Find(Function(x) Eq(x.Name, name))
                If p Is Nothing Then Note("class " & k.Name & " has no property " & name) : Return
                Dim nv As New PropDef With {.Cat = p.Cat, .Type = p.Type, .Name = p.Name, .Value = NormVal(p.Type, v, p.Value)}
                ' A class's own line is replaced in its place, so the order of its properties stays.
                Dim i As Integer = k.Props.FindIndex(Function(x) Eq(x.Name, p.Name))
                If i >= 0 Then k.Props(i) = nv Else k.Props.Add(nv)
        End Select
    End Sub

    ''' <summary>Level field i (0 to 4): the i-th property that the LevelInfo class itself declares, or "" (also with no level actor, whose fields are kept in LevText).</summary>
    Private Shared Function LevField(ByVal item As String) As String
        Dim i As Integer = CInt(Num(item, -1)), k As UClass = FindClass("LevelInfo")
        If k Is Nothing OrElse LevelActor() Is Nothing OrElse i < 0 OrElse i > 4 OrElse i >= k.Props.Count Then Return ""
        Return k.Props(i).Name
    End Function

    ''' <summary>The five level fields of a level with no LevelInfo actor; MAP NEW, LOAD and IMPORT clear them.</summary>
    Private Shared ReadOnly LevText(4) As String

    Private Shared Function LevGet(ByVal item As String) As String
        Dim i As Integer = CInt(Num(item, -1)), f As String = LevField(item)
        If LevelActor() Is Nothing Then Return If(i >= 0 AndAlso i <= 4, LevText(i) & "", "")
        Return If(f = "", "", ActorVal(LevelActor(), f))
    End Function

    Private Shared Sub LevSet(ByVal item As String, ByVal value As String)
        Dim i As Integer = CInt(Num(item, -1)), f As String = LevField(item)
        If LevelActor() Is Nothing AndAlso i >= 0 AndAlso i <= 4 Then LevText(i) = value
        If f <> "" Then LevelActor().Vals(f) = value
    End Sub

    Private Shared Function NewActorName(ByVal cls As String) As String
        Dim n As Integer = 0
        While Actors.Exists(Function(a) Eq(a.Name, cls & n)) : n += 1 : End While
        Return cls & n
    End Function

    Private Shared Sub ActorCmd(ByVal c As Cmd)
        Select Case c.W(1)
            Case "SET"
                If c.Has("ADDCLASS") Then SetCurClass(c.A("ADDCLASS"))
            Case "SELECT"
                Select Case c.W(2)
                    Case "ALL" : Actors.ForEach(Sub(a) a.Sel = True)
                    Case "NONE" : Actors.ForEach(Sub(a) a.Sel = False)
                    Case "OFCLASS" : Actors.ForEach(Sub(a) a.Sel = Eq(a.Cls, c.A("CLASS")))
                End Select
                Notify(EDC_SelActorChange)
            Case "DELETE"
                Actors.RemoveAll(Function(a) a.Sel AndAlso Not IsKindOf(a.Cls, "LevelInfo"))
                Notify(EDC_SelActorChange)
            ' DUPLICATE, MOVETO: logged only.
        End Select
    End Sub
End Class
