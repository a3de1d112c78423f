''' <summary>
''' Edits the surfaces currently selected in the editor. It reads their state with
''' UnDllLoader.GetProp and changes them by sending text commands to UnDllLoader.Exec. The flag list
''' is a three-state checklist: RefreshFlags fills it from the selection's set and clear bitmasks,
''' and SetFlags packs it back into the same two masks and sends them. The other buttons send
''' texture pan, scale, matrix, alignment, cutaway and item commands. An EDC_SelPolyChange callback
''' re-reads the flags and stats. Closing the window only hides it, so its state and callback
''' subscription stay alive.
''' </summary>
Public Class PolyWindow
    ''' <summary>
    ''' Pan step used by the four move buttons. The radio buttons set it to 1, 4, 16 or 64, and the
    ''' default of 16 matches RadioButton3.
    ''' </summary>
    Private texMoveSpeed As Integer = 16
    ''' <summary>
    ''' 1/√2 (about 0.7071) is formatted once and used as both cosine and sine of 45° in the
    ''' rotation matrices.
    ''' </summary>
    ReadOnly InvSqr2 As String = NumToStr(1 / Math.Sqrt(2))
    Private WithEvents MainWindowRef As SingleWindowInterface = My.Forms.SingleWindowInterface

    Sub New()
        InitializeComponent()
    End Sub

    Private Sub PolyWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both passes run inside one BeginUpdate/EndUpdate pair, so the list redraws once after
        ' the check states and labels are set.
        clbFlags.BeginUpdate()
        RefreshFlags()
        RefreshFlagNames()
        clbFlags.EndUpdate()
        ' The subscription is made after the first fill, so later selection changes keep the list
        ' current.
        AddHandler EdModule.OnEdCallback, AddressOf OnEdCallback
    End Sub
    Public Sub RefreshFlags()
        Dim intFlagsON As String = UnDllLoader.GetProp("POLYS", "SELECTEDSETFLAGS")
        ' An empty set mask becomes 0 and an empty clear mask becomes all ones, so with no data
        ' every row ends up Unchecked.
        Dim Selected_SetFlags As ULong = If(intFlagsON <> "", Convert.ToUInt64(intFlagsON), 0)
        Dim intFlagsOFF As String = UnDllLoader.GetProp("POLYS", "SELECTEDCLEARFLAGS")
        Dim Selected_ClearFlags As ULong = If(intFlagsOFF <> "", Convert.ToUInt64(intFlagsOFF), ULong.MaxValue)
        Dim NumSelected As String = UnDllLoader.GetProp("POLYS", "NUMSELECTED")
        Text = "Surface properties"
        If NumSelected <> "" Then Text &= " (" & NumSelected & " selected)"

        ' With nothing selected the list is disabled and keeps its previous check states rather
        ' than being cleared.
        If UnDllLoader.GetProp("POLYS", "NUMSELECTED") = "0" Then
            clbFlags.Enabled = False
            Exit Sub
        Else
            clbFlags.Enabled = True
        End If
        ' Row i stands for bit i. For example, set=5 and clear=2 give rows 0 and 2 Checked, row 1
        ' Unchecked and every other row Indeterminate.
        For i As Integer = 0 To clbFlags.Items.Count - 1
            If ((Selected_SetFlags >> i) And 1UL) <> 0 Then
                clbFlags.SetItemCheckState(i, CheckState.Checked)
            ElseIf ((Selected_ClearFlags >> i) And 1UL) <> 0 Then
                clbFlags.SetItemCheckState(i, CheckState.Unchecked)
            Else
                clbFlags.SetItemCheckState(i, CheckState.Indeterminate)
            End If
        Next
    End Sub

    Public Sub SetFlags()
        Dim Selected_SetFlags, Selected_ClearFlags As ULong
        Selected_SetFlags = 0 : Selected_ClearFlags = 0
        Dim flag As CheckState
        ' This is the reverse of RefreshFlags: Checked rows go into the set mask, Unchecked rows
        ' into the clear mask, and Indeterminate rows into neither.
        For i As Integer = 0 To clbFlags.Items.Count - 1
            flag = clbFlags.GetItemCheckState(i)
            If (flag = CheckState.Checked) Then
                Selected_SetFlags = CType(Selected_SetFlags Or (1 << i), ULong)
            ElseIf flag = CheckState.Unchecked Then
                Selected_ClearFlags = CType(Selected_ClearFlags Or (1 << i), ULong)
            End If
        Next
        ' The masks are sent as decimal numbers. For example, row 0 checked and row 1 unchecked
        ' with the rest indeterminate sends "POLY SET SETFLAGS=1 CLEARFLAGS=2".
        UnDllLoader.Exec("POLY SET SETFLAGS=" & Selected_SetFlags & " CLEARFLAGS=" & Selected_ClearFlags)
    End Sub

    ''' <summary>
    ''' Every selection change or double-click sends the whole checklist state, not only the row
    ''' that changed.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles clbFlags.DoubleClick, clbFlags.SelectedValueChanged
        SetFlags()
    End Sub

    ''' <summary>
    ''' Pans by whole units. Buttons 1 and 2 move ±V and buttons 3 and 4 move ±U, each by
    ''' texMoveSpeed.
    ''' </summary>
    Public Sub TexMove(ByVal U As Integer, ByVal V As Integer)
        UnDllLoader.Exec("POLY TEXPAN U=" & CStr(U) & " V=" & CStr(V))
    End Sub

    ''' <summary>
    ''' With Invert, each factor passes through no0 and is then replaced by its reciprocal, so U=2
    ''' is sent as UU=0.5.
    ''' </summary>
    Public Sub TexScale(ByVal U As Double, ByVal V As Double, Optional ByVal Invert As Boolean = False)
        If (Invert) Then
            U = 1 / no0(U)
            V = 1 / no0(V)
        End If
        UnDllLoader.Exec("POLY TEXMULT UU=" & NumToStr(U) & " VV=" & NumToStr(V))
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        texMoveSpeed = 1
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        texMoveSpeed = 4
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        texMoveSpeed = 16
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        texMoveSpeed = 64
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TexMove(0, texMoveSpeed)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TexMove(0, -texMoveSpeed)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TexMove(texMoveSpeed, 0)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TexMove(-texMoveSpeed, 0)
    End Sub

    ''' <summary>
    ''' Resets in a fixed order: pan first, then TEXSCALE with no factors, then default alignment.
    ''' </summary>
    Private Sub btnResetAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetAll.Click
        UnDllLoader.Exec("POLY TEXPAN RESET")
        UnDllLoader.Exec("POLY TEXSCALE")
        UnDllLoader.Exec("POLY TEXALIGN DEFAULT")
    End Sub
    ''' <summary>
    ''' Only selection changes are handled; every other callback number falls through the Select
    ''' unchanged.
    ''' </summary>
    Public Sub OnEdCallback(ByVal num As EUnrealEdCallbacks)
        Select Case (num)
            Case EUnrealEdCallbacks.EDC_SelPolyChange
                clbFlags.BeginUpdate()
                RefreshFlags()
                clbFlags.EndUpdate()
                RefreshStats()
        End Select
    End Sub

    Private Sub btnAlignToFloor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlignToFloor.Click
        UnDllLoader.Exec("POLY TEXALIGN FLOOR")
    End Sub

    Private Sub btnTexApplyCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTexApplyCurrent.Click
        ' The texture name comes from EdModule.UnrW.GetCurrentTexture and is appended as is.
        UnDllLoader.Exec("POLY SET TEXTURE=" & EdModule.UnrW.GetCurrentTexture())
    End Sub

    Private Sub btnTexReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTexReset.Click
        UnDllLoader.Exec("POLY SET TEXTURE=NONE")
    End Sub

    Private Sub btnTexApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTexApply.Click
        ' The text box contents are sent unvalidated, so an empty box sends "TEXTURE=" with
        ' nothing after it.
        UnDllLoader.Exec("POLY SET TEXTURE=" & tbTexApply.Text)
    End Sub


    Sub ApplyFlagNames(ByVal names() As String)
        ' Only indices present in both the list and the name array are renamed. An empty name
        ' leaves just the number, such as "24 ". Mono drops a renamed row's check state, so it is
        ' put back.
        For i As Integer = 0 To Math.Min(clbFlags.Items.Count - 1, names.GetUpperBound(0))
            Dim state As CheckState = clbFlags.GetItemCheckState(i)
            clbFlags.Items(i) = CStr(i) & " " & names(i)
            clbFlags.SetItemCheckState(i, state)
        Next
    End Sub

    Private Sub rbFlagNamesU95_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFlagNamesU95.Click
        RefreshFlagNames()
    End Sub
    Private Sub rbFlagNames082_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFlagNames082.Click
        RefreshFlagNames()
    End Sub

    Private Sub rbFlagNames226f_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFlagNames226f.Click
        RefreshFlagNames()
    End Sub

    ''' <summary>
    ''' If none of the three radio buttons is checked, the row labels are left as they are.
    ''' </summary>
    Sub RefreshFlagNames()
        If (rbFlagNames226f.Checked) Then
            ApplyFlagNames(Flags226f)
        ElseIf (rbFlagNames082.Checked) Then
            ApplyFlagNames(Flags082)
        ElseIf (rbFlagNamesU95.Checked) Then
            ApplyFlagNames(Flags1995dec)
        End If
    End Sub

    ''' <summary>
    ''' Each table has 28 entries, indexed by bit number. Empty entries, such as 24 and 25 in every
    ''' table, leave a row labelled with its number only.
    ''' </summary>
    ReadOnly Flags1995dec() As String = {"", "MASKED", "GHOST1", "GHOST2", "Environment", _
                                         "", "", "", "", "", "", "", "", "Waves", _
                                         "TRANSPARENT1", "TRANSPARENT2", "", "", "", _
                                         "", "", "", "", "", "", "", "", ""}
    ReadOnly Flags082() As String = {"Invisible", "Masked", "Transparent", "Not solid", "Environment", _
                           "Semisolid", "Hurt", "Fake backdrop", "Two sided", "Auto U-pan", _
                           "Auto V-pan", "No smooth", "Big wavy", "Small wavy", "Ghost", _
                            "Low shad. detail", "No merge", "Far ceiling", "Dirty shadows", _
                            "High ledge", "Special lit", "Glow", "Unlit", "High shad. detail", _
                            "", "", "Portal", "No look"}
    ReadOnly Flags226f() As String = {"Invisible", "Masked", "Translucent", "Not solid", "Force view zone", _
                            "Semisolid", "Modulated", "Fake backdrop", "Two sided", "Auto U-pan", _
                            "Auto V-pan", "No smooth", "Special poly", "Small wavy", "Flat", _
                            "Low shad. detail", "No merge", "Cloud wavy", "Dirty shadows", _
                            "Bright corners", "Special lit", "No bound reject", "Unlit", _
                            "High shad. detail", "", "", "Portal", "Mirrored"}


    ''' <summary>
    ''' Sends a matrix with UU=VV=c, UV=s and VU=−s, where c=s=0.7071. The −45 button flips the
    ''' signs of UV and VU.
    ''' </summary>
    Private Sub btnRotPlus45_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRotPlus45.Click
        UnDllLoader.Exec("POLY TEXMULT UU=" & InvSqr2 & " VV=" & InvSqr2 & " UV=" & InvSqr2 & " VU=-" & InvSqr2)
    End Sub

    Private Sub btnRotMinus45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotMinus45.Click
        UnDllLoader.Exec("POLY TEXMULT UU=" & InvSqr2 & " VV=" & InvSqr2 & " UV=-" & InvSqr2 & " VU=" & InvSqr2)
    End Sub

    Private Sub btnRotPlus90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotPlus90.Click
        ' For 90° the diagonal entries are 0 and the off-diagonal entries are ±1. The −90 button
        ' swaps which one is negative.
        UnDllLoader.Exec("POLY TEXMULT UU=0 VV=0 UV=1 VU=-1")
    End Sub

    Private Sub btnRotMinus90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotMinus90.Click
        UnDllLoader.Exec("POLY TEXMULT UU=0 VV=0 UV=-1 VU=1")
    End Sub

    Private Sub btnMirrorU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMirrorU.Click
        ' Negates one axis and leaves the other at 1. Mirror V does the reverse.
        UnDllLoader.Exec("POLY TEXMULT UU=-1 VV=1")
    End Sub

    Private Sub btnMirrorV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMirrorV.Click
        UnDllLoader.Exec("POLY TEXMULT UU=1 VV=-1")
    End Sub

    ''' <summary>
    ''' The typed size is inverted before sending, so "2" gives UU=VV=0.5. The relative box picks
    ''' TEXMULT; otherwise TEXSCALE is sent.
    ''' </summary>
    Private Sub btnSizeSetSimple_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSizeSetSimple.Click
        If (cmbSize.Text = "") Then Exit Sub
        Dim size As String = NumToStr(1 / StrToNum(cmbSize.Text))
        Dim cmd As String = If(cbSizeRelative.Checked, "TEXMULT", "TEXSCALE")
        UnDllLoader.Exec("POLY " & cmd & " UU=" & size & " VV=" & size)
    End Sub

    Private Sub btnSizeSetAdvanced_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSizeSetAdvanced.Click
        ' Each axis is inverted separately, so U=4 and V=2 send UU=0.25 and VV=0.5.
        Dim UU As String = NumToStr(1 / nuSizeU.Value)
        Dim VV As String = NumToStr(1 / nuSizeV.Value)
        Dim cmd As String = If(cbSizeRelative.Checked, "TEXMULT", "TEXSCALE")
        UnDllLoader.Exec("POLY " & cmd & " UU=" & UU & " VV=" & VV)
    End Sub

    Private Sub btnSkewSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkewSet.Click
        ' Skew values are sent as entered, without inversion, and the UU and VV entries are not
        ' sent at all.
        UnDllLoader.Exec("POLY TEXMULT UV=" & NumToStr(nuSkewUV.Value) & " VU=" & NumToStr(nuSkewVU.Value))
    End Sub

    Private Sub btnItemSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemSet.Click
        UnDllLoader.Exec("POLY SET ITEM=" & tbItemName.Text)
    End Sub

    Private Sub btnCutawayHideAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCutawayHideAll.Click
        UnDllLoader.Exec("CUTAWAY HIDE ALL")
    End Sub

    Private Sub btnCutawayHideSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCutawayHideSelected.Click
        UnDllLoader.Exec("CUTAWAY HIDE SELECTED")
    End Sub

    Private Sub btnCutawayShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCutawayShowAll.Click
        UnDllLoader.Exec("CUTAWAY SHOW ALL")
    End Sub

    Private Sub btnCutawayShowSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCutawayShowSelected.Click
        UnDllLoader.Exec("CUTAWAY SHOW SELECTED")
    End Sub

    Private Sub btnRotSmallDiagonal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotSmallDiagonal.Click
        ' Uses the matrix [[1,−1],[1,1]], which is a 45° turn scaled by √2 (determinant 2).
        UnDllLoader.Exec("POLY TEXMULT UU=1 VV=1 UV=-1 VU=1")
    End Sub

    Private Sub btnRotBigDiagonal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotBigDiagonal.Click
        ' Sends the same pattern as the small diagonal with every entry halved (determinant 0.5).
        UnDllLoader.Exec("POLY TEXMULT UU=0.5 VV=0.5 UV=-0.5 VU=0.5")
    End Sub

    Private Sub btnWallDirection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWallDirection.Click
        UnDllLoader.Exec("POLY TEXALIGN WALLDIR")
    End Sub

    Private Sub btnWallPan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWallPan.Click
        UnDllLoader.Exec("POLY TEXALIGN WALLPAN")
    End Sub

    Private Sub btnOneTile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOneTile.Click
        UnDllLoader.Exec("POLY TEXALIGN ONETILE")
    End Sub

    Private Sub btnResetPan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResetPan.Click
        UnDllLoader.Exec("POLY TEXPAN RESET")
    End Sub

    Private Sub btnUnalign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnalign.Click
        UnDllLoader.Exec("POLY TEXALIGN DEFAULT")
    End Sub

    Private Sub btnWallColumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWallColumn.Click
        ' The texel count from the numeric control is appended using its default string form.
        UnDllLoader.Exec("POLY TEXALIGN WALLCOLUMN TEXELS=" & nuWallColumnTexels.Value)
    End Sub

    Private Sub PolyWindow_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close and hiding keeps this instance and its callback handler, so
        ' reopening shows the same window.
        e.Cancel = True
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Reads the "POLY" properties (singular, unlike the "POLYS" keys used for flags) and shows the
    ''' raw strings in the labels.
    ''' </summary>
    Public Sub RefreshStats()
        lbDynamicLights.Text = UnDllLoader.GetProp("POLY", "DYNAMICLIGHTS")
        lbStaticLights.Text = UnDllLoader.GetProp("POLY", "STATICLIGHTS")
        lbMeshels.Text = UnDllLoader.GetProp("POLY", "MESHELS")
        lbMeshSize.Text = UnDllLoader.GetProp("POLY", "MESHSIZE")
    End Sub

End Class
