' Shows the engine's resources in a tree view, either nested from the root query down or as a flat
' list of all. Each query runs a command through UnDllLoader.Exec, then reads names from the
' QUERYRES property one at a time until an empty string comes back. AddStuffUnder recurses through
' each child's own query.
Partial Public Class U95ResourceTree
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
	Private Sub btnQueryTree_Click(sender As System.Object, e As System.EventArgs) Handles btnQueryTree.Click
		RefreshStuff(True)
	End Sub

	Private Sub btnQueryAll_Click(sender As System.Object, e As System.EventArgs) Handles btnQueryAll.Click
		RefreshStuff(False)
	End Sub

	Public Sub RefreshStuff(tree As Boolean)
		' Suspending repaint avoids a redraw for every added node.
		tvMain.BeginUpdate()
		tvMain.Nodes.Clear()
		If tree Then
			Dim l = GetResources()
			For i = 0 To l.Count - 1
				Dim nod = tvMain.Nodes.Add(l(i))
				AddStuffUnder(nod)
			Next
		Else
			Dim l = GetResources("All")
			For i = 0 To l.Count - 1
				tvMain.Nodes.Add(l(i))
			Next
		End If
		tvMain.EndUpdate()
	End Sub

	Public Sub AddStuffUnder(node As TreeNode)
		' The node text must begin with the ID followed by a space.
		Dim id = node.Text.Substring(0, node.Text.IndexOf(" "c))
		UnDllLoader.Exec("RESOURCE QUERY ID=" & id)
		Dim l = GetResources(id)
		For i = 0 To l.Count - 1
			Dim nod = node.Nodes.Add(l(i))
			AddStuffUnder(nod)
		Next
	End Sub

	Public Function GetResources(Optional id As String = "") As List(Of String)
		Dim out As New List(Of String)
		If id = "" Then
			UnDllLoader.Exec("RESOURCE QUERY ROOT")
		ElseIf id = "All" Then
			UnDllLoader.Exec("RESOURCE QUERY ALL")
		Else
			UnDllLoader.Exec("RESOURCE QUERY ID=" & id)
		End If
		Dim name = UnDllLoader.GetProp("RES", "QUERYRES")
		' An empty name ends the list.
		While name <> ""
			out.Add(name)
			name = UnDllLoader.GetProp("RES", "QUERYRES")
		End While
		Return out
	End Function
End Class
