' Wraps editor operations as text commands: actions go out through UnDllLoader.Exec, and results
' are read back or written through UnDllLoader.GetProp and SetProp. Many operations come in
' variants with numeric suffixes that differ only in command spelling or reply format. Dispatchers
' such as GetMeshes and GetCode try variants in order until one gives a non-empty result, while
' Duplicate, Delete, SetCode and ExportTexture simply send every spelling. Query methods mostly
' Exec a query and then call GetProp repeatedly, each call returning the next entry until an empty
' string ends the list. CurrentMap is the only state and is kept in step by the map methods.
Imports BrushBuilderBase

Public Class UnWrapper
    ''' <summary>
    ''' Path of the map last loaded or saved without the backup flag; MapNew and MapImport reset it
    ''' to empty, and MapExport leaves it as it was.
    ''' </summary>
    Public CurrentMap As String
#Region "1. Basic (need var)"
    Public Sub Close()
        UnDllLoader.Exec("Exit")
    End Sub
    Public Sub ActorSelectNone()
        UnDllLoader.Exec("ACTOR SELECT NONE")
    End Sub
    Public Sub ActorSelectOfClass(ByVal className As String)
        UnDllLoader.Exec("ACTOR SELECT OFCLASS CLASS=" + className)
    End Sub
    ''' <summary>
    ''' Both spellings are sent every time, and nothing checks which one took effect; Delete follows
    ''' the same pattern.
    ''' </summary>
    Public Sub Duplicate()
        UnDllLoader.Exec("DUPLICATE")
        UnDllLoader.Exec("ACTOR DUPLICATE")
    End Sub
    Public Sub Delete()
        UnDllLoader.Exec("DELETE")
        UnDllLoader.Exec("ACTOR DELETE")
    End Sub
    Public Sub Cut()
        UnDllLoader.Exec("EDIT CUT")
    End Sub
    Public Sub Copy()
        UnDllLoader.Exec("EDIT COPY")
    End Sub
    Public Sub Paste()
        UnDllLoader.Exec("EDIT PASTE")
    End Sub
    Public Sub Undo()
        UnDllLoader.Exec("TRANSACTION UNDO")
    End Sub
    Public Sub Redo()
        UnDllLoader.Exec("TRANSACTION REDO")
    End Sub
    ''' <summary>
    ''' Only the 084 variant is used here; GetClassesUnder088 and GetClassesUnder1995 are reached
    ''' only by calling them directly.
    ''' </summary>
    Public Function GetClassesUnder(ByVal baseClass As String) As String()
        Return GetClassesUnder084(baseClass)
    End Function
    Public Function GetClassesUnder088(ByVal baseClass As String) As String()
        Dim x As String = UnDllLoader.GetProp("Class", "Query Parent=" + baseClass)
        ' The empty check is needed because splitting an empty string would give one empty entry
        ' instead of an empty array.
        If x = "" Then Return (New String() {})
        Dim xSplitted() As String = x.Split(","c)
        For xIter As Integer = 0 To xSplitted.GetUpperBound(0)
            ' Keeps the text before the first '|' and removes every '*'. For example, the reply
            ' "Brush*|1,Light" becomes {"Brush", "Light"}.
            xSplitted(xIter) = xSplitted(xIter).Split("|"c)(0).Replace("*", "")
        Next xIter
        Return xSplitted
    End Function
    Public Function GetClassesUnder084(ByVal baseClass As String) As String()
        ' The Exec starts the query, and each later GetProp of QueryRes returns one more class.
        ' The first empty reply ends the list, so a missing query result gives an empty array.
        UnDllLoader.Exec("Class Query Parent=" + baseClass)
        Dim list As New List(Of String)
        Dim a As String
        Do
            a = UnDllLoader.GetProp("Class", "QueryRes")
            If a <> "" Then
                list.Add(a.Split("|"c)(0).Replace("*", ""))
            End If
        Loop While a <> ""
        Return list.ToArray()
    End Function
    Public Function GetClassesUnder1995(Optional ByVal baseClass As String = "Root") As String()
        ' The "root" test ignores case; any other name is sent as an ID query, and entries are
        ' kept exactly as returned, with no '|' or '*' trimming.
        If baseClass.ToLower() = "root" Then
            UnDllLoader.Exec("CLASS QUERY ROOT")
        Else
            UnDllLoader.Exec("CLASS QUERY ID=" & baseClass)
        End If
        Dim list As New List(Of String)
        Dim a As String
        Do
            a = UnDllLoader.GetProp("CLASS", "QUERYRES")
            If a <> "" Then list.Add(a)
        Loop While a <> ""
        Return list.ToArray()
    End Function
    ''' <summary>
    ''' Counts a one-element array holding "" as empty, because the split-based variants (086, 088)
    ''' return that shape when GetProp replies with an empty string.
    ''' </summary>
    Private Shared Function IsArrayEmpty(ByVal arr() As String) As Boolean
        If arr.GetLength(0) = 0 Then Return True
        If arr.GetLength(0) = 1 AndAlso arr(0) = "" Then Return True
        Return False
    End Function
    Public Function GetMeshes() As String()
        ' Tries the variants in the order 082, 084, 086, 088 and stops at the first non-empty
        ' result; if all four fail, the user is told and an empty array is returned.
        Dim s() As String = GetMeshes082()
        If IsArrayEmpty(s) Then
            s = GetMeshes084()
            If IsArrayEmpty(s) Then
                s = GetMeshes086()
                If IsArrayEmpty(s) Then
                    s = GetMeshes088()
                    If IsArrayEmpty(s) Then
                        MessageBox.Show("GetMeshes failed.")
                        Return New String() {}
                    End If
                End If
            End If
        End If
        ' Removes the first entry equal to "Mesh" by shifting every later entry one place left and
        ' then dropping the last slot. For example, {"A","Mesh","B"} becomes {"A","B","B"} after
        ' the loop and {"A","B"} after the ReDim. If "Mesh" is last, nothing shifts and only the
        ' ReDim removes it.
        Dim containsMeshString As Boolean = False
        For i As Integer = 0 To s.GetUpperBound(0)
            If s(i) = "Mesh" Then containsMeshString = True
            If containsMeshString And Not i = s.GetUpperBound(0) Then
                s(i) = s(i + 1)
            End If
        Next i
        If containsMeshString Then ReDim Preserve s(s.GetUpperBound(0) - 1)
        Return s
    End Function
    Public Function GetMeshes082() As String()
        UnDllLoader.Exec("Resource Query Type=MeshMap")
        Dim list As New List(Of String)
        Dim a As String
        Do
            a = UnDllLoader.GetProp("Resource", "QueryRes")
            ' Drops the first 8 and last 2 characters of each reply, so every entry must be at
            ' least 10 characters long or Substring throws; a 14-character entry yields its
            ' characters 8 to 11.
            If a <> "" Then list.Add(a.Substring(8, a.Length - 10))
        Loop While a <> ""
        Return list.ToArray()
    End Function
    Public Function GetMeshes084() As String()
        UnDllLoader.Exec("Res Query Type=MeshMap")
        Dim list As New List(Of String)
        Dim a As String
        Do
            a = UnDllLoader.GetProp("Res", "QueryRes")
            If a <> "" Then list.Add(a.Substring(8, a.Length - 10))
        Loop While a <> ""
        Return list.ToArray()
    End Function
    Public Function GetMeshes086() As String()
        Dim s As String = UnDllLoader.GetProp("Res", "Query Type=Mesh")
        ' The reply is space-separated, and each name is cut at its first '|'; an empty reply
        ' gives a one-element empty array, which GetMeshes treats as failure.
        Dim sSplitted() As String = s.Split(" "c)
        For i As Integer = 0 To sSplitted.GetUpperBound(0)
            sSplitted(i) = sSplitted(i).Split("|"c)(0)
        Next i
        Return sSplitted
    End Function
    Public Function GetMeshes088() As String()

        Dim s As String = UnDllLoader.GetProp("Obj", "Query Type=Mesh")
        ' Unlike 086, entries are returned whole, with no '|' trimming.
        Return s.Split(" "c)

    End Function
    '    NumAnimSeqs Name=XXX
    '            AnimSeq Name=XXX Num=0 abc Len=000
    Public Function GetMeshAnimations084(ByVal mesh As String, ByRef animLengths() As Integer) As String()
        ' CInt throws if the reply is not numeric. A count of 0 makes animLengths an empty array
        ' and returns no names.
        Dim numSeqs As Integer = CInt(UnDllLoader.GetProp("Mesh", "NumAnimSeqs Name=" + mesh))
        ReDim animLengths(numSeqs - 1)
        Dim animNames As New List(Of String)
        For i As Integer = 0 To numSeqs - 1
            Dim l As String = UnDllLoader.GetProp("Mesh", "AnimSeq Name=" + mesh + " Num=" + CStr(i))
            ' The name is the text before the first space, and the length is the last three
            ' characters, so "Walk Num=0 abc Len=012" gives "Walk" and 12. A line with no space
            ' makes IndexOf return -1, and Substring then throws.
            Dim name As String = l.Substring(0, l.IndexOf(" "c))
            Dim len As String = Right(l, 3)
            animNames.Add(name)
            If animLengths IsNot Nothing Then
                animLengths(i) = CInt(len)
            End If
        Next i
        Return animNames.ToArray
    End Function
    Public Function GetCode(ByVal className As String) As String
        ' Reads TEXT first and falls back to SCRIPT only when TEXT is empty, while SetCode writes
        ' both, so either read path sees the new code.
        Dim code As String = GetCode084(className)
        If code = "" Then code = GetCode088(className)
        Return code
    End Function
    Public Function GetCode088(ByVal className As String) As String
        Return UnDllLoader.GetProp("SCRIPT", className)
    End Function
    Public Function GetCode084(ByVal className As String) As String
        Return UnDllLoader.GetProp("TEXT", className)
    End Function
    Public Sub SetCode(ByVal className As String, ByVal code As String)
        UnDllLoader.SetProp("TEXT", className, code)
        UnDllLoader.SetProp("SCRIPT", className, code)
    End Sub
    Public Function ClassExists084(ByVal className As String) As EdModule.TriBool
        ' Only "1" and "0" are recognised; any other reply, including an empty one, gives Unknown
        ' rather than False.
        Dim x As String = UnDllLoader.GetProp("CLASS", "EXISTS NAME=" + className)
        If x = "1" Then
            Return EdModule.TriBool.[True]
        ElseIf x = "0" Then
            Return EdModule.TriBool.[False]
        Else
            Return EdModule.TriBool.Unknown
        End If
    End Function
    Public Function GetTextureFamilies084() As String()
        Dim list As New List(Of String)
        ' The Exec opens the family query, and each QUERYFAM read returns the next family until an
        ' empty string.
        UnDllLoader.Exec("TEXTURE QUERY")
        Dim a As String
        Do
            a = UnDllLoader.GetProp("TEX", "QUERYFAM")
            If a <> "" Then list.Add(a)
        Loop While a <> ""
        Return list.ToArray()
    End Function
    Public Function GetTextureSets086() As String()
        Dim s As String = UnDllLoader.GetProp("Array", "TextureSets")
        ' An empty reply gives a one-element array holding "", not an empty array; the other
        ' comma- and space-split getters below behave the same way.
        Return s.Split(","c)
    End Function
    Public Function GetTexturePackages088() As String()
        Dim s As String = UnDllLoader.GetProp("OBJ", "PACKAGES CLASS=TEXTURE")
        Return s.Split(","c)
    End Function
    Public Function GetTextureGroups088(ByVal package As String) As String()
        Dim s As String = UnDllLoader.GetProp("OBJ", "GROUPS CLASS=TEXTURE PACKAGE=" + package)
        Return s.Split(","c)
    End Function
    Public Function GetSoundFamilies084() As String()
        Dim list As New List(Of String)
        UnDllLoader.Exec("AUDIO QUERY")
        Dim a As String
        Do
            a = UnDllLoader.GetProp("AUDIO", "QUERYFAM")
            If a <> "" Then list.Add(a)
        Loop While a <> ""
        Return list.ToArray()
    End Function
    Public Function GetSoundPackages088() As String()
        Dim s As String = UnDllLoader.GetProp("Obj", "Packages Class=Sound")
        Return s.Split(","c)
    End Function
    Public Function GetSoundGroups088(ByVal package As String) As String()
        Dim s As String = UnDllLoader.GetProp("Obj", "Groups Class=Sound Package=" + package)
        Return s.Split(","c)
    End Function
    Public Function GetSounds084(ByVal family As String) As String()
        Dim list As New List(Of String)
        ' The family named here limits which entries the following QUERYAUDIO reads return.
        UnDllLoader.Exec("AUDIO QUERY FAMILY=" + family)
        Dim a As String
        Do
            a = UnDllLoader.GetProp("AUDIO", "QUERYAUDIO")
            If a <> "" Then list.Add(a)
        Loop While a <> ""
        Return list.ToArray()
    End Function
    Public Function GetSounds086(ByVal package As String, ByVal group As String) As String()
        Dim s As String = UnDllLoader.GetProp("Res", "Query Type=Sound Package=" + package + " Group=" + group)
        Return s.Split(" "c)
    End Function
    Public Function GetSounds088(ByVal package As String, ByVal group As String) As String()
        Dim s As String = UnDllLoader.GetProp("Obj", "Query Type=Sound Package=" + package + " Group=" + group)
        Return s.Split(" "c)
    End Function
    Public Function GetSongs0867() As String()
        Dim a As String
        Dim list As New List(Of String)
        UnDllLoader.Exec("MUSIC QUERY")
        ' This assignment has no effect on the loop, because the Do body sets a before the While
        ' test reads it.
        a = ""
        Do
            a = UnDllLoader.GetProp("Music", "QueryMusic")
            If a <> "" Then list.Add(a)
        Loop While a <> ""
        Return list.ToArray()
    End Function
    Public Function GetSongs99() As String()
        Dim s As String = UnDllLoader.GetProp("Obj", "Query Type=Music")
        Return s.Split(" "c)
    End Function
