' Stand-in for the engine's editor DLL: the world's data, the command parser, and the line-based
' world/package/map file format (read from world.txt beside the DLL, and written by the save commands).
'
' File format, one item a line ("#" starts a comment; KEY=value or KEY="value" pairs in any order):
'   class <Name> [Parent=<P>] [Package=<Pkg>]
'   prop <Class> <Category> <TYPE> <Name>=<Value>        (TYPE: REAL, INT, BOOLEAN, STRING, NAME, BYTE.<Enum>, ...)
'   script <Class>  ... lines ...  endscript
'   enum <Name> <Item1>,<Item2>,...
'   texture|sound|music|mesh|palette|font <Name> [Package=] [Group=] [Family=] [Set=] [Size=<W>x<H>] [Type=<ext>]
'   seq <Mesh> <Sequence> <StartFrame> <NumFrames>
'   data <Kind> <Name> <base64>                           (imported bytes: sound/music file, palette)
'   ed [CurClass=] [CurTex=]
'   actor <Class> <Name> [<Property>=<Value> ...] [Selected=True]
'   brush <Op> [Flags=] [Group=]                          (Op: Builder = the current brush; Add, Subtract, Mover, ...)
'   poly [Texture=] [Item=] [Flags=] [Selected=True] V=x,y,z;x,y,z;...
Friend Class PropDef
    Public Cat As String, Type As String, Name As String, Value As String
End Class

Friend Class UClass
    Public Name As String, Parent As String = "", Package As String = ""
    Public Script As String = ""
    Public Props As New List(Of PropDef)
    Public Dirty As Boolean
End Class

Friend Class Actor
    Public Cls As String, Name As String, Sel As Boolean
    Public Vals As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
End Class

Friend Class Poly
    Public V As New List(Of Double())
    Public Tex As String = "", Item As String = ""
    Public Flags As UInteger, Sel As Boolean
    Public Function Copy() As Poly
        Dim p As Poly = DirectCast(MemberwiseClone(), Poly)
        p.V = New List(Of Double())
        For Each pt In V : p.V.Add(CType(pt.Clone(), Double())) : Next
        Return p
    End Function
End Class

Friend Class Brush
    Public Op As String = "Add", Group As String = "", Flags As UInteger
    Public Polys As New List(Of Poly)
End Class

''' <summary>A resource: Texture, Sound, Music, Mesh, Palette or Font.</summary>
Friend Class Res
    Public Kind As String, Name As String, Package As String = "", Group As String = ""
    Public Family As String = "", TSet As String = "", Ext As String = ""
    Public W As Integer, H As Integer
    Public Data As Byte()
    Public Seqs As New List(Of String())      ' mesh sequences: name, start frame, frames
End Class

''' <summary>One command line: words (no "="), KEY=value pairs in order, and the text after the first line.</summary>
Friend Class Cmd
    Public Words As New List(Of String)
    Public Pairs As New List(Of KeyValuePair(Of String, String))
    Public Body As String = ""

    Public Sub New(ByVal text As String)
        If text Is Nothing Then text = ""
        Dim first As String = text
        Dim nl As Integer = text.IndexOfAny(New Char() {ChrW(13), ChrW(10)})
        If nl >= 0 Then
            first = text.Substring(0, nl)
            Body = text.Substring(nl).TrimStart(ChrW(13), ChrW(10))
        End If
        ' Tokens are runs of non-blanks, quoted stretches included; KEY=value splits at the first "=" outside quotes.
        For Each m As RegularExpressions.Match In RegularExpressions.Regex.Matches(first, "(?:""[^""]*""?|[^\s""]+)+")
            Dim kv As RegularExpressions.Match = RegularExpressions.Regex.Match(m.Value, "^([^=""]+)=(.*)$")
            If kv.Success Then
                Pairs.Add(New KeyValuePair(Of String, String)(kv.Groups(1).Value, H.Unq(kv.Groups(2).Value)))
            Else
                Words.Add(H.Unq(m.Value))
            End If
        Next
    End Sub

    ''' <summary>Word i in upper case, or "".</summary>
    Public Function W(ByVal i As Integer) As String
        Return If(i < Words.Count, Words(i).ToUpperInvariant(), "")
    End Function
    Public Function RW(ByVal i As Integer) As String
        Return If(i < Words.Count, Words(i), "")
    End Function
    Public Function Has(ByVal key As String) As Boolean
        Return Pairs.Exists(Function(p) H.Eq(p.Key, key))
    End Function
    ''' <summary>The value of the last KEY= pair, or "".</summary>
    Public Function A(ByVal key As String) As String
        Dim r As String = ""
        For Each p In Pairs
            If H.Eq(p.Key, key) Then r = p.Value
        Next
        Return r
    End Function
    ''' <summary>The first non-empty value among the keys.</summary>
    Public Function Any(ByVal ParamArray keys() As String) As String
        For Each k In keys
            If A(k) <> "" Then Return A(k)
        Next
        Return ""
    End Function
End Class

Friend Module H
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Function Eq(ByVal a As String, ByVal b As String) As Boolean
        Return String.Equals(If(a, ""), If(b, ""), StringComparison.OrdinalIgnoreCase)
    End Function
    Public Function Unq(ByVal s As String) As String
        s = If(s, "").Trim()
        If s.StartsWith("""") Then s = s.Substring(1)
        If s.EndsWith("""") Then s = s.Substring(0, s.Length - 1)
        Return s
    End Function
    Public Function Num(ByVal s As String, Optional ByVal def As Double = 0) As Double
        Dim v As Double
        If Double.TryParse(If(s, "").Trim(), NumberStyles.Float, Inv, v) Then Return v
        Return def
    End Function
    Public Function UNum(ByVal s As String) As UInteger
        Dim v As Decimal
        If Not Decimal.TryParse(If(s, "").Trim(), NumberStyles.Integer, Inv, v) Then Return 0
        Return CUInt(Decimal.Truncate(v) - Math.Floor(Decimal.Truncate(v) / 4294967296D) * 4294967296D)
    End Function
    Public Function D(ByVal v As Double) As String
        Return Math.Round(v, 6).ToString("0.######", Inv)
    End Function
    ''' <summary>Quotes a value for a file line when it is empty or holds spaces.</summary>
    Public Function Q(ByVal v As String) As String
        v = If(v, "").Replace("""", "'")
        If v = "" OrElse v.IndexOfAny(New Char() {" "c, ChrW(9)}) >= 0 Then Return """" & v & """"
        Return v
    End Function
    Public Function Pair(ByVal k As String, ByVal v As String) As String
        Return If(If(v, "") = "", "", " " & k & "=" & Q(v))
    End Function
    ''' <summary>Turns the program's backslash paths into this system's form.</summary>
    Public Function FixPath(ByVal p As String) As String
        If Path.DirectorySeparatorChar = "/"c Then p = If(p, "").Replace("\"c, "/"c)
        Return p
    End Function
    Public Function Lines(ByVal s As String) As String()
        Return If(s, "").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10))
    End Function
    Public Function Distinct(ByVal items As IEnumerable(Of String)) As List(Of String)
        Dim r As New List(Of String)
        For Each s In items
            If s <> "" AndAlso Not r.Exists(Function(x) Eq(x, s)) Then r.Add(s)
        Next
        Return r
    End Function
End Module
