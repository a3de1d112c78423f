Imports System.Windows.Forms

Public Class ViewportForm
    ''' <summary>
    ''' Sent as they are in the CAMERA command; changes take effect only on the next OpenCamera.
    ''' </summary>
    Public FLAGS As Integer = 1881
    Public REN As Integer = REN_DYNLIGHT

    Private IsCameraOpened As Boolean = False

    ''' <summary>Keeps the last assigned unique number</summary>
    Private Shared UniqueNum As Integer = 0
    ''' <summary>Holds this instance's unique number</summary>
    Private MyUniqueNum As Integer

    ''' <summary>
    ''' Each instance has its own camera name, so refresh and close reach only its own camera.
    ''' </summary>
    Private Function GetMyUniqueName() As String
        Return "viewportcam" & MyUniqueNum
    End Function

    Public Sub OpenCamera()
        'CAMERA (OnComma)
        '(X=0 Y=0) (XR=x) (YR=y) (HiRes) (Fullscreen) (Name=camera) (NoHide)
        '(FLAGS[=flags]) (ALWAYS[=0/1]) (CLOSE[=0/1]) (HWND=hwnd)
        '(REN=ren) (SPEED=speed)
        UnDllLoader.Exec("CAMERA " & EdModule.CameraOpenKeyword() & _
            " X=0 Y=0 XR=" & Width & _
            " YR=" & Height & _
            " FLAGS=" & FLAGS & _
            " REN=" & REN & _
            " HWND=" & CInt(Handle) & _
            " NAME=" & GetMyUniqueName)

        IsCameraOpened = True
    End Sub

    Private Function CameraRefreshKeyword()
        Return EdModule.CameraOpenKeyword
    End Function

    Public Sub RefreshCamera()
        ' Resize can fire before OpenCamera, hence the guard. Refresh sends the full size, as open
        ' does.
        If IsCameraOpened Then UnDllLoader.Exec("CAMERA " & CameraRefreshKeyword() & " X=0 Y=0 XR=" & Width & " YR=" & Height & " NAME=" & GetMyUniqueName)
    End Sub

    Public Sub CloseCamera()
        UnDllLoader.Exec("CAMERA CLOSE NAME=" & GetMyUniqueName)
    End Sub

    Private Sub ViewportControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        RefreshCamera()
    End Sub
    Private Sub ViewportControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'assign number
        MyUniqueNum = UniqueNum
        UniqueNum += 1
    End Sub

    Private Sub ViewportForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If IsCameraOpened Then 
            CloseCamera()
        End If
    End Sub
End Class