#End Region

#Region "2. Level"
#Region "2. Map"
    Public Sub MapLoad(ByVal file As String)
        ' The path is wrapped by Utils.Quotes, and CurrentMap is set even if the engine fails to
        ' load the file.
        UnDllLoader.Exec("MAP LOAD FILE=" + Utils.Quotes(file))
        CurrentMap = file
    End Sub
    Public Sub MapSave(ByVal file As String, Optional ByVal isBackup As Boolean = False)
        UnDllLoader.Exec("MAP SAVE FILE=" + Utils.Quotes(file))
        ' A backup save writes the file but keeps CurrentMap pointing at the working map, so later
        ' saves do not go to the backup path.
        If Not isBackup Then CurrentMap = file
    End Sub
    Public Sub MapImport(ByVal file As String)
        UnDllLoader.Exec("MAP IMPORT FILE=" + Utils.Quotes(file))
        CurrentMap = ""
    End Sub
    Public Sub MapExport(ByVal file As String)
        UnDllLoader.Exec("MAP EXPORT FILE=" + Utils.Quotes(file))
    End Sub
    Public Sub MapNew()
        UnDllLoader.Exec("MAP NEW")
        CurrentMap = ""
    End Sub
    Public Function GetLevelLinks() As String
        ' The links report is produced by the Exec and then read back from the TEXT RESULTS
        ' property, so the two calls must run in this order.
        UnDllLoader.Exec("LEVEL LINKS")
        Return UnDllLoader.GetProp("TEXT", "RESULTS")
    End Function
