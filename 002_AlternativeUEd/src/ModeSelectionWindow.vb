''' <summary>
''' When the form loads, each button placed directly on it with the tag "modesetbutton" is wired to
''' one handler that sends a MODE command built from that button's caption.
''' </summary>
Public Class ModeSelectionWindow

    Private Sub ModeSelectionWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each c As Control In Me.Controls
            If TypeOf c Is Button And c.Tag = "modesetbutton" Then AddHandler c.Click, AddressOf ModeSetButton_Click
        Next
    End Sub
    Sub ModeSetButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The caption is uppercased and appended, so a button reading "Edit" sends "MODE EDIT".
        UnDllLoader.Exec("MODE " + DirectCast(sender, Button).Text.ToUpper)
    End Sub
End Class
