''' <summary>
''' Adds a special brush when OK is clicked. Semisolid and nonsolid brushes go through UnrW calls;
''' any other choice sends a BRUSH ADD console command built from the checked radio button's
''' caption.
''' </summary>
Public Class AddSpecialWindow

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If rbSemisolid.Checked Then
            UnrW.BrushAddSemisolid()
        ElseIf rbNonsolid.Checked Then
            UnrW.BrushAddNonsolid()
        Else
            ' The checked button's caption, upper-cased, becomes the command argument.
            UnDllLoader.Exec("BRUSH ADD " & GetSelectedRadioButton.Text.ToUpper)
        End If
    End Sub

    ''' <summary>
    ''' Scans only the form's direct child controls and returns the first checked radio button, or
    ''' Nothing.
    ''' </summary>
    Function GetSelectedRadioButton() As RadioButton
        Dim l As Control, t As RadioButton
        For Each l In Me.Controls
            If TypeOf (l) Is RadioButton Then
                t = l
                If t.Checked Then Return t
            End If
        Next l
        Return Nothing
    End Function

End Class
