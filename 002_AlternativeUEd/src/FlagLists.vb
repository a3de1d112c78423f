Public Module FlagLists
    Public Structure FlagInfo
        Public Name As String
        Public Value As ULong
    End Structure

    ''' <summary>
    ''' Integer arguments become String here and CULng parses them back; a negative or non-numeric
    ''' value throws when the module initializes.
    ''' </summary>
    Private Function FI(ByVal name As String, ByVal value As String) As FlagInfo
        FI.Name = name : FI.Value = CULng(value)
    End Function

    ''' <summary>
    ''' Each value is one bit, so several flags can be ORed into one mask.
    ''' </summary>
    Public ShowFlags As FlagInfo() = {FI("SHOW_FRAME", 1), FI("SHOW_ACTOR_RADII", 2), FI("SHOW_BACKDROP", 4), _
        FI("SHOW_ACTORS", 8), FI("SHOW_COORDS", 16), FI("SHOW_ACTOR_MARKERS", 32), FI("SHOW_BRUSH", 64), _
        FI("SHOW_STANDARD_VIEW", 128), FI("SHOW_MENU", 256), FI("SHOW_AS_CHILD", 512), FI("SHOW_MOVINGBRUSHES", 1024), _
        FI("SHOW_ACTVIEW", 4096), FI("SHOW_NOBUTTONS", 8192), FI("SHOW_REALTIME", 16384), FI("SHOW_NOCAPTURE", 32768)}


    ''' <summary>
    ''' These are mode numbers, not bits: REN_POLYS is 3, which overlaps REN_WIRE's 1, so compare by
    ''' equality.
    ''' </summary>
    Public RenderTypes As FlagInfo() = {FI("REN_HIDE", 0), FI("REN_WIRE", 1), FI("REN_POLYS", 3), FI("REN_POLYCUTS", 4), _
        FI("REN_DYNLIGHT", 5), FI("REN_PLAINTEX", 6), FI("REN_ORTHXY", 13), FI("REN_ORTHXZ", 14), _
        FI("REN_ORTHYZ", 15), FI("REN_TEXVIEW", 16), FI("REN_TEXBROWSER", 17), FI("REN_MESHVIEW", 18), _
        FI("REN_MESHBROWSER", 19)}

    ''' <summary>
    ''' Single bits, not in value order; PF_SPECIALLIT (1048576) comes last.
    ''' </summary>
    Public PolyFlags As FlagInfo() = {FI("PF_INVISIBLE", 1L), FI("PF_MASKED", 2L), FI("PF_TRANSPARENT", 4L), FI("PF_NOTSOLID", 8L), _
        FI("PF_ENVIRONMENT", 16L), FI("PF_SEMISOLID", 32L), FI("PF_HURT", 64L), FI("PF_FAKE_BACKDROP", 128L), _
        FI("PF_TWO_SIDED", 256L), FI("PF_AUTOUPAN", 512L), FI("PF_AUTOVPAN", 1024L), FI("PF_NOSMOOTH", 2048L), _
        FI("PF_BIGWAVY", 4096L), FI("PF_SMALLWAVY", 8192L), FI("PF_GHOST", 16384L), FI("PF_FARCEILING", 131072), _
        FI("PF_BLUR", 262144), FI("PF_HIGH_LEDGE", 524288), FI("PF_GLOW", 2097152), FI("PF_ZONE_PORTAL", 67108864), FI("PF_DIRTY", 134217728), _
        FI("PF_SPECIALLIT", 1048576)}

    Public TexFlags As FlagInfo() = {FI("TF_NoTile", 1), FI("TF_BumpMap", 2), FI("TF_Blur", 4)}
End Module
