''' <summary>
''' Opens a rendering camera inside this form by passing a CAMERA OPEN command to UnDllLoader.Exec,
''' with the window handle as both HWND and NAME and the form's width and height as the resolution.
''' The first open waits for FormLoadedTimer's first tick, and the timer stops itself so the open
''' runs once and then sets isLoaded. Resizes before that are ignored. Later resizes reopen the
''' camera at the new size without FLAGS or REN. F5 shows PolyWindow, or focuses it if it is already
''' visible.
''' </summary>
Public Class CamWindow

    Private Sub CamWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormLoadedTimer.Start()
    End Sub

    Private Sub FormLoadedTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormLoadedTimer.Tick
        FormLoadedTimer.Stop()
        UnDllLoader.Exec("CAMERA OPEN HWND=" & Convert.ToString(Handle) & " X=0 Y=0 XR=" & Width & " YR=" & Height & " FLAGS=1737 REN=6 NAME=" & Convert.ToString(Handle))
        isLoaded = True
    End Sub

    Private Sub CamWindow_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If isLoaded Then
            UnDllLoader.Exec("CAMERA OPEN HWND=" & Convert.ToString(Handle) & " X=0 Y=0 XR=" & Width & " YR=" & Height & " NAME=" & Convert.ToString(Handle))
        End If
    End Sub

    Private Sub CamWindow_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then
            If PolyWindow.Visible = True Then
                PolyWindow.Focus()
            Else
                PolyWindow.Show()
            End If
        End If
    End Sub

    Dim isLoaded As Boolean = False

End Class