#End Region
#Region "3. Brush"
#Region "1. Current Brush"
    Public Sub BrushAdd()
        UnDllLoader.Exec("BRUSH ADD")
    End Sub
    Public Sub BrushAddSemisolid()
        UnDllLoader.Exec("BRUSH ADD FLAGS=32")
    End Sub
    Public Sub BrushAddNonsolid()
        UnDllLoader.Exec("BRUSH ADD FLAGS=8")
    End Sub
    Public Sub BrushSubtract()
        UnDllLoader.Exec("BRUSH SUBTRACT")
    End Sub
    Public Sub BrushIntersect()
        UnDllLoader.Exec("BRUSH FROM INTERSECTION")
    End Sub
    Public Sub BrushDeintersect()
        UnDllLoader.Exec("BRUSH FROM DEINTERSECTION")
    End Sub
    Public Sub BrushSet(ByVal code As String)
        ' The brush text goes after the command word and one empty line, joined with CRLF line
        ' breaks.
        UnDllLoader.Exec("BRUSH Set" + vbCrLf + vbCrLf + code)
    End Sub
    Public Sub BrushLoad(ByVal file As String)
        UnDllLoader.Exec("BRUSH LOAD FILE=" + Utils.Quotes(file))
    End Sub
    Public Sub BrushSave(ByVal file As String)
        UnDllLoader.Exec("BRUSH SAVE FILE=" + Utils.Quotes(file))
    End Sub
    Public Sub BrushImport(ByVal file As String)
        UnDllLoader.Exec("BRUSH IMPORT FILE=" + Utils.Quotes(file))
    End Sub
    Public Sub BrushExport(ByVal file As String)
        UnDllLoader.Exec("BRUSH EXPORT FILE=" + Utils.Quotes(file))
    End Sub
    Public Sub BrushSetGroup(ByVal group As String)
        UnDllLoader.Exec("MAP SETBRUSH GROUP=" + Utils.Quotes(group))
    End Sub
    Public Sub PolysFromBrush()
        UnDllLoader.Exec("MAP BRUSH PUT")
    End Sub
    Public Sub PolysToBrush()
        UnDllLoader.Exec("MAP BRUSH GET")
    End Sub
    Public Sub TransformPermamently()
        UnDllLoader.Exec("BRUSH APPLYTRANSFORM")
    End Sub
    Public Sub BrushResetLocation()
        UnDllLoader.Exec("BRUSH MOVETO X=0 Y=0 Z=0")
    End Sub
    Public Sub BrushResetRotation()
        UnDllLoader.Exec("BRUSH ROTATETO PITCH=0 YAW=0 ROLL=0")
    End Sub
    Public Sub BrushResetScale()
        UnDllLoader.Exec("BRUSH SCALE X=1 Y=1 Z=1 SHEER=0")
    End Sub
    Public Sub BrushMirrorX()
        UnDllLoader.Exec("BRUSH MIRROR X")
    End Sub
    Public Sub BrushMirrorY()
        UnDllLoader.Exec("BRUSH MIRROR Y")
    End Sub
    Public Sub BrushMirrorZ()
        UnDllLoader.Exec("BRUSH MIRROR Z")
    End Sub
    Public Sub BrushSetFlags(ByVal setFlags As Integer, ByVal clearFlags As Integer)
        ' Both masks are sent as decimal integers, with the clear mask placed before the set mask
        ' in the command.
        UnDllLoader.Exec("MAP SETBRUSH CLEARFLAGS=" + CStr(clearFlags) + " SETFLAGS=" + CStr(setFlags))
    End Sub
