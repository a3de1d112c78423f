''' <summary>
''' Previews a texture at a chosen zoom and shows its size. RefreshTexture reads the size as "w,h"
''' text, scales it by the cmbZoom percent and opens camera TexPropCam into pHolder; closing the
''' form closes that camera. Texture must be set before a refresh.
''' </summary>
Public Class TextureProperties
    Public Texture As String

    Public Sub RefreshTexture()
        Dim res As String = GetProp("Texture", "Size Texture=" & Quotes(Texture))
        Dim i As Integer = res.IndexOf(","c)
        ' A reply without a comma leaves the preview and the text boxes as they were.
        If i = -1 Then Exit Sub
        Dim w As Integer = CInt(res.Substring(0, i))
        Dim h As Integer = CInt(res.Substring(i + 1))
        Dim zoom As Double
        If cmbZoom.SelectedItem Is Nothing Then
            zoom = 1
        Else
            ' For example, an item "200" gives zoom 2, so a 64x32 texture opens at 128x64.
            zoom = Val(cmbZoom.SelectedItem) / 100
        End If
        Exec("CAMERA OPEN TEXTURE=" & Quotes(Texture) & _
             " NAME=TexPropCam X=0 Y=0 XR=" & NumToStr(w * zoom) & _
             " YR=" & NumToStr(h * zoom) & " REN=" & REN_TEXVIEW & _
             " FLAGS=" & 57856 & " HWND=" & pHolder.Handle.ToInt32)
        tbTexture.Text = Texture
        tbSize.Text = w & "x" & h
    End Sub

    Private Sub TextureProperties_FormClosed( _
        ByVal sender As Object, ByVal e As FormClosedEventArgs) _
    Handles Me.FormClosed
        Exec("CAMERA CLOSE NAME=TexPropCam")
    End Sub

    Private Sub TextureProperties_Load( _
        ByVal sender As Object, ByVal e As EventArgs) _
    Handles MyBase.Load
        cmbZoom.SelectedIndex = 2
    End Sub

    Private Sub cmbZoom_SelectedIndexChanged( _
        ByVal sender As Object, ByVal e As EventArgs) _
    Handles cmbZoom.SelectedIndexChanged
        ' While the form is hidden, a zoom change does not refresh the preview.
        If Me.Visible Then RefreshTexture()
    End Sub

    Private Sub btnClear_Click( _
        ByVal sender As Object, ByVal e As EventArgs) _
    Handles btnClear.Click
        Exec("TEXTURE CLEAR NAME=" & Quotes(Texture))
    End Sub
End Class
