''' <summary>
''' Shows one of two bitmaps as its background, depending on a Boolean checked state. Setting
''' Checked in code raises only CheckedChanged. A click while the control is enabled toggles the
''' state and then also raises CheckedChangedByUser, so listeners can tell user changes apart from
''' code changes. The image is refreshed on Load and on every Checked set.
''' </summary>
<System.ComponentModel.DefaultEvent("CheckedChanged")> _
Public Class ImageCheckBox

    Private _checked As Boolean
    ''' <summary>
    ''' Shadows hides an inherited member of the same name, so handlers bound through this class
    ''' receive this event instead.
    ''' </summary>
    Public Shadows Event CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Event CheckedChangedByUser(ByVal sender As Object, ByVal e As EventArgs)

    Public Property Checked() As Boolean
        Get
            Return _checked
        End Get
        Set(ByVal value As Boolean)
            ' The event fires even when the value is unchanged, and it fires before RefreshImage,
            ' so handlers still see the old BackgroundImage.
            _checked = value
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RefreshImage()
        End Set
    End Property

    Private _imageChecked As Bitmap
    ''' <summary>
    ''' Replacing either bitmap does not repaint. The change only appears on the next Checked set or
    ''' on Load.
    ''' </summary>
    Public Property ImageChecked() As Bitmap
        Get
            Return _imageChecked
        End Get
        Set(ByVal value As Bitmap)
            _imageChecked = value
        End Set
    End Property

    Private _imageUnchecked As Bitmap
    Public Property ImageUnchecked() As Bitmap
        Get
            Return _imageUnchecked
        End Get
        Set(ByVal value As Bitmap)
            _imageUnchecked = value
        End Set
    End Property

    Private Sub RefreshImage()
        Me.BackgroundImage = If(Checked, ImageChecked, ImageUnchecked)
    End Sub

    Private Sub ImageCheckBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshImage()
    End Sub

    Private Sub ImageCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        If Me.Enabled Then
            Checked = Not Checked
            RaiseEvent CheckedChangedByUser(Me, EventArgs.Empty)
        End If
    End Sub
End Class