#End Region
#End Region
#Region "4. Rebuild"
    Public Sub RebuildMap()
        UnDllLoader.Exec("MAP REBUILD")
    End Sub
    Public Sub RebuildBSP()
        UnDllLoader.Exec("BSP REBUILD")
    End Sub
    Public Sub RebuildLighting()
        UnDllLoader.Exec("LIGHT APPLY")
    End Sub
    Public Sub RebuildAll()
        ' Runs the map rebuild, then the BSP rebuild, then the lighting pass.
        RebuildMap()
        RebuildBSP()
        RebuildLighting()
    End Sub
#End Region
#Region "5. Mode"
    Public Sub SetMode(ByVal mode As EMode)
        ' Any EMode value not listed here sends no command at all; the string overload below
        ' passes the mode name through unchanged.
        Select Case mode
            Case EMode.CameraMove
                UnDllLoader.Exec("Mode CameraMove")
            Case EMode.CameraZoom
                UnDllLoader.Exec("Mode CameraZoom")
            Case EMode.BrushRotate
                UnDllLoader.Exec("Mode BrushRotate")
            Case EMode.BrushScale
                UnDllLoader.Exec("Mode BrushScale")
            Case EMode.ActorAdd
                UnDllLoader.Exec("Mode AddActor")
            Case EMode.ActorMove
                UnDllLoader.Exec("Mode MoveActor")
        End Select
    End Sub
    Public Sub SetMode(ByVal mode As String)
        UnDllLoader.Exec("MODE " + mode)
    End Sub
    Public Sub SetGrid(ByVal IsOn As Boolean, ByVal GridSize As Integer)
        ' Uses the same size on all three axes, for example 16 gives X=16 Y=16 Z=16.
        SetGrid(IsOn, GridSize, GridSize, GridSize)
    End Sub
    Public Sub SetGridEnabled(ByVal enabled As Boolean)
        UnDllLoader.Exec("MODE GRID=" + Utils.OnOff(enabled))
    End Sub
    Public Sub SetGridSize(ByVal size As Integer)
        UnDllLoader.Exec("MAP GRID X=" + CStr(size) + " Y=" + CStr(size) + " Z=" + CStr(size))
    End Sub
    Public Sub SetGrid(ByVal IsOn As Boolean, ByVal X As Integer, ByVal Y As Integer, ByVal Z As Integer)
        ' Sends the on/off switch before the size; SetGridEnabled and SetGridSize each send only
        ' one of these two commands.
        UnDllLoader.Exec("MODE GRID=" + Utils.OnOff(IsOn))
        UnDllLoader.Exec("MAP GRID X=" + CStr(X) + " Y=" + CStr(Y) + " Z=" + CStr(Z))
    End Sub
