' Stand-in for the engine's editor DLL: textures, palettes, fonts, sounds, music and meshes; their
' packages, groups, families and sets; import/export (PCX written on texture export); resource queries.
Partial Public Class UnInterfaceWrapper
    ''' <summary>The package of what is made or imported without one.</summary>
    Private Const LoosePackage As String = "Loose"

    Private Shared ReadOnly ArrayDefs As String()() = {New String() {"Textures", "Texture"}, New String() {"Sounds", "Sound"},
        New String() {"Music", "Music"}, New String() {"Meshes", "Mesh"}, New String() {"Palettes", "Palette"},
        New String() {"Fonts", "Font"}, New String() {"Classes", "Class"}}

    Private Shared Function NormKind(ByVal k As String) As String
        Select Case If(k, "").ToUpperInvariant()
            Case "TEXTURE", "TEX" : Return "Texture"
            Case "SOUND", "AUDIO" : Return "Sound"
            Case "MUSIC" : Return "Music"
            Case "MESH", "MESHMAP" : Return "Mesh"
            Case "PALETTE" : Return "Palette"
            Case "FONT" : Return "Font"
            Case "CLASS" : Return "Class"
        End Select
        Return k
    End Function

    Private Shared Function OfKind(ByVal kind As String) As List(Of Res)
        kind = NormKind(kind)
        Return Resources.FindAll(Function(r) r.Kind = kind)
    End Function

    Private Shared Function FindRes(ByVal kind As String, ByVal name As String) As Res
        kind = NormKind(kind)
        Return Resources.Find(Function(r) r.Kind = kind AndAlso Eq(r.Name, name))
    End Function

    ''' <summary>Adds a resource; one of the same kind and name is replaced in its place.</summary>
    Private Shared Sub AddRes(ByVal r As Res)
        Dim i As Integer = Resources.FindIndex(Function(x) x.Kind = r.Kind AndAlso Eq(x.Name, r.Name))
        If i >= 0 Then Resources(i) = r Else Resources.Add(r)
    End Sub

    Private Shared Sub KillRes(ByVal kind As String, ByVal name As String)
        Dim r As Res = FindRes(kind, name)
        If r Is Nothing Then Return
        Resources.Remove(r)
        If r.Kind = "Texture" AndAlso Eq(CurTex, r.Name) Then CurTex = "" : Notify(EDC_CurTexChange)
    End Sub

    Private Shared Sub SetCurTex(ByVal name As String)
        CurTex = name
        Notify(EDC_CurTexChange)
    End Sub

    Private Shared Function Info(ByVal r As Res) As String
        Select Case r.Kind
            Case "Texture", "Font" : Return r.W & "x" & r.H
            Case "Music" : Return r.Ext
            Case "Mesh" : Return CStr(r.Seqs.Count)
        End Select
        Return r.Package
    End Function

    ''' <summary>{type, name, info} of each resource of a kind (classes included).</summary>
    Private Shared Function Items(ByVal kind As String) As List(Of String())
        If kind = "Class" Then Return Classes.ConvertAll(Function(k) New String() {"Class", k.Name, k.Package})
        Return OfKind(kind).ConvertAll(Function(r) New String() {If(kind = "Mesh", "MeshMap", kind), r.Name, Info(r)})
    End Function

    ''' <summary>Numbered entries {id, type, name, array id}: the arrays first (1..7), then each array's items.</summary>
    Private Shared Function Numbered() As List(Of String())
        Dim l As New List(Of String()), id As Integer = ArrayDefs.Length
        For i As Integer = 0 To ArrayDefs.Length - 1 : l.Add(New String() {CStr(i + 1), "Array", ArrayDefs(i)(0), "0"}) : Next
        For i As Integer = 0 To ArrayDefs.Length - 1
            For Each it In Items(ArrayDefs(i)(1))
                id += 1 : l.Add(New String() {CStr(id), it(0), it(1), CStr(i + 1)})
            Next
        Next
        Return l
    End Function

    Private Shared Function SaveList(ByVal file As String, ByVal rs As List(Of Res), ByVal what As String) As Boolean
        If rs.Count = 0 Then Note("nothing to save for " & what) : Return False
        Dim out As New List(Of String)
        For Each r In rs : out.AddRange(ResLines(r)) : Next
        WriteFile(file, out)
        Return True
    End Function

    Private Shared Sub ResCmd(ByVal c As Cmd)
        Dim kind As String = NormKind(If(c.A("TYPE") <> "", c.A("TYPE"), "Texture"))
        Select Case c.W(1)
            Case "QUERY"
                Dim all As List(Of String()) = Numbered()
                If c.Has("TYPE") Then
                    ' Type form: "<id>   <name> |" (readers drop 8 characters in front and 2 at the end).
                    Dim lab As String = If(kind = "Mesh", "MeshMap", kind)
                    SetCursor("RES QUERYRES", all.FindAll(Function(e) e(1) = lab).ConvertAll(Function(e) CInt(e(0)).ToString("00000") & "   " & e(2) & " |"))
                    Return
                End If
                Dim parent As String = If(c.W(2) = "ROOT", "0", If(c.Has("ID"), CStr(CInt(Num(c.A("ID")))), ""))
                If c.W(2) <> "ALL" Then all = all.FindAll(Function(e) e(3) = parent)
                SetCursor("RES QUERYRES", all.ConvertAll(Function(e) CInt(e(0)).ToString("00000") & "  " & e(1) & " " & e(2)))
            Case "IMPORT"
                If kind = "Texture" Then ImportTexture(c) Else ImportData(kind, c)
            Case "EXPORT" : ExportRes(kind, c.A("NAME"), c.A("FILE"))
            Case "KILL" : KillRes(kind, c.A("NAME"))
            Case "LOAD" : LoadFile(c.A("FILE"))
            Case "SAVEPACKAGE"
                Dim pk As String = c.A("PACKAGE"), out As New List(Of String)
                For Each k In Classes.FindAll(Function(x) Eq(x.Package, pk)) : out.AddRange(ClassLines(k)) : Next
                For Each r In Resources.FindAll(Function(x) Eq(x.Package, pk)) : out.AddRange(ResLines(r)) : Next
                If pk = "" OrElse out.Count = 0 Then Note("nothing in package '" & pk & "'") : Return
                WriteFile(c.A("FILE"), out)
        End Select
    End Sub

    Private Shared Sub TexCmd(ByVal c As Cmd)
        Dim name As String = c.A("NAME")
        Select Case c.W(0) & " " & c.W(1)
            Case "TEXTURE IMPORT" : ImportTexture(c)
            Case "TEXTURE NEW"
                If name = "" Then Return
                AddRes(New Res With {.Kind = "Texture", .Name = name, .Package = If(c.Any("PACKAGE", "FAMILY", "SET") <> "", c.Any("PACKAGE", "FAMILY", "SET"), LoosePackage),
                       .Group = c.A("GROUP"), .Family = c.A("FAMILY"), .TSet = c.A("SET"),
                       .W = Math.Max(1, CInt(Num(c.A("USIZE"), 256))), .H = Math.Max(1, CInt(Num(c.A("VSIZE"), 256)))})
                SetCurTex(name)
            Case "TEXTURE KILL" : KillRes("Texture", name)
            Case "TEXTURE EXPORT" : ExportRes("Texture", name, c.A("FILE"))
            Case "TEXTURE QUERY" : SetCursor("TEX QUERYFAM", Distinct(OfKind("Texture").ConvertAll(Function(x) x.Family)))
            Case "TEXTURE LOADFAMILY", "TEXTURE LOADSET" : LoadFile(c.A("FILE"))
            Case "TEXTURE SAVEFAMILY", "TEXTURE SAVESET"
                Dim fam As Boolean = c.W(1) = "SAVEFAMILY", key As String = If(fam, c.A("FAMILY"), c.A("SET"))
                SaveList(c.A("FILE"), OfKind("Texture").FindAll(Function(x) If(fam, x.Family, x.TSet) <> "" AndAlso (c.W(2) = "ALL" OrElse Eq(If(fam, x.Family, x.TSet), key))), key)
            Case "PALETTE IMPORT"
                Dim pal As Byte() = Nothing
                If ReadImage(FixPath(c.A("FILE")), pal) Is Nothing Then Return
                AddRes(New Res With {.Kind = "Palette", .Name = If(name <> "", name, Path.GetFileNameWithoutExtension(FixPath(c.A("FILE")))), .Package = LoosePackage, .Data = pal})
            Case "FONT IMPORT"
                Dim pal As Byte() = Nothing, wh As Integer() = ReadImage(FixPath(c.A("FILE")), pal)
                If wh Is Nothing Then Return
                AddRes(New Res With {.Kind = "Font", .Name = If(name <> "", name, Path.GetFileNameWithoutExtension(FixPath(c.A("FILE")))),
                       .Package = If(c.A("PACKAGE") <> "", c.A("PACKAGE"), LoosePackage), .W = wh(0), .H = wh(1), .Data = pal})
            Case "FONT BUILD"
                Dim t As Res = FindRes("Texture", c.A("TEXTURE"))
                If t Is Nothing Then Note("no texture " & c.A("TEXTURE")) : Return
                AddRes(New Res With {.Kind = "Font", .Name = t.Name, .Package = t.Package, .W = t.W, .H = t.H, .Data = t.Data})
        End Select
        ' TEXTURE CLEAR: logged only (no pixels are kept).
    End Sub

    Private Shared Sub ImportTexture(ByVal c As Cmd)
        Dim f As String = FixPath(c.A("FILE")), name As String = c.A("NAME"), pal As Byte() = Nothing
        If name = "" Then name = Path.GetFileNameWithoutExtension(f).Replace(" ", "_")
        Dim wh As Integer() = ReadImage(f, pal)
        If wh Is Nothing Then Return
        Dim old As Res = FindRes("Texture", name), pr As Res = FindRes("Palette", c.A("PALETTE"))
        ' Only the image's size and palette are kept, not its pixels, so a later export of this
        ' texture cannot give back the imported picture, unlike the engine, which stores the
        ' texture's pixels.
        Dim r As New Res With {.Kind = "Texture", .Name = name, .W = wh(0), .H = wh(1), .Data = If(pr IsNot Nothing, pr.Data, pal)}
        r.Package = If(c.Any("PACKAGE", "FAMILY", "SET") <> "", c.Any("PACKAGE", "FAMILY", "SET"), If(old?.Package, LoosePackage))
        r.Group = If(c.Has("GROUP"), c.A("GROUP"), If(old?.Group, ""))
        r.Family = If(c.Has("FAMILY"), c.A("FAMILY"), If(old?.Family, ""))
        r.TSet = If(c.Has("SET"), c.A("SET"), If(old?.TSet, ""))
        AddRes(r)
        SetCurTex(name)
    End Sub

    Private Shared Sub ImportData(ByVal kind As String, ByVal c As Cmd)
        Dim f As String = FixPath(c.A("FILE")), name As String = c.A("NAME")
        If Not File.Exists(f) Then Note("can't find file " & f) : Return
        If name = "" Then name = Path.GetFileNameWithoutExtension(f).Replace(" ", "_")
        Dim old As Res = FindRes(kind, name)
        Dim r As New Res With {.Kind = kind, .Name = name, .Data = File.ReadAllBytes(f), .Ext = Path.GetExtension(f).TrimStart("."c).ToLowerInvariant()}
        r.Package = If(c.Any("PACKAGE", "FAMILY") <> "", c.Any("PACKAGE", "FAMILY"), If(old?.Package, If(kind = "Music", name, LoosePackage)))
        r.Group = If(c.Has("GROUP"), c.A("GROUP"), If(old?.Group, ""))
        r.Family = If(c.Has("FAMILY"), c.A("FAMILY"), If(old?.Family, ""))
        AddRes(r)
    End Sub

    Private Shared Sub ExportRes(ByVal kind As String, ByVal name As String, ByVal file As String)
        Dim r As Res = FindRes(kind, name)
        If r Is Nothing Then Note("no " & kind & " " & name) : Return
        file = FixPath(file)
        Select Case r.Kind
            Case "Texture", "Font" : WritePcx(file, r)
            Case "Sound", "Music" : IO.File.WriteAllBytes(file, If(r.Data, New Byte() {}))
            Case Else : Note("can't export " & kind)
        End Select
    End Sub

    Private Shared Sub AudioCmd(ByVal c As Cmd)
        Dim name As String = c.A("NAME")
        Select Case c.W(1)
            Case "QUERY"
                If c.Has("FAMILY") Then
                    SetCursor("AUDIO QUERYAUDIO", OfKind("Sound").FindAll(Function(r) Eq(r.Family, c.A("FAMILY"))).ConvertAll(Function(r) r.Name))
                Else
                    SetCursor("AUDIO QUERYFAM", Distinct(OfKind("Sound").ConvertAll(Function(r) r.Family)))
                End If
            Case "IMPORT" : ImportData("Sound", c)
            Case "EXPORT" : ExportRes("Sound", name, c.A("FILE"))
            Case "KILL" : KillRes("Sound", name)
            Case "LOADFAMILY" : LoadFile(c.A("FILE"))
            Case "SAVEFAMILY" : SaveList(c.A("FILE"), OfKind("Sound").FindAll(Function(r) Eq(r.Family, name) OrElse Eq(r.Package, name)), name)
        End Select
        ' TEST, PLAY, EDIT, TESTOFF: logged only.
    End Sub

    Private Shared Sub MusicCmd(ByVal c As Cmd)
        Dim name As String = c.A("NAME")
        Select Case c.W(1)
            Case "QUERY" : SetCursor("MUSIC QUERYMUSIC", OfKind("Music").ConvertAll(Function(r) r.Name))
            Case "IMPORT" : ImportData("Music", c)
            Case "EXPORT" : ExportRes("Music", name, c.A("FILE"))
            Case "KILL" : KillRes("Music", name)
            Case "LOAD" : LoadFile(c.A("FILE"))
            Case "SAVE" : SaveList(c.A("FILE"), OfKind("Music").FindAll(Function(r) c.W(2) = "ALL" OrElse Eq(r.Name, name)), name)
        End Select
        ' PLAY: logged only.
    End Sub

    Private Shared Sub MeshCmd(ByVal c As Cmd)
        Dim name As String = c.Any("MESHMAP", "SPRITE", "MESH"), r As Res = FindRes("Mesh", name)
        Select Case c.W(0) & " " & c.W(1)
            Case "MESH IMPORT"
                If name = "" Then Return
                For Each f In {c.A("ANIVFILE"), c.A("DATAFILE")}
                    If f <> "" AndAlso Not File.Exists(FixPath(f)) Then Note("can't find file " & f & "; mesh kept without geometry")
                Next
                AddRes(New Res With {.Kind = "Mesh", .Name = name, .Package = If(c.A("PACKAGE") <> "", c.A("PACKAGE"), LoosePackage)})
            Case "MESH SEQUENCE"
                If r IsNot Nothing Then r.Seqs.Add(New String() {c.A("SEQ"), CStr(CInt(Num(c.A("STARTFRAME")))), CStr(CInt(Num(c.A("NUMFRAMES"))))})
            Case "MESHMAP NEW"
                Dim src As Res = FindRes("Mesh", c.A("MESH"))
                If r Is Nothing AndAlso name <> "" Then
                    r = New Res With {.Kind = "Mesh", .Name = name, .Package = If(src?.Package, LoosePackage)}
                    If src IsNot Nothing Then r.Seqs.AddRange(src.Seqs)
                    AddRes(r)
                End If
        End Select
        ' ORIGIN, NOTIFY, SCALE, SETTEXTURE and MESHSPRITE: logged only (nothing is drawn).
    End Sub

    Private Shared Function ResQuery(ByVal topic As String, ByVal c As Cmd) As String
        Dim kind As String = NormKind(c.Any("CLASS", "TYPE"))
        Select Case c.W(0)
            Case "PACKAGES"
                If kind = "Class" Then Return String.Join(",", Distinct(Classes.ConvertAll(Function(k) k.Package)))
                Return String.Join(",", Distinct(OfKind(kind).ConvertAll(Function(r) r.Package)))
            Case "GROUPS"
                Dim pk As String = c.A("PACKAGE")
                Return String.Join(",", Distinct(OfKind(kind).FindAll(Function(r) pk = "" OrElse pk = "(All)" OrElse Eq(r.Package, pk)).ConvertAll(Function(r) r.Group)))
            Case "DELETE"
                KillRes(kind, c.A("NAME"))
            Case "QUERY"
                If c.Has("NAME") Then
                    ' Tree form: "Type Name|info" entries.
                    If Not Eq(c.A("TYPE"), "Array") Then Return ""
                    If Eq(c.A("NAME"), "Root") OrElse Eq(c.A("NAME"), "Array") Then
                        Return String.Join(",", Array.ConvertAll(ArrayDefs, Function(a) "Array " & a(0) & "|" & Items(a(1)).Count))
                    End If
                    Dim def As String() = Array.Find(ArrayDefs, Function(a) Eq(a(0), c.A("NAME")))
                    If def Is Nothing Then Return ""
                    Return String.Join(",", Items(def(1)).ConvertAll(Function(e) e(0) & " " & e(1) & "|" & e(2)))
                End If
                Dim pk As String = c.A("PACKAGE"), gr As String = c.A("GROUP")
                If kind = "Class" Then Return String.Join(" ", Classes.FindAll(Function(k) pk = "" OrElse Eq(k.Package, pk)).ConvertAll(Function(k) k.Name))
                Return String.Join(" ", OfKind(kind).FindAll(Function(r) (pk = "" OrElse pk = "(All)" OrElse Eq(r.Package, pk)) AndAlso (gr = "" OrElse Eq(r.Group, gr))).ConvertAll(Function(r) r.Name))
        End Select
        Return ""
    End Function

    Private Shared Function MeshQuery(ByVal c As Cmd) As String
        Dim r As Res = FindRes("Mesh", c.A("NAME"))
        Select Case c.W(0)
            Case "NUMANIMSEQS" : Return If(r Is Nothing, "0", CStr(r.Seqs.Count))
            Case "ANIMSEQ"
                Dim i As Integer = CInt(Num(c.A("NUM"), -1))
                If r Is Nothing OrElse i < 0 OrElse i >= r.Seqs.Count Then Return ""
                Dim s As String() = r.Seqs(i)
                Return s(0) & " Num=" & i & " Start=" & s(1) & " Len=" & Math.Min(999, Math.Max(0, CInt(s(2)))).ToString("000")
        End Select
        Return ""
    End Function

    ''' <summary>Width and height from a PCX (and its 256-colour palette) or BMP header; Nothing if unreadable.</summary>
    Private Shared Function ReadImage(ByVal f As String, ByRef pal As Byte()) As Integer()
        If Not File.Exists(f) Then Note("can't find file " & f) : Return Nothing
        Dim b As Byte() = File.ReadAllBytes(f)
        If b.Length >= 128 AndAlso b(0) = 10 Then
            If b(3) = 8 AndAlso b.Length >= 128 + 769 AndAlso b(b.Length - 769) = 12 Then
                pal = New Byte(767) {}
                Array.Copy(b, b.Length - 768, pal, 0, 768)
            End If
            Return New Integer() {BitConverter.ToUInt16(b, 8) - BitConverter.ToUInt16(b, 4) + 1, BitConverter.ToUInt16(b, 10) - BitConverter.ToUInt16(b, 6) + 1}
        End If
        If b.Length >= 26 AndAlso b(0) = AscW("B"c) AndAlso b(1) = AscW("M"c) Then Return New Integer() {Math.Abs(BitConverter.ToInt32(b, 18)), Math.Abs(BitConverter.ToInt32(b, 22))}
        Note("not a PCX or BMP file: " & f)
        Return Nothing
    End Function

    ''' <summary>Writes an 8-bit run-length PCX of the texture's size in one plain colour (index 0; no pixels
    ''' are kept), with the texture's palette or a grey ramp.</summary>
    Private Shared Sub WritePcx(ByVal file As String, ByVal r As Res)
        Dim w As Integer = Math.Min(4096, Math.Max(1, r.W)), h As Integer = Math.Min(4096, Math.Max(1, r.H))
        Dim bpl As Integer = w + (w Mod 2)
        Using fs As New FileStream(file, FileMode.Create), bw As New BinaryWriter(fs)
            Dim hdr(127) As Byte
            hdr(0) = 10 : hdr(1) = 5 : hdr(2) = 1 : hdr(3) = 8 : hdr(65) = 1 : hdr(68) = 1
            BitConverter.GetBytes(CUShort(w - 1)).CopyTo(hdr, 8)
            BitConverter.GetBytes(CUShort(h - 1)).CopyTo(hdr, 10)
            BitConverter.GetBytes(CUShort(72)).CopyTo(hdr, 12)
            BitConverter.GetBytes(CUShort(72)).CopyTo(hdr, 14)
            BitConverter.GetBytes(CUShort(bpl)).CopyTo(hdr, 66)
            bw.Write(hdr)
            For y As Integer = 0 To h - 1
                Dim left As Integer = bpl
                While left > 0
                    Dim n As Integer = Math.Min(63, left)
                    bw.Write(New Byte() {CByte(&HC0 Or n), 0})
                    left -= n
                End While
            Next
            bw.Write(CByte(12))
            If r.Data IsNot Nothing AndAlso r.Data.Length = 768 Then
                bw.Write(r.Data)
            Else
                For i As Integer = 0 To 255 : bw.Write(New Byte() {CByte(i), CByte(i), CByte(i)}) : Next
            End If
        End Using
    End Sub
End Class
