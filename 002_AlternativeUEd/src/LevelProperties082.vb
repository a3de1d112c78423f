''' <summary>
''' Loads five level properties, keys "0" to "4" of the "lev" group, into text boxes through
''' GetProp, and writes each box back with SetProp whenever its text changes. CanChangeProps keeps
''' the filling done in Load from being written straight back.
''' </summary>
Public Class LevelProperties082

    Dim CanChangeProps As Boolean = False

    Private Sub LevelProperties082_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Setting Text below raises TextChanged, so the handlers must stay off until every box is
        ' filled.
        CanChangeProps = False
        tbLevelName.Text = GetProp("lev", "0")
        tbCreator.Text = GetProp("lev", "1")
        tbRelease.Text = GetProp("lev", "2")
        tbDesignNotes.Text = GetProp("lev", "3")
        tbProject.Text = GetProp("lev", "4")
        ' User edits are saved only from this point on.
        CanChangeProps = True
    End Sub

    Private Sub tbLevelName_TextChanged(sender As Object, e As EventArgs) Handles tbLevelName.TextChanged
        If CanChangeProps = True Then
            ' Every change is stored at once, so there is no separate save step.
            SetProp("lev", "0", tbLevelName.Text)
        End If
    End Sub

    Private Sub tbCreator_TextChanged(sender As Object, e As EventArgs) Handles tbCreator.TextChanged
        If CanChangeProps = True Then
            SetProp("lev", "1", tbCreator.Text)
        End If
    End Sub

    Private Sub tbRelease_TextChanged(sender As Object, e As EventArgs) Handles tbRelease.TextChanged
        If CanChangeProps = True Then
            SetProp("lev", "2", tbRelease.Text)
        End If
    End Sub

    Private Sub tbDesignNotes_TextChanged(sender As Object, e As EventArgs) Handles tbDesignNotes.TextChanged
        If CanChangeProps = True Then
            SetProp("lev", "3", tbDesignNotes.Text)
        End If
    End Sub

    Private Sub tbProject_TextChanged(sender As Object, e As EventArgs) Handles tbProject.TextChanged
        If CanChangeProps = True Then
            SetProp("lev", "4", tbProject.Text)
        End If
    End Sub
End Class
