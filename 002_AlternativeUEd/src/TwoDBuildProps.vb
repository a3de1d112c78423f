Public Class TwoDBuildProps
    Public Function ShowProps( _
        ByVal title As String, ByVal prop1 As String, ByRef value1 As Double, _
        Optional ByVal prop2 As String = "", Optional ByRef value2 As Double = -1) As Boolean
        Text = title
        ' With no second name, the second row is hidden and value2 is neither shown nor changed.
        If prop2 = "" Then
            labProp2.Visible = False
            tbProp2.Visible = False
        Else
            labProp2.Visible = True
            tbProp2.Visible = True
            labProp2.Text = prop2
            tbProp2.Text = NumToStr(value2)
        End If
        labProp1.Text = prop1
        tbProp1.Text = NumToStr(value1)
        ' The form is reused, and Mono keeps the last result when it is shown again.
        Me.DialogResult = DialogResult.None
        Dim res As DialogResult = Me.ShowDialog()
        Dim new1 As Double = StrToNum(tbProp1.Text), new2 As Double = value2
        If prop2 <> "" Then
            new2 = StrToNum(tbProp2.Text)
        End If
        ' And binds tighter than Or, so value2 counts only when a second name was given. A value
        ' that is not a number, or a close without OK, leaves the caller's values as they were.
        If [Double].IsNaN(new1) Or prop2 <> "" And [Double].IsNaN(new2) Or res <> DialogResult.OK Then
            Return False
        Else
            value1 = new1
            value2 = new2
            Return (res = DialogResult.OK)
        End If
    End Function

    Private Sub btnOK_Click( _
        ByVal sender As Object, ByVal e As EventArgs) _
    Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub TwoDBuildProps_Load( _
        ByVal sender As Object, ByVal e As EventArgs) _
    Handles MyBase.Load
        PlaceWindowBelowCursor(Me)
    End Sub
End Class
