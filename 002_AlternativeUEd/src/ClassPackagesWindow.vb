''' <summary>
''' Fills a checked list box with the package names that UnDllLoader.GetProp returns for the
''' class-package query, both when the form loads and when Refresh is clicked. Save then runs one
''' OBJ SAVEPACKAGE command for each checked package, writing it to a file named after that package.
''' </summary>
Public Class ClassPackagesWindow
    Public Sub RefreshPackages()
        Dim packageList As String = UnDllLoader.GetProp("OBJ", "PACKAGES CLASS=CLASS")
        Dim packageNames As String() = packageList.Split(New Char() {","c})
        ' BeginUpdate and EndUpdate hold off repainting, so the list redraws once after every name
        ' is added.
        Me.clbPackages.BeginUpdate()
        Me.clbPackages.Items.Clear()
        For i As Integer = 0 To packageNames.GetUpperBound(0)
            Me.clbPackages.Items.Add(packageNames(i))
        Next
        Me.clbPackages.EndUpdate()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshPackages()
    End Sub

    Private Sub ClassPackagesWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshPackages()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        For i As Integer = 0 To Me.clbPackages.Items.Count - 1
            If Me.clbPackages.GetItemChecked(i) = True Then
                Dim packageName As Object = Me.clbPackages.Items(i)
                ' For example, a checked item Engine sends OBJ SAVEPACKAGE PACKAGE=Engine
                ' FILE=Engine.u.
                UnDllLoader.Exec("OBJ SAVEPACKAGE PACKAGE=" & packageName & " FILE=" & packageName & ".u")
            End If
        Next
    End Sub
End Class