#End Region
#Region "6. BackingUpFunctions"
    Public Sub SetMoverKey(ByVal num As Integer)
        ' Writes the text "KeyNum=" followed by the number through the Actor Properties property.
        UnDllLoader.SetProp("Actor", "Properties", "KeyNum=" + CStr(num))
    End Sub
#End Region
#End Region

#Region "3. UEd"
#Region "2. Selections"
    Public Function GetSelectedPolyCount() As Integer
        ' CInt throws on an empty or non-numeric reply, while GetSelectedActorCount instead shows
        ' a message and returns -1.
        Return CInt(UnDllLoader.GetProp("POLYS", "NUMSELECTED"))
    End Function
    Public Function GetSelectedActorCount() As Integer
        Dim x As String = UnDllLoader.GetProp("ACTOR", "NUMSELECTED")
        If x = "" Then
            MessageBox.Show("GetProp(""ACTOR"", ""NUMSELECTED"") failed")
            Return -1
        End If
        Return CInt(x)
    End Function
    Public Function GetCurrentClass() As String
        Return UnDllLoader.GetProp("ED", "CURCLASS")
    End Function
    Public Sub SetCurrentClass(ByVal name As String)
        UnDllLoader.Exec("ACTOR SET ADDCLASS=" + name)
    End Sub
    Public Function GetCurrentTexture() As String
        Return UnDllLoader.GetProp("ED", "CURTEX")
    End Function
    Public Function GetSelectedActorClass() As String
        Return UnDllLoader.GetProp("ACTOR", "CLASSSELECTED")
    End Function
    Public Function IsSelectedActorMover() As Boolean
        ' Any reply other than exactly "0", including an empty one, is reported as True.
        Return Not UnDllLoader.GetProp("ACTOR", "ISKINDOF CLASS=MOVER") = "0"
    End Function
