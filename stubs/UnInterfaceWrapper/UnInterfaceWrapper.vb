' Stand-in for the engine's editor DLL: the four members the program calls, the state, the command
' dispatch, callbacks to the program's window, macros, and reading/writing the line-based files.
' It renders nothing; what it cannot do (cameras, lighting, paths, sound) it only logs.
Partial Public Class UnInterfaceWrapper
    Private Const EDC_CurTexChange As Integer = &HA, EDC_CurClassChange As Integer = &HB
    Private Const EDC_SelPolyChange As Integer = &H14, EDC_SelActorChange As Integer = &H15, EDC_MapChange As Integer = &H2A
    Private Const WM_CALLBACK As Integer = &H20

    Private Shared Loaded As Boolean
    Private Shared Classes As New List(Of UClass)
    Private Shared Enums As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private Shared Resources As New List(Of Res)
    Private Shared Actors As New List(Of Actor)
    Private Shared Brushes As New List(Of Brush)
    Private Shared CurBrush As New Brush With {.Op = "Builder"}
    Private Shared CurClass As String = "", CurTex As String = ""
    Private Shared AppHwnd As Integer, CbHwnd As Integer
    Private Shared Pending As New List(Of Integer), Depth As Integer, PlayDepth As Integer
    Private Shared Cursors As New Dictionary(Of String, Queue(Of String))(StringComparer.OrdinalIgnoreCase)
    Private Shared Texts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private Shared Macros As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
    Private Shared Recording As String = ""

    Public Shared Sub Init(ByVal hwndMain As Integer, ByVal hwndEdCallback As Integer)
        LoadWorld()
        CbHwnd = hwndEdCallback
    End Sub

    Public Shared Sub Exec(ByVal cmd As String)
        cmd = If(cmd, "")
        Console.WriteLine(OneLine(cmd))
        Guard(cmd, Function()
                       If Recording <> "" AndAlso New Cmd(cmd).W(0) <> "MACRO" Then Macros(Recording).Add(cmd)
                       Run(New Cmd(cmd))
                       Return ""
                   End Function)
    End Sub

    Public Shared Function GetProp(ByVal topic As String, ByVal item As String) As String
        Return Guard("GetProp " & topic & " " & item, Function() Query(If(topic, "").Trim(), If(item, "").Trim()))
    End Function

    Public Shared Sub SetProp(ByVal topic As String, ByVal item As String, ByVal value As String)
        topic = If(topic, "") : item = If(item, "") : value = If(value, "")
        Console.WriteLine(OneLine("SETPROP " & topic & " " & item & "=" & value))
        Guard("SetProp " & topic & " " & item, Function()
                                                   Store(topic.Trim(), item.Trim(), value)
                                                   Return ""
                                               End Function)
    End Sub

    ''' <summary>Runs a call: loads the world on first use, keeps errors in the engine (noted, answer ""),
    ''' and sends the callbacks once the outermost call is done, so the window reads a settled state.</summary>
    Private Shared Function Guard(ByVal what As String, ByVal f As Func(Of String)) As String
        If Not Loaded Then LoadWorld()
        Depth += 1
        Try
            Return If(f(), "")
        Catch ex As Exception
            Note("error in '" & OneLine(what) & "': " & ex.Message)
            Return ""
        Finally
            Depth -= 1
            If Depth = 0 Then
                Dim codes As New List(Of Integer)(Pending)
                Pending.Clear()
                For Each c In codes : SendCallback(c) : Next
            End If
        End Try
    End Function

    Private Shared Sub Notify(ByVal code As Integer)
        If Not Pending.Contains(code) Then Pending.Add(code)
    End Sub

    ''' <summary>Hands the code to the registered window's WndProc (no SendMessage under Mono).</summary>
    Private Shared Sub SendCallback(ByVal code As Integer)
        Dim hwnd As Integer = If(AppHwnd <> 0, AppHwnd, CbHwnd)
        If hwnd = 0 Then Return
        Dim ctl As Control = Control.FromHandle(New IntPtr(hwnd))
        If ctl Is Nothing Then Return
        Dim mi As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic,
                                                          Nothing, New Type() {GetType(Message).MakeByRefType()}, Nothing)
        Try
            mi.Invoke(ctl, New Object() {Message.Create(New IntPtr(hwnd), WM_CALLBACK, New IntPtr(code), IntPtr.Zero)})
        Catch ex As TargetInvocationException
            Note("callback " & code & " failed in the window: " & ex.InnerException.Message)
        End Try
    End Sub

    Private Shared Function OneLine(ByVal s As String) As String
        Return s.Replace(vbCrLf, "\n").Replace(vbCr, "\n").Replace(vbLf, "\n")
    End Function

    ''' <summary>The stand-in's own remarks go to standard error, keeping standard output one line a call.</summary>
    Private Shared Sub Note(ByVal s As String)
        Console.Error.WriteLine("[engine stand-in] " & s)
    End Sub

    Private Shared Sub SetCursor(ByVal key As String, ByVal entries As IEnumerable(Of String))
        Cursors(key) = New Queue(Of String)(entries)
    End Sub

    Private Shared Function Poll(ByVal key As String) As String
        Dim q As Queue(Of String) = Nothing
        If Cursors.TryGetValue(key, q) AndAlso q.Count > 0 Then Return q.Dequeue()
        Return ""
    End Function

    Private Shared Sub LoadWorld()
        Classes.Clear() : Enums.Clear() : Resources.Clear() : Actors.Clear() : Brushes.Clear()
        CurBrush = New Brush With {.Op = "Builder"}
        CurClass = "" : CurTex = "" : AppHwnd = 0 : CbHwnd = 0 : Recording = ""
        Pending.Clear() : Cursors.Clear() : Texts.Clear() : Macros.Clear()
        Loaded = True
        Dim f As String = Path.Combine(Path.GetDirectoryName(GetType(UnInterfaceWrapper).Assembly.Location), "world.txt")
        If File.Exists(f) Then ReadLines(File.ReadAllLines(f)) Else Note("no world file at " & f)
    End Sub

    Private Shared Sub Run(ByVal c As Cmd)
        Select Case c.W(0)
            Case "APP"
                If c.W(1) = "SET" AndAlso c.Has("HWND") Then AppHwnd = CInt(Num(c.A("HWND")))
            Case "MAP" : MapCmd(c)
            Case "BRUSH" : BrushCmd(c)
            Case "ACTOR" : ActorCmd(c)
            Case "POLY" : PolyCmd(c)
            Case "CLASS" : ClassCmd(c)
            Case "SCRIPT" : ScriptCmd(c)
            Case "LEVEL" : LevelCmd(c)
            Case "TEXTURE", "PALETTE", "FONT" : TexCmd(c)
            Case "RES", "RESOURCE", "OBJ" : ResCmd(c)
            Case "AUDIO" : AudioCmd(c)
            Case "MUSIC" : MusicCmd(c)
            Case "MESH", "MESHMAP", "MESHSPRITE" : MeshCmd(c)
            Case "MACRO" : MacroCmd(c)
            Case "DELETE"
                If c.Has("CLASS") Then KillRes(c.A("CLASS"), c.Any("OBJECT", "NAME"))
            Case Else
                ' CAMERA, MODE, REND, CUTAWAY, PATHS, BSP, LIGHT, TRANSACTION, EDIT, DUPLICATE, LAUNCH, EXIT: logged only.
        End Select
    End Sub

    Private Shared ReadOnly Reserved As String() = {"Results", "ScriptError"}

    Private Shared Function Query(ByVal topic As String, ByVal item As String) As String
        Dim t As String = topic.ToUpperInvariant(), it As String = item.ToUpperInvariant()
        If it = "QUERYRES" OrElse it = "QUERYFAM" OrElse it = "QUERYAUDIO" OrElse it = "QUERYMUSIC" Then
            If t = "RESOURCE" Then t = "RES"
            If t = "TEXTURE" Then t = "TEX"
            Return Poll(t & " " & it)
        End If
        Dim c As New Cmd(item)
        Select Case t
            Case "ED"
                ' Nothing is drawn, so the texture browser has nothing to scroll.
                Return If(it = "CURCLASS", CurClass, If(it = "CURTEX", CurTex, If(it = "LASTSCROLL", "0", "")))
            Case "TEXT", "SCRIPT"
                If Array.Exists(Reserved, Function(r) Eq(r, item)) Then Return If(Texts.ContainsKey(item), Texts(item), "")
                Dim k As UClass = FindClass(item)
                If k IsNot Nothing Then Return String.Join(vbCrLf, Lines(k.Script))
            Case "CLASS" : Return ClassQuery(c)
            Case "ACTOR" : Return ActorQuery(c)
            Case "ENUM" : Return If(Enums.ContainsKey(item), Enums(item), "")
            Case "LEV" : Return LevGet(item)
            Case "POLYS", "POLY" : Return PolyQuery(it)
            Case "MAP", "BSP", "LIGHT" : Return Stats(t, it)
            Case "TEXTURE"
                If c.W(0) = "SIZE" Then
                    Dim r As Res = FindRes("Texture", c.Any("TEXTURE", "NAME"))
                    If r IsNot Nothing Then Return r.W & "," & r.H
                End If
            Case "ARRAY"
                If it = "TEXTURESETS" Then Return String.Join(",", Distinct(OfKind("Texture").ConvertAll(Function(r) r.TSet)))
            Case "OBJ", "RES", "RESOURCE" : Return ResQuery(t, c)
            Case "MESH" : Return MeshQuery(c)
            Case "MUSIC"
                If c.W(0) = "FILETYPE" Then
                    Dim r As Res = FindRes("Music", c.Any("NAME", "PACKAGE"))
                    If r IsNot Nothing Then Return r.Ext
                End If
        End Select
        Return ""
    End Function

    Private Shared Sub Store(ByVal topic As String, ByVal item As String, ByVal value As String)
        Select Case topic.ToUpperInvariant()
            Case "TEXT", "SCRIPT"
                If Array.Exists(Reserved, Function(r) Eq(r, item)) Then Texts(item) = value : Return
                Dim k As UClass = FindClass(item)
                If k IsNot Nothing AndAlso k.Script <> String.Join(vbCrLf, Lines(value)) Then
                    k.Script = String.Join(vbCrLf, Lines(value))
                    k.Dirty = True
                End If
            Case "ACTOR" : ActorSet(New Cmd(item), value)
            Case "LEV" : LevSet(item, value)
        End Select
    End Sub

    Private Shared Sub MacroCmd(ByVal c As Cmd)
        Dim name As String = c.A("NAME")
        Select Case c.W(1)
            Case "RECORD"
                Recording = If(name = "", "Macro", name)
                Macros(Recording) = New List(Of String)
            Case "ENDRECORD" : Recording = ""
            Case "SAVE"
                If Not Macros.ContainsKey(name) Then Note("no macro " & name) : Return
                Dim out As New List(Of String)
                For Each m In Macros(name)
                    Dim ls As String() = Lines(m)
                    out.Add(ls(0))
                    For i As Integer = 1 To ls.Length - 1 : out.Add("| " & ls(i)) : Next
                Next
                File.WriteAllLines(FixPath(c.A("FILE")), out)
            Case "LOAD"
                Dim f As String = FixPath(c.A("FILE"))
                If Not File.Exists(f) Then Note("no macro file " & f) : Return
                Dim l As New List(Of String)
                For Each ln In File.ReadAllLines(f)
                    If ln.StartsWith("|") AndAlso l.Count > 0 Then
                        l(l.Count - 1) &= vbCrLf & ln.Substring(If(ln.StartsWith("| "), 2, 1))
                    ElseIf ln.Trim() <> "" Then
                        l.Add(ln)
                    End If
                Next
                Macros(If(name = "", "Macro", name)) = l
            Case "PLAY"
                If Not Macros.ContainsKey(name) OrElse PlayDepth > 8 Then Return
                PlayDepth += 1
                Try
                    For Each m In New List(Of String)(Macros(name)) : Exec(m) : Next
                Finally
                    PlayDepth -= 1
                End Try
        End Select
    End Sub

    Private Shared Sub ReadLines(ByVal lines As IEnumerable(Of String))
        Dim b As Brush = Nothing, scr As UClass = Nothing, sb As New StringBuilder
        For Each raw In lines
            If scr IsNot Nothing Then
                If Eq(raw.Trim(), "endscript") Then
                    scr.Script = sb.ToString().TrimEnd() & vbCrLf
                    scr = Nothing
                Else
                    sb.Append(raw).Append(vbCrLf)
                End If
                Continue For
            End If
            If raw.Trim() = "" OrElse raw.TrimStart().StartsWith("#") Then Continue For
            Dim c As New Cmd(raw.Trim()), name As String = c.RW(1)
            Select Case c.W(0)
                Case "CLASS"
                    Dim k As UClass = FindClass(name)
                    If k Is Nothing Then k = New UClass With {.Name = name} : Classes.Add(k) Else k.Props.Clear()
                    If c.Has("PARENT") AndAlso Not IsKindOf(c.A("PARENT"), name) Then k.Parent = c.A("PARENT")
                    If c.Has("PACKAGE") Then k.Package = c.A("PACKAGE")
                Case "PROP"
                    Dim k As UClass = FindClass(name)
                    If k IsNot Nothing AndAlso c.Pairs.Count > 0 Then
                        k.Props.RemoveAll(Function(p) Eq(p.Name, c.Pairs(0).Key))
                        k.Props.Add(New PropDef With {.Cat = c.RW(2), .Type = c.RW(3), .Name = c.Pairs(0).Key, .Value = c.Pairs(0).Value})
                    End If
                Case "SCRIPT"
                    scr = FindClass(name)
                    If scr Is Nothing Then scr = New UClass With {.Name = name} : Classes.Add(scr)
                    sb.Clear()
                Case "ENUM" : Enums(name) = c.RW(2)
                Case "TEXTURE", "SOUND", "MUSIC", "MESH", "PALETTE", "FONT"
                    Dim r As New Res With {.Kind = NormKind(c.W(0)), .Name = name, .Package = c.A("PACKAGE"), .Group = c.A("GROUP"),
                                           .Family = c.A("FAMILY"), .TSet = c.A("SET"), .Ext = c.A("TYPE")}
                    Dim sz As String() = c.A("SIZE").Split("x"c, "X"c)
                    If sz.Length = 2 Then r.W = CInt(Num(sz(0))) : r.H = CInt(Num(sz(1)))
                    AddRes(r)
                Case "SEQ"
                    Dim r As Res = FindRes("Mesh", name)
                    If r IsNot Nothing Then r.Seqs.Add(New String() {c.RW(2), CStr(CInt(Num(c.RW(3)))), CStr(CInt(Num(c.RW(4))))})
                Case "DATA"
                    Dim parts As String() = raw.Trim().Split(" "c), r As Res = FindRes(c.RW(1), c.RW(2))
                    If r IsNot Nothing AndAlso parts.Length = 4 Then r.Data = Convert.FromBase64String(parts(3))
                Case "ED"
                    If c.Has("CURCLASS") Then CurClass = c.A("CURCLASS")
                    If c.Has("CURTEX") Then CurTex = c.A("CURTEX")
                Case "ACTOR"
                    Dim a As New Actor With {.Cls = name, .Name = c.RW(2)}
                    For Each p In c.Pairs
                        If Eq(p.Key, "Selected") Then a.Sel = Eq(p.Value, "True") Else a.Vals(p.Key) = p.Value
                    Next
                    Actors.Add(a)
                Case "BRUSH"
                    b = New Brush With {.Op = If(name = "", "Add", name), .Flags = UNum(c.A("FLAGS")), .Group = c.A("GROUP")}
                    If Eq(b.Op, "Builder") Then CurBrush = b Else Brushes.Add(b)
                Case "POLY"
                    If b Is Nothing Then Continue For
                    Dim p As New Poly With {.Tex = c.A("TEXTURE"), .Item = c.A("ITEM"), .Flags = UNum(c.A("FLAGS")), .Sel = Eq(c.A("SELECTED"), "True")}
                    For Each v In c.A("V").Split(";"c)
                        Dim xyz As String() = v.Split(","c)
                        If xyz.Length = 3 Then p.V.Add(New Double() {Num(xyz(0)), Num(xyz(1)), Num(xyz(2))})
                    Next
                    b.Polys.Add(p)
            End Select
        Next
    End Sub

    Private Shared Function LoadFile(ByVal file As String) As Boolean
        file = FixPath(file)
        If Not IO.File.Exists(file) Then Note("can't find file " & file) : Return False
        ReadLines(IO.File.ReadAllLines(file))
        Return True
    End Function

    Private Shared Sub WriteFile(ByVal file As String, ByVal lines As List(Of String))
        lines.Insert(0, "# written by the engine stand-in")
        IO.File.WriteAllLines(FixPath(file), lines)
    End Sub

    Private Shared Function ClassLines(ByVal k As UClass) As List(Of String)
        Dim l As New List(Of String) From {"class " & k.Name & Pair("Parent", k.Parent) & Pair("Package", k.Package)}
        For Each p In k.Props
            l.Add("prop " & k.Name & " " & p.Cat & " " & p.Type & " " & p.Name & "=" & Q(p.Value))
        Next
        l.Add("script " & k.Name)
        l.AddRange(Lines(k.Script.TrimEnd()))
        l.Add("endscript")
        Return l
    End Function

    Private Shared Function ResLines(ByVal r As Res) As List(Of String)
        Dim l As New List(Of String) From {r.Kind.ToLowerInvariant() & " " & r.Name & Pair("Package", r.Package) & Pair("Group", r.Group) &
            Pair("Family", r.Family) & Pair("Set", r.TSet) & If(r.W > 0, " Size=" & r.W & "x" & r.H, "") & Pair("Type", r.Ext)}
        For Each s In r.Seqs : l.Add("seq " & r.Name & " " & String.Join(" ", s)) : Next
        If r.Data IsNot Nothing Then l.Add("data " & r.Kind & " " & r.Name & " " & Convert.ToBase64String(r.Data))
        Return l
    End Function

    Private Shared Function BrushLines(ByVal b As Brush) As List(Of String)
        Dim l As New List(Of String) From {"brush " & b.Op & If(b.Flags <> 0, " Flags=" & b.Flags, "") & Pair("Group", b.Group)}
        For Each p In b.Polys
            Dim vs As New List(Of String)
            For Each v In p.V : vs.Add(D(v(0)) & "," & D(v(1)) & "," & D(v(2))) : Next
            l.Add("poly" & Pair("Texture", p.Tex) & Pair("Item", p.Item) & If(p.Flags <> 0, " Flags=" & p.Flags, "") &
                  If(p.Sel, " Selected=True", "") & " V=" & String.Join(";", vs))
        Next
        Return l
    End Function

    Private Shared Function ActorLine(ByVal a As Actor) As String
        Dim s As New StringBuilder("actor " & a.Cls & " " & a.Name)
        For Each kv In a.Vals : s.Append(" " & kv.Key & "=" & Q(kv.Value)) : Next
        If a.Sel Then s.Append(" Selected=True")
        Return s.ToString()
    End Function
End Class
