' Holds shared editor state and startup logic for an editor front end that drives a native editor
' DLL through text commands. Startup has two phases: Init1 loads settings, the DLL and brush
' builders and hands the DLL a window handle, and Init2 runs once the engine is up to set grids,
' backups and log visibility and to open a map. Map loads go through MapLoad so that MapChanged
' can store the path and rebuild the class tree. Built brushes reach the engine through
' BrushWasBuilt and SetBrush. It also produces defaultproperties text listing only a class's
' defaults that differ from its parent's.
Imports System.Text
Imports BrushBuilderBase

Public Module EdModule

    ''' <summary>
    ''' Raised only through RaiseEdCallback, which lets other code forward a callback number to
    ''' every subscriber.
    ''' </summary>
    Public Event OnEdCallback(ByVal num As EUnrealEdCallbacks)

    Public Enum TriBool
        [False]
        [True]
        Unknown
    End Enum

    Public Const Version As String = "5"

    ''' <summary>
    ''' Each polygon flag is a single bit, so a surface's flag word is built with Or and tested with
    ''' And; for example PF_MASKED Or PF_TWO_SIDED gives 2 + 256 = 258.
    ''' </summary>
    Public Const PF_INVISIBLE As Long = 1
    Public Const PF_MASKED As Long = 2
    Public Const PF_TRANSPARENT As Long = 4
    Public Const PF_NOTSOLID As Long = 8
    Public Const PF_ENVIRONMENT As Long = 16
    Public Const PF_SEMISOLID As Long = 32
    Public Const PF_HURT As Long = 64
    Public Const PF_FAKE_BACKDROP As Long = 128
    Public Const PF_TWO_SIDED As Long = 256
    Public Const PF_AUTOUPAN As Long = 512
    Public Const PF_AUTOVPAN As Long = 1024
    Public Const PF_NOSMOOTH As Long = 2048
    Public Const PF_BIGWAVY As Long = 4096
    Public Const PF_SMALLWAVY As Long = 8192
    Public Const PF_GHOST As Long = 16384
    Public Const PF_FARCEILING As Integer = 131072
    Public Const PF_BLUR As Integer = 262144
    Public Const PF_HIGH_LEDGE As Integer = 524288
    Public Const PF_GLOW As Integer = 2097152
    Public Const PF_ZONE_PORTAL As Integer = 67108864
    Public Const PF_DIRTY As Integer = 134217728
    Public Const PF_SPECIALLIT As Integer = 1048576

    Public Const TF_NoTile As Integer = 1
    Public Const TF_BumpMap As Integer = 2
    Public Const TF_Blur As Integer = 4

    Public Const SHOW_FRAME As Integer = &H1 '  Show actor frames and brushes.
    Public Const SHOW_ACTOR_RADII As Integer = &H2 '  Show collision radii around actors.
    Public Const SHOW_BACKDROP As Integer = &H4 '  Show backdrop large-scale map.
    Public Const SHOW_ACTORS As Integer = &H8 '  Show all actors or wireframe actors.
    Public Const SHOW_COORDS As Integer = &H10 '  Show compass showing axes.
    Public Const SHOW_ACTOR_MARKERS As Integer = &H20 '  Show actor location markers.
    Public Const SHOW_BRUSH As Integer = &H40 '  Show brush polys when in vert edit mode.
    Public Const SHOW_STANDARD_VIEW As Integer = &H80 '  Show standard view info in corner of viewport.
    Public Const SHOW_MENU As Integer = &H100 '  Show viewport's menu button in UWindow client.
    Public Const SHOW_AS_CHILD As Integer = &H200 '  Viewport window is a MDI child.
    Public Const SHOW_MOVINGBRUSHES As Integer = &H400 '  Show moving brushes when they are moving.
    Public Const SHOW_ACTVIEW As Integer = &H1000 '  Viewport window is visible.
    Public Const SHOW_NOBUTTONS As Integer = &H2000
    Public Const SHOW_REALTIME As Integer = &H4000 '  Viewport window is a realtime viewport.
    Public Const SHOW_NOCAPTURE As Integer = &H8000 '  Viewport window is not allowed to capture visible.
    ''' <summary>
    ''' Combines &amp;H40, &amp;H8 and &amp;H1 into &amp;H49, which is 73.
    ''' </summary>
    Public Const SHOW_NORMAL As Integer = SHOW_BRUSH Or SHOW_ACTORS Or SHOW_FRAME

    Public Const REN_HIDE As Integer = 0
    Public Const REN_WIRE As Integer = 1
    Public Const REN_POLYS As Integer = 3
    Public Const REN_POLYCUTS As Integer = 4
    Public Const REN_DYNLIGHT As Integer = 5
    Public Const REN_PLAINTEX As Integer = 6
    Public Const REN_ORTHXY As Integer = 13
    Public Const REN_ORTHXZ As Integer = 14
    Public Const REN_ORTHYZ As Integer = 15
    Public Const REN_TEXVIEW As Integer = 16
    Public Const REN_TEXBROWSER As Integer = 17
    Public Const REN_MESHVIEW As Integer = 18
    Public Const REN_MESHBROWSER As Integer = 19

    ' Alternative Unreal Ed -->
    Public UnrW As New UnWrapper
    Public RecordedMacro As String = ""

    ''' <summary>
    ''' In U95 compatibility mode, camera commands use the keyword NEW instead of OPEN.
    ''' </summary>
    Function CameraOpenKeyword() As String
        If EdSettings.Settings.GetBool("compat u95") Then Return "NEW" Else Return "OPEN"
    End Function


    ''' <summary>
    ''' Storing the path lets Init2 reopen this map when "startup lastmap" is enabled.
    ''' </summary>
    Sub MapChanged(ByVal file As String)
        EdSettings.Settings.SetProp("startup lastmappath", file)
        UnClassTree.GenerateTree()
        My.Forms.SingleWindowInterface.RefreshStatusBar()
    End Sub

    Private macroCounter As Integer

    ''' <summary>
    ''' This post-increments: the counter is raised first and the old value is returned, so the
    ''' first call yields "Macro0". &amp; binds looser than -, so the subtraction happens before
    ''' concatenation.
    ''' </summary>
    Function GetUniqueMacroName() As String
        macroCounter = macroCounter + 1
        Return "Macro" & macroCounter - 1
    End Function

    ''' <summary>
    ''' The brush is set from T3D text first, and only then is the editor optionally switched to
    ''' camera-move mode.
    ''' </summary>
    Sub SetBrush(ByVal t3d As String)
        UnrW.BrushSet(t3d)
        If EdSettings.Settings.GetBool("editing cameramove on brushbuild") Then UnrW.SetMode(EMode.CameraMove)
    End Sub

    Public Structure U95Resource
        Public Number As Integer
        Public Type As String
        Public Name As String
    End Structure

    ' Loading
    ' Loads:
    '  - The Settings
    '  - The Unreal Ed DLL
    '  - The Brush Builders
    Sub Init1(ByVal callbackWindow As Form)
        ' Settings are loaded first because the later steps and Init2 read them. The DLL must be
        ' loaded before Init and Exec can be called on it.
        EdSettings.Settings.Load()
        UnDllLoader.LoadDLL()
        BrushBuilderLoader.LoadBuilders()
        UnDllLoader.Init(0, callbackWindow.Handle)
        UnClassTree.GenerateTree()
        ' The same window handle given to Init is also sent as a text command, converted to a
        ' 32-bit integer.
        UnDllLoader.Exec("APP SET HWND=" & callbackWindow.Handle.ToInt32)
    End Sub

    ' Initialization after Unreal has started
    Sub Init2()
        ' The grid is enabled with a spacing of 16, and rotation snapping uses 16 on each of the
        ' three axes.
        UnrW.SetGrid(True, 16)
        UnrW.SetRotGrid(True)
        UnrW.SetRotGrid(16, 16, 16)
        Backups.Init()
        ' The backup interval defaults to 5 minutes when the setting is absent.
        Backups.SetSettings(EdSettings.Settings.GetBool("backups"), EdSettings.Settings.GetProp("backups timeminutes", 5))
        BrushBuilder.UseU95Syntax = EdSettings.Settings.GetBool("compat u95")

        ' The value is lowercased, so the match ignores case. Any other value, including empty,
        ' leaves the log window unchanged.
        Select Case EdSettings.Settings.GetProp("startup log", "").ToLower()
            Case "minimize"
                UnDllLoader.Exec("APP MINIMIZE")
            Case "hide"
                UnDllLoader.Exec("APP HIDE")
        End Select

        Dim commandLineArgs() As String
        Dim mapWasLoaded As Boolean
        Dim mapName As String
        mapWasLoaded = False

        ' Element 0 is the program path, so element 1 is the first user argument. It is loaded
        ' only if it names an existing file.
        commandLineArgs = System.Environment.GetCommandLineArgs()
        If commandLineArgs.GetLength(0) > 1 Then
            If System.IO.File.Exists(commandLineArgs(1)) = True Then
                MapLoad(commandLineArgs(1))
                mapWasLoaded = True
            End If
        End If

        ' The last map is used only as a fallback when no map came from the command line. An empty
        ' stored path or a missing file is skipped without any message.
        If mapWasLoaded = False Then
            If EdSettings.Settings.GetBool("startup lastmap") Then
                mapName = EdSettings.Settings.GetProp("startup lastmappath", "")
                If mapName <> "" Then
                    If System.IO.File.Exists(mapName) = True Then
                        MapLoad(mapName)
                    End If
                End If
            End If
        End If

    End Sub

    Sub MapLoad(ByVal [file] As String)
        ' Loading through this method, rather than calling UnrW directly, keeps the stored path
        ' and the class tree in step with the open map.
        UnrW.MapLoad([file])
        MapChanged([file])
    End Sub

    Sub RaiseEdCallback(ByVal num As EUnrealEdCallbacks)
        RaiseEvent OnEdCallback(num)
    End Sub
    ' <--

    Function GetTexBrMode() As ETexBrMode
        ' The match is case-sensitive. Any value other than "families" or "sets", including an
        ' unset one, selects Packages.
        Select Case EdSettings.Settings.GetProp("texbr", "")
            Case "families"
                Return ETexBrMode.Families
            Case "sets"
                Return ETexBrMode.Sets
            Case Else
                Return ETexBrMode.Packages
        End Select
    End Function

    ' Macros

    Sub BrushWasBuilt(ByVal sender As Object, ByVal e As BuiltEventArgs)
        SetBrush(e.T3D)
        ' The sender is cast to BrushBuilder, so this handler should only be attached to
        ' BrushBuilder events. The integrity check runs after the brush has already been set.
        If EdSettings.Settings.GetBool("checkbrush") Then CType(sender, BrushBuilder).CheckIntegrity()
    End Sub

