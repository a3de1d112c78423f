''' <summary>Specifies user interface modes.</summary>
Public Enum EMode
    ''' <summary>
    ''' EDC_None and EDC_General both equal zero, and EDC_SelChange and EDC_SelActorChange both
    ''' equal &amp;H15, so a received value cannot tell these pairs apart.
    ''' </summary>
    CameraMove
    CameraZoom
    ActorAdd
    ActorMove
    BrushRotate
    BrushScale
End Enum

Public Enum ETexBrMode
    Families
    Sets
    Packages
End Enum

Public Enum EUnrealEdCallbacks
    EDC_None = &H0
    EDC_General = &H0
    EDC_Browse = &H1
    EDC_UseCurrent = &H2
    EDC_CurTexChange = &HA
    ''' <summary>
    ''' Having no value of its own, this takes the one after &amp;HA, that is &amp;HB.
    ''' </summary>
    EDC_CurClassChange
    EDC_SelPolyChange = &H14
    EDC_SelChange = &H15
    EDC_SelActorChange = &H15
    EDC_SelBrushChange = &H16
    EDC_RtClickTexture = &H17
    EDC_RtClickPoly = &H18
    EDC_RtClickActor = &H19
    EDC_RtClickWindow = &H1A
    EDC_RtClickWindowCanAdd = &H1B
    EDC_ModeChange = &H28
    EDC_BrushChange = &H29
    EDC_MapChange = &H2A
    EDC_ActorChange = &H2B
End Enum
