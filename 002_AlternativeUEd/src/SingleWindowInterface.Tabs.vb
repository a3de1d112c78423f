' Drives the brush-builder, macro and tools tabs of the main window, mostly by turning clicks into
' text commands passed to UnDllLoader.Exec. RefreshBrushBuilders makes one button per loaded brush
' builder and stores its list index in Tag, so the shared click and mouse-down handlers can find
' that builder again. The macro handlers share the RecordedMacro field: empty means no recording
' is running, otherwise it holds the name being recorded.
#Region " Imports "

Imports System.IO

Imports BrushBuilderBase

#End Region

Partial Public Class SingleWindowInterface
    Inherits System.Windows.Forms.Form

#Region "Designer"

#End Region

#Region "Brush builders tab"

    Private Sub menuSavePolys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSavePolys.Click
        Dim file = Utils.ShowSaveDialog("T3D files|*.t3d|All files|*.*", "Save polys", "", "")
        ' Nothing is sent unless the dialog returned a non-empty path; the merge question is only
        ' asked after a file is chosen.
        If file <> "" Then
            Dim mergeplanars = (MessageBox.Show("Merge planars?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes)
            UnDllLoader.Exec("MAP SAVEPOLYS FILE=" & Utils.Quotes(file) & " MERGE=" & Utils.OnOff(mergeplanars))
        End If
    End Sub

    Private Sub btn2DS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2DS.Click
        Utils.ShowOrFocusForm(TwoDForm)
    End Sub

    Public Sub RefreshBrushBuilders()
        flpBrushBuilders.Controls.Clear()
        For i As Integer = 0 To BrushBuilderLoader.BrushBuilders.Count - 1
            Dim curBB = BrushBuilderLoader.BrushBuilders(i)
            Dim butBB As New Button()
            butBB.BackColor = Color.Gray
            butBB.Image = curBB.Icon
            butBB.Margin = New System.Windows.Forms.Padding(0)
            butBB.Size = New System.Drawing.Size(37, 35)
            MainToolTip.SetToolTip(butBB, curBB.Name)
            ' The list index, not the builder itself, is kept here; both handlers below turn it
            ' back into an index into BrushBuilderLoader.BrushBuilders.
            butBB.Tag = i
            AddHandler butBB.Click, AddressOf BrushBuilderButton_Click
            AddHandler butBB.MouseDown, AddressOf BrushBuilderButton_MouseDown
            flpBrushBuilders.Controls.Add(butBB)
        Next
        ' Sizes the panel for three 35-pixel buttons per row, rounding up, so 7 builders give
        ' Ceiling(7/3) = 3 rows, which is 105 pixels.
        flpBrushBuilders.Height = CInt(Math.Ceiling(BrushBuilderLoader.BrushBuilders.Count / 3) * 35)
        ' Keeps the controls below the button grid 3 pixels under it after its height changes.
        pStuffBelowBBs.Top = flpBrushBuilders.Bottom + 3
    End Sub
    Public Sub BrushBuilderButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim butClick = CType(sender, Button)
        If butClick.Tag Is Nothing Then Return
        Dim idxBrush = CInt(butClick.Tag)
        BrushBuilderLoader.BrushBuilders(idxBrush).BuildPressed()
    End Sub

    Public Sub BrushBuilderButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Only a right press opens the builder's properties; a left click reaches
        ' BrushBuilderButton_Click and builds instead.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim butClick = CType(sender, Button)
            If butClick.Tag Is Nothing Then Return
            Dim idxBrush = CInt(butClick.Tag)
            BrushBuilderLoader.BrushBuilders(idxBrush).ShowProperties()
        End If
    End Sub

#End Region

#Region "Macros tab"

    Private Sub menuMacroLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuMacroPlay.Click
        ' Playback is refused while RecordedMacro holds a name, so playing never overlaps a
        ' recording.
        If RecordedMacro <> "" Then
            MessageBox.Show("A macro is being recorded currently.")
            Exit Sub
        End If

        Dim file = Utils.ShowOpenDialog("MAC files|*.mac|All files|*.*", "Load a macro", "")
        If file = "" Then Return
        ' The same generated name is used by both the LOAD and the PLAY command below.
        Dim tempname = GetUniqueMacroName()

        UnDllLoader.Exec("MACRO LOAD NAME=" & tempname & " FILE=" & Utils.Quotes(file))
        UnDllLoader.Exec("MACRO PLAY NAME=" & tempname)
    End Sub

    Private Sub menuMacroRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuMacroRecord.Click
        ' Each click toggles recording, with the menu check mark showing which state is active.
        If RecordedMacro = "" Then
            RecordedMacro = GetUniqueMacroName()
            menuMacroRecord.Checked = True
            UnDllLoader.Exec("MACRO RECORD NAME=" & RecordedMacro)
        Else
            ' Recording ends before the save dialog opens, so cancelling the dialog still stops
            ' recording, and RecordedMacro is cleared either way.
            UnDllLoader.Exec("MACRO ENDRECORD")
            menuMacroRecord.Checked = False

            Dim file = Utils.ShowSaveDialog("MAC files|*.mac|All files|*.*", "Save recorded macro", "", "")
            If file <> "" Then
                UnDllLoader.Exec("MACRO SAVE NAME=" & RecordedMacro & " FILE=" & Utils.Quotes(file))
            End If

            RecordedMacro = ""
        End If
    End Sub

#End Region

#Region "Tools tab"

    Private Sub menuResourceBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuResourceBrowser.Click
        ' The "resbr" setting is compared in lower case; any value other than these three opens no
        ' browser.
        Select Case EdSettings.Settings.GetProp("resbr", "").ToLower
            Case "u95" : Utils.ShowOrFocusForm(U95ResourceTree)
            Case "0.86" : Utils.ShowOrFocusForm(ResourceTree)
            Case "u98" : Utils.ShowOrFocusForm(U98ResourceBrowser)
        End Select
    End Sub

    Private Sub menuUnrealInterface_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuUnrealInterface.Click
        Utils.ShowOrFocusForm(InterfaceToolbar)
    End Sub
#End Region

    Public Delegate Sub EdCallbackEventHandler(ByVal num As EUnrealEdCallbacks)
    Public Delegate Sub SubNoArgs()

End Class
