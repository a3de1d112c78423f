''' <summary>
''' Hosts four ViewportForm instances as child windows in the panels of two split containers:
''' SplitContainer2 holds the left column and SplitContainer3 holds the right column. OpenCameras
''' builds all four and gives each its own REN value. Until OpenCameras runs, the four properties
''' return Nothing and the resize handlers do nothing. After it runs, each panel's Resize handler
''' keeps its form filling that panel's client area.
''' </summary>
Public Class FourViewports

    Private lefttopCam, righttopCam, leftbottomCam, rightbottomCam As ViewportForm

    Public ReadOnly Property LeftTopViewport() As ViewportForm
        Get
            Return lefttopCam
        End Get
    End Property

    Public ReadOnly Property RightTopViewport() As ViewportForm
        Get
            Return righttopCam
        End Get
    End Property

    Public ReadOnly Property LeftBottomViewport() As ViewportForm
        Get
            Return leftbottomCam
        End Get
    End Property

    Public ReadOnly Property RightBottomViewport() As ViewportForm
        Get
            Return rightbottomCam
        End Get
    End Property

    ''' <summary>
    ''' Each form is set up in the same order: configure it, embed it, size it to its panel, show
    ''' it, then call OpenCamera. The size is copied only once here, so later panel changes reach
    ''' the forms only through the Resize handlers below.
    ''' </summary>
    Public Sub OpenCameras()
        lefttopCam = New ViewportForm
        lefttopCam.REN = REN_ORTHXY
        ' Clears SHOW_MENU from FLAGS. The left-bottom view is the only one that keeps that bit.
        lefttopCam.FLAGS = lefttopCam.FLAGS And Not SHOW_MENU
        ' TopLevel must be False before Parent is assigned, because WinForms refuses to add a
        ' top-level form as a child control.
        lefttopCam.TopLevel = False
        lefttopCam.Location = Point.Empty
        lefttopCam.Parent = SplitContainer2.Panel1
        lefttopCam.Size = SplitContainer2.Panel1.ClientSize
        lefttopCam.Show()
        lefttopCam.OpenCamera()
        righttopCam = New ViewportForm
        righttopCam.REN = REN_ORTHXZ
        righttopCam.FLAGS = righttopCam.FLAGS And Not SHOW_MENU
        righttopCam.TopLevel = False
        righttopCam.Location = Point.Empty
        righttopCam.Parent = SplitContainer3.Panel1
        righttopCam.Size = SplitContainer3.Panel1.ClientSize
        righttopCam.Show()
        righttopCam.OpenCamera()
        leftbottomCam = New ViewportForm
        leftbottomCam.REN = REN_DYNLIGHT
        leftbottomCam.TopLevel = False
        leftbottomCam.Location = Point.Empty
        leftbottomCam.Parent = SplitContainer2.Panel2
        leftbottomCam.Size = SplitContainer2.Panel2.ClientSize
        leftbottomCam.Show()
        leftbottomCam.OpenCamera()
        rightbottomCam = New ViewportForm
        rightbottomCam.REN = REN_ORTHYZ
        rightbottomCam.FLAGS = rightbottomCam.FLAGS And Not SHOW_MENU
        rightbottomCam.TopLevel = False
        rightbottomCam.Location = Point.Empty
        rightbottomCam.Parent = SplitContainer3.Panel2
        rightbottomCam.Size = SplitContainer3.Panel2.ClientSize
        rightbottomCam.Show()
        rightbottomCam.OpenCamera()
    End Sub

    ''' <summary>
    ''' The Nothing check matters because panels can resize during layout before OpenCameras has
    ''' created the forms. The other three handlers follow the same pattern.
    ''' </summary>
    Private Sub SplitContainer2_Panel1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer2.Panel1.Resize
        If lefttopCam IsNot Nothing Then
            lefttopCam.Size = SplitContainer2.Panel1.ClientSize
        End If
    End Sub

    Private Sub SplitContainer3_Panel1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer3.Panel1.Resize
        If righttopCam IsNot Nothing Then
            righttopCam.Size = SplitContainer3.Panel1.ClientSize
        End If
    End Sub

    Private Sub SplitContainer2_Panel2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer2.Panel2.Resize
        If leftbottomCam IsNot Nothing Then
            leftbottomCam.Size = SplitContainer2.Panel2.ClientSize
        End If
    End Sub

    Private Sub SplitContainer3_Panel2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitContainer3.Panel2.Resize
        If rightbottomCam IsNot Nothing Then
            rightbottomCam.Size = SplitContainer3.Panel2.ClientSize
        End If
    End Sub

End Class
