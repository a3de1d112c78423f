''' <summary>
''' Shows the text and title in a new, non-modal window, not in the instance called.
''' </summary>
Public Class LongTextWindow

    Public Sub ShowText(text As String, Optional ByVal title As String = "Long text window")
        Dim ltw As New LongTextWindow
        ltw.TextBox1.Text = text
        ltw.Text = title
        ltw.Show()
    End Sub

End Class
