''' <summary>
''' Builds a camera command from the ticked options and runs it through UnDllLoader.Exec, or sends a
''' command that closes all cameras. Every close, including losing focus, is cancelled in
''' FormClosing, so the form is only hidden. Flag and render values can also be picked through
''' FlagSelector.
''' </summary>
Public Class NewCameraWindow
    Private Sub btnOpenCamera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenCamera.Click
        Dim cmd As String = "CAMERA " & EdModule.CameraOpenKeyword()

        ' Each option is added, with a leading space, only when its box is ticked. For example,
        ' ticking only size with 640 and 480 adds " XR=640 YR=480" after the open keyword.
        If cbSize.Checked Then cmd &= " XR=" & nuCameraWidth.Value & " YR=" & nuCameraHeight.Value
        If cbFlags.Checked Then cmd &= " FLAGS=" & nuFlags.Value
        If cbMisc1.Checked Then cmd &= " MISC1=" & nuMisc1.Value
        If cbMisc2.Checked Then cmd &= " MISC2=" & nuMisc2.Value
        If cbRen.Checked Then cmd &= " REN=" & nuRen.Value
        If cbName.Checked Then cmd &= " NAME=" & tbName.Text
        ' Extra parameters are appended exactly as typed.
        If cbOtherParams.Checked Then cmd &= " " & tbOtherParams.Text

        UnDllLoader.Exec(cmd)

        Me.Close()
    End Sub

    Private Sub btnCloseAllCameras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseAllCameras.Click
        UnDllLoader.Exec("CAMERA CLOSE ALL")
        Me.Close()
    End Sub


    Private Sub NewCameraWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With Me
            ' Centres the form on the mouse pointer, keeping its top-left corner at zero or more.
            ' For example, width 300 with pointer X 100 gives X 0.
            .SetDesktopLocation(Math.Max(0, MousePosition.X - .Width / 2), Math.Max(0, MousePosition.Y - .Height / 2))
        End With
    End Sub


    Private Sub NewCameraWindow_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        Me.Close()
    End Sub

    Private Sub NewCameraWindow_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Some controls won't release the mouse if the form if immediately closed. I just
        'hide the corpse instead. Also, its owner won't let go of it.
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub btnFlags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlags.Click
        ' The selector receives the current value as UInt64, and its result replaces the field's
        ' value.
        nuFlags.Value = FlagSelector.ShowSelector(FlagLists.ShowFlags, Convert.ToUInt64(nuFlags.Value), True)
    End Sub

    Private Sub btnRen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRen.Click
        nuRen.Value = FlagSelector.ShowSelector(FlagLists.RenderTypes, Convert.ToUInt64(nuRen.Value), False)
    End Sub
End Class
