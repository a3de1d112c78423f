' Lists resource entries returned by UnDllLoader for a "type name" string; the combo box starts
' from a fixed array, and activating a listed item queries again with its text, descending one
' level.
Imports System.Windows.Forms

Public Class ResourceTree
    Public Sub AddResourcesUnder(ByVal name As String)
        Me.ListView1.BeginUpdate()
        Me.ListView1.Items.Clear()

        ' Field 0 of the space-split argument is the type and field 1 the name, e.g. "Array Root"
        ' sends "query name=Root type=Array"; empty entries in the comma-separated reply are
        ' dropped.
        Dim names As String() = UnDllLoader.GetProp("res", "query name=" + name.Split(New Char() {" "c})(1) + " type=" + name.Split(New Char() {" "c})(0)).Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
        Dim i As Integer = 0
        While (i <= names.GetUpperBound(0))
            ' Keep only the text before the first "|".
            names(i) = names(i).Split(New Char() {"|"c})(0)
            i += 1
        End While
        Dim n As Integer = 0
        While (n <= names.GetUpperBound(0))
            Me.ListView1.Items.Add(names(n))
            n += 1
        End While

        Me.ListView1.EndUpdate()
    End Sub

    Private Sub cmbName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbName.SelectedIndexChanged
        If Me.cmbName.SelectedIndex <> -1 Then
            Dim str As String = ""
            If (Me.cmbName.SelectedIndex = 0) Then
                str = "Array Root"
            Else


                If (Me.cmbName.SelectedIndex = 1) Then
                    str = "Array Array"
                End If
            End If

            Me.AddResourcesUnder(str)
        End If
    End Sub


    Private Sub ListView1_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.ItemActivate
        If (Me.ListView1.SelectedItems.Count = 1) Then
            Me.AddResourcesUnder(Me.ListView1.SelectedItems.Item(0).Text)
        End If
    End Sub
End Class