#End Region
#Region "3. Resources"
    Public Function GetU95Resources(Optional ByVal keyword As String = "ALL") As List(Of EdModule.U95Resource)
        UnDllLoader.Exec("RESOURCE QUERY " + keyword)
        Dim list As New List(Of EdModule.U95Resource)
        Dim l As String
        Dim res As EdModule.U95Resource
        Do
            l = UnDllLoader.GetProp("RES", "QUERYRES")
            If l <> "" Then
                ' The number comes from the first 5 characters, the type runs from index 7 to the
                ' next space, and the name is everything after that space. For example, "00012:
                ' Texture Brick" gives 12, "Texture" and "Brick".
                res.Number = CInt(l.Substring(0, 5))
                res.Type = l.Substring(7)
                res.Type = res.Type.Substring(0, res.Type.IndexOf(" "c))
                res.Name = l.Substring(l.IndexOf(" "c, 7) + 1)
                list.Add(res)
            End If
        Loop While l <> ""
        Return list
    End Function

#End Region
#Region "4. Props"
    ''' <summary>
    ''' This overload only switches rotation snapping on or off; the three-argument overload sets
    ''' the step for each rotation axis.
    ''' </summary>
    Public Sub SetRotGrid(ByVal isOn As Boolean)
        UnDllLoader.Exec("MODE ROTGRID=" + Utils.OnOff(isOn))
    End Sub
    Public Sub SetRotGrid(ByVal pitch As Integer, ByVal yaw As Integer, ByVal roll As Integer)
        UnDllLoader.Exec("MAP ROTGRID PITCH=" + CStr(pitch) + " YAW=" + CStr(yaw) + " ROLL=" + CStr(roll))
    End Sub
    Public Sub SetCameraSpeed(ByVal speed As Integer)
        UnDllLoader.Exec("MODE SPEED=" + CStr(speed))
    End Sub
#End Region
#End Region

#Region "1. Resources (need import for exist)"
#Region "1. Textures"
    Public Sub ExportTexture(ByVal name As String, ByVal file As String)
        ' All three spellings are sent with the same quoted name and file, with no check of which
        ' one succeeded.
        UnDllLoader.Exec("TEXTURE EXPORT NAME=" + Utils.Quotes(name) + " FILE=" + Utils.Quotes(file))
        UnDllLoader.Exec("RES EXPORT TYPE=TEXTURE NAME=" + Utils.Quotes(name) + " FILE=" + Utils.Quotes(file))
        UnDllLoader.Exec("OBJ EXPORT TYPE=TEXTURE NAME=" + Utils.Quotes(name) + " FILE=" + Utils.Quotes(file))
    End Sub
#End Region
#End Region
End Class