#Region "Functions for Default properties editing"

    ''' <summary>
    ''' Both property lists come from the DLL as text and are parsed into lists. A class with no
    ''' parent has all of its properties returned.
    ''' </summary>
    Function GetDiffDefProps(ByVal clas As UnClassTree.UnClass) As String
        Dim props As Generic.List(Of PropertiesWindow.ActorProperty)
        props = PropertiesWindow.ParseProperties(UnDllLoader.GetProp("Actor", "DefaultProperties Class=" & clas.Name))
        If clas.Parent Is Nothing Then
            Return PropListToDefProps(props)
        End If

        Dim parentProps As Generic.List(Of PropertiesWindow.ActorProperty)
        parentProps = PropertiesWindow.ParseProperties(UnDllLoader.GetProp("Actor", "DefaultProperties Class=" & clas.Parent.Name))

        Dim diffProps As New Generic.List(Of PropertiesWindow.ActorProperty)

        ' Each property is compared by name against every parent property. It is kept when the
        ' parent lacks that name or has a different value. For example, Health=50 over a parent's
        ' Health=100 is kept, while Health=100 over Health=100 is dropped.
        For i As Integer = 0 To props.Count - 1
            Dim found As Boolean = False
            For i2 As Integer = 0 To parentProps.Count - 1
                If parentProps(i2).PropertyName = props(i).PropertyName Then
                    found = True
                    If Not parentProps(i2).PropertyValue = props(i).PropertyValue Then
                        diffProps.Add(props(i))
                    End If
                End If
            Next

            If Not found Then
                ' If not found in parent, then a difference.
                diffProps.Add(props(i))
            End If
        Next

        Return PropListToDefProps(diffProps)
    End Function

    ''' <summary>
    ''' The output is a braced block with one tab-indented name=value line per property, in list
    ''' order. An empty list gives just the header and the braces.
    ''' </summary>
    Function PropListToDefProps(ByVal propList As Generic.List(Of PropertiesWindow.ActorProperty)) As String
        Dim output As New StringBuilder
        output.AppendLine("defaultproperties")
        output.AppendLine("{")
        For i As Integer = 0 To propList.Count - 1
            Dim val As String = propList(i).PropertyValue
            'Removing unnecessary parts of values
            If propList(i).PropertyType.StartsWith("BYTE.") Then
                ' Only the text after the last space is kept, so "A B" becomes "B". If the value
                ' has no space, LastIndexOf returns -1 and Substring(0) keeps the whole value.
                val = val.Substring(val.LastIndexOf(" ") + 1)
            End If
            output.AppendLine(vbTab & propList(i).PropertyName & "=" & val)
        Next
        output.AppendLine("}")
        Return output.ToString
    End Function
#End Region
End Module
