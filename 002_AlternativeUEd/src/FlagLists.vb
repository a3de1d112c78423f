''' <summary>
''' Pairs named flag constants with their numeric values in four lookup tables: view show flags,
''' render types, polygon flags and texture flags. Code elsewhere can use them to map between flag
''' names and values. The module's field initializers build each table once through FI, in the order
''' listed. The tables are public arrays shared by every caller.
''' </summary>
Public Module FlagLists
    Public Structure FlagInfo
        Public Name As String
        Public Value As ULong
    End Structure

    ''' <summary>
    ''' Value arrives as a String and is parsed with CULng, so each constant argument is converted
    ''' to text and back. A non-numeric or negative string would throw while the tables are being
    ''' initialized.
    ''' </summary>
    Private Function FI(ByVal name As String, ByVal value As String) As FlagInfo
        FI.Name = name : FI.Value = CULng(value)
    End Function

    Public ShowFlags As FlagInfo() = {FI("SHOW_FRAME", SHOW_FRAME), FI("SHOW_ACTOR_RADII", SHOW_ACTOR_RADII), FI("SHOW_BACKDROP", SHOW_BACKDROP), _
        FI("SHOW_ACTORS", SHOW_ACTORS), FI("SHOW_COORDS", SHOW_COORDS), FI("SHOW_ACTOR_MARKERS", SHOW_ACTOR_MARKERS), FI("SHOW_BRUSH", SHOW_BRUSH), _
        FI("SHOW_STANDARD_VIEW", SHOW_STANDARD_VIEW), FI("SHOW_MENU", SHOW_MENU), FI("SHOW_AS_CHILD", SHOW_AS_CHILD), FI("SHOW_MOVINGBRUSHES", SHOW_MOVINGBRUSHES), _
        FI("SHOW_ACTVIEW", SHOW_ACTVIEW), FI("SHOW_NOBUTTONS", SHOW_NOBUTTONS), FI("SHOW_REALTIME", SHOW_REALTIME), FI("SHOW_NOCAPTURE", SHOW_NOCAPTURE)}


    Public RenderTypes As FlagInfo() = {FI("REN_HIDE", REN_HIDE), FI("REN_WIRE", REN_WIRE), FI("REN_POLYS", REN_POLYS), FI("REN_POLYCUTS", REN_POLYCUTS), _
        FI("REN_DYNLIGHT", REN_DYNLIGHT), FI("REN_PLAINTEX", REN_PLAINTEX), FI("REN_ORTHXY", REN_ORTHXY), FI("REN_ORTHXZ", REN_ORTHXZ), _
        FI("REN_ORTHYZ", REN_ORTHYZ), FI("REN_TEXVIEW", REN_TEXVIEW), FI("REN_TEXBROWSER", REN_TEXBROWSER), FI("REN_MESHVIEW", REN_MESHVIEW), _
        FI("REN_MESHBROWSER", REN_MESHBROWSER)}

    Public PolyFlags As FlagInfo() = {FI("PF_INVISIBLE", PF_INVISIBLE), FI("PF_MASKED", PF_MASKED), FI("PF_TRANSPARENT", PF_TRANSPARENT), FI("PF_NOTSOLID", PF_NOTSOLID), _
        FI("PF_ENVIRONMENT", PF_ENVIRONMENT), FI("PF_SEMISOLID", PF_SEMISOLID), FI("PF_HURT", PF_HURT), FI("PF_FAKE_BACKDROP", PF_FAKE_BACKDROP), _
        FI("PF_TWO_SIDED", PF_TWO_SIDED), FI("PF_AUTOUPAN", PF_AUTOUPAN), FI("PF_AUTOVPAN", PF_AUTOVPAN), FI("PF_NOSMOOTH", PF_NOSMOOTH), _
        FI("PF_BIGWAVY", PF_BIGWAVY), FI("PF_SMALLWAVY", PF_SMALLWAVY), FI("PF_GHOST", PF_GHOST), FI("PF_FARCEILING", PF_FARCEILING), _
        FI("PF_BLUR", PF_BLUR), FI("PF_HIGH_LEDGE", PF_HIGH_LEDGE), FI("PF_GLOW", PF_GLOW), FI("PF_ZONE_PORTAL", PF_ZONE_PORTAL), FI("PF_DIRTY", PF_DIRTY), _
        FI("PF_SPECIALLIT", PF_SPECIALLIT)}

    ''' <summary>
    ''' The TF_ names keep their mixed case exactly as written, unlike the all-caps names in the
    ''' other tables.
    ''' </summary>
    Public TexFlags As FlagInfo() = {FI("TF_NoTile", TF_NoTile), FI("TF_BumpMap", TF_BumpMap), FI("TF_Blur", TF_Blur)}
End Module
