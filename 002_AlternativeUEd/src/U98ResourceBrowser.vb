''' <summary>
''' Lists objects by class, package and group through the engine's OBJ queries.
''' </summary>
Public Class U98ResourceBrowser

    Private Sub U98ResourceBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting index 0 raises SelectedIndexChanged, which refreshes; when a class is already
        ' selected no change event would fire, so RefreshPackages is called directly.
        If cmbClass.SelectedIndex < 0 Then cmbClass.SelectedIndex = 0 Else RefreshPackages()
    End Sub

    Private Sub cmbClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClass.SelectedIndexChanged
        RefreshPackages()
    End Sub

    ''' <summary>
    ''' Groups and objects depend on the chosen package, so all three lists are emptied before the
    ''' packages of the class are read back as one comma-separated string.
    ''' </summary>
    Public Sub RefreshPackages()
        lbPackages.Items.Clear()
        lbGroups.Items.Clear()
        lbObjects.Items.Clear()
        lbPackages.Items.AddRange(UnDllLoader.GetProp("OBJ", "PACKAGES CLASS=" & cmbClass.Text).Split(","c))
    End Sub

    Private Sub lbPackages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbPackages.SelectedIndexChanged
        lbGroups.Items.Clear()
        lbObjects.Items.Clear()
        lbGroups.Items.AddRange(UnDllLoader.GetProp("OBJ", "GROUPS CLASS=" & cmbClass.Text & " PACKAGE=" & CStr(lbPackages.SelectedItem)).Split(","c))
    End Sub

    Private Sub lbGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbGroups.SelectedIndexChanged
        lbObjects.Items.Clear()
        ' Object names are split on spaces, while packages and groups are split on commas.
        lbObjects.Items.AddRange(UnDllLoader.GetProp("Obj", "Query Type=" & cmbClass.Text & " Package=" & CStr(lbPackages.SelectedItem) & " Group=" & CStr(lbGroups.SelectedItem)).Split(" "c))
    End Sub
End Class
