Public Class FlagSelector
    ''' <summary>
    ''' This builds and shows a new dialog instead of using this instance. List index i always
    ''' matches flagList(i).
    ''' </summary>
    Public Function ShowSelector(ByVal flagList() As FlagLists.FlagInfo, ByVal flagValues As ULong, ByVal multiSelect As Boolean) As ULong
        Using frm As New FlagSelector
            If multiSelect Then
                frm.ListBox1.SelectionMode = SelectionMode.MultiExtended
            Else
                frm.ListBox1.SelectionMode = SelectionMode.One
            End If
            For i As Integer = 0 To flagList.GetUpperBound(0)
                frm.ListBox1.Items.Add(flagList(i).Name)
                ' With multiSelect an item starts selected when any of its bits is set in flagValues. For
                ' example, values 1, 2 and 4 with flagValues 5 preselect the first and third items.
                ' Without it, flagValues is one value, and only the item equal to it starts selected.
                frm.ListBox1.SetSelected(i, If(multiSelect, (flagValues And flagList(i).Value) <> 0UL, flagList(i).Value = flagValues))
            Next i
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The result is the OR of the selected values, so bits in flagValues that no list item
                ' covers are lost.
                Dim newValues As ULong = 0
                For i As Integer = 0 To frm.ListBox1.Items.Count - 1
                    If frm.ListBox1.GetSelected(i) Then newValues = newValues Or flagList(i).Value
                Next i
                Return newValues
            Else
                ' Only the OK button sets OK. Any other close returns flagValues unchanged.
                Return flagValues
            End If
        End Using
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub FlagSelector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Utils.PlaceWindowBelowCursor(Me)
    End Sub
End Class
