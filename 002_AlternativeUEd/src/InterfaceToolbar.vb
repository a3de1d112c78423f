Imports System.Text
Public Class InterfaceToolbar

    Private Sub btnGetUntilReturnsNothing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetUntilReturnsNothing.Click
        Dim Text As New StringBuilder 'used so that constant concatenation does not result in tons of performance & memory issues.
        Dim ReturnValue As String = ""
        Dim loop_count As Integer = 0

        'Start fetching
        Do
            ' Topic and item are the same on every call, so the loop ends only when the engine
            ' returns an empty string.
            ReturnValue = UnDllLoader.GetProp(tbGetPropTopic.Text, tbGetPropItem.Text)
            If ReturnValue <> "" Then
                Text.AppendLine(ReturnValue)
            Else
                Exit Do
            End If

            'We haven't gotten nothing yet, is there even a point in looping so far?
            If loop_count = 500 Then
                If MessageBox.Show("Continue?", "Infinite loop prevention", MessageBoxButtons.YesNo) = DialogResult.No Then
                    Exit Do
                Else
                    loop_count = 0
                End If
            End If

            loop_count += 1
        Loop

        'Show to user.
        My.Forms.LongTextWindow.ShowText(Text.ToString, "GetProp values")
    End Sub

    Private Sub btnSetProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetProp.Click
        ' The value written is whatever is in the result box, including text left by an earlier
        ' Get.
        UnDllLoader.SetProp(tbGetPropTopic.Text, tbGetPropItem.Text, tbGetPropResult.Text)
    End Sub

    Private Sub btnGetProp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetProp.Click
        tbGetPropResult.Text = UnDllLoader.GetProp(tbGetPropTopic.Text, tbGetPropItem.Text)
    End Sub

    Private Sub btnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecute.Click
        UnDllLoader.Exec(tbCommand.Text)
    End Sub
End Class
