''' <summary>
''' A three-position switch with State 0, 1 or 2, shown as Image0, Image1 or Image2 in the
''' background. A left mouse press steps forward and wraps from 2 to 0; a right press steps back and
''' wraps from 0 to 2. Each press raises StateChanged through the setter and then
''' StateChangedByUser. Other buttons, and any press while disabled, are ignored. Setting State in
''' code raises only StateChanged.
''' </summary>
<System.ComponentModel.DefaultEvent("StateChanged")> _
Public Class ImageThreeStateSwitch

    Private _state As Integer
    Public Event StateChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event StateChangedByUser(ByVal sender As Object, ByVal e As EventArgs)

    Public Property State() As Integer
        Get
            Return _state
        End Get
        Set(ByVal value As Integer)
            ' Out-of-range values throw and leave the state unchanged; for example, 3 or -1
            ' throws. Valid values raise the event before the image updates, even when the state
            ' is unchanged.
            If value >= 0 And value <= 2 Then
                _state = value
                RaiseEvent StateChanged(Me, EventArgs.Empty)
                RefreshImage()
            Else
                Throw New Exception("Wrong state number: " & value)
            End If
        End Set
    End Property

    Public Sub NextState()
        ' Example: State 2 becomes 0 instead of 3, so the setter's range check is never hit here.
        If State = 2 Then State = 0 Else State += 1
    End Sub

    Public Sub PrevState()
        If State = 0 Then State = 2 Else State -= 1
    End Sub

    Private _image0, _image1, _image2 As Bitmap
    Public Property Image0() As Bitmap
        Get
            Return _image0
        End Get
        Set(ByVal value As Bitmap)
            _image0 = value
        End Set
    End Property
    Public Property Image1() As Bitmap
        Get
            Return _image1
        End Get
        Set(ByVal value As Bitmap)
            _image1 = value
        End Set
    End Property
    Public Property Image2() As Bitmap
        Get
            Return _image2
        End Get
        Set(ByVal value As Bitmap)
            _image2 = value
        End Set
    End Property

    Private Sub RefreshImage()
        ' The setter keeps State in 0 to 2, so exactly one case matches. The default of 0 shows
        ' Image0 when the control loads.
        Select Case State
            Case 0
                Me.BackgroundImage = Image0
            Case 1
                Me.BackgroundImage = Image1
            Case 2
                Me.BackgroundImage = Image2
        End Select
    End Sub

    ''' <summary>
    ''' MouseDown is used so both buttons are handled and the switch reacts on the press rather than
    ''' on the release.
    ''' </summary>
    Private Sub ImageThreeStateSwitch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If Me.Enabled Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                NextState()
                RaiseEvent StateChangedByUser(Me, EventArgs.Empty)
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                PrevState()
                RaiseEvent StateChangedByUser(Me, EventArgs.Empty)
            End If
        End If
    End Sub

    Private Sub ImageThreeStateSwitch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshImage()
    End Sub
End Class
