' Shows the editor's class hierarchy as a tree, lets the user choose the current class, and sends
' load, save, delete and export commands to the engine as UnDllLoader text commands.
' RefreshClasses rebuilds the tree from UnClassTree.ClassTree and stores each UnClass in its
' node's Tag, so the export and default-property handlers can read the class object back. Handlers
' that change the set of classes follow the engine command with UnClassTree.GenerateTree and then
' RefreshClasses, so the tree matches the engine. Click and button handlers pass a class name to
' SetClass, which checks that the class exists before making it current.
Imports System.IO

Public Class ClassBrowser

    Public Sub New()
        InitializeComponent()
        ' Every instance gets the Window menu, also the one made after the browser was closed.
        DockableWindows.MakeWindowDockable(Me)
    End Sub

    Private Sub ClassBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshClasses()
    End Sub

    'Refreshes tree to contain only actor classes
    Public Sub RefreshClasses()
        Dim Root As UnClassTree.UnClass
        ' The Actor subtree is used only when the checkbox is checked and the getting method is
        ' Unreal088. If the checkbox is checked under any other method, the full tree is still
        ' shown.
        If Not cbActorClassesOnly.Checked Or UnClassTree.ClassGettingMethod <> UnClassTree.EClassGettingMethod.Unreal088 Then
            'Unreal 0.84 class getting method doesn't like getting actor subclasses individually
            Root = UnClassTree.ClassTree
        Else
            ' Actor becomes the single root, so classes outside the Actor branch are left out.
            Root = UnClassTree.ClassTree.FindSubclass("Actor")
        End If
        ' Repainting stays suspended until EndUpdate while the whole tree is cleared and rebuilt.
        MainTreeView.BeginUpdate()
        MainTreeView.Nodes.Clear()
        Dim NewNode As TreeNode = MainTreeView.Nodes.Add(Root.Name)
        ' AddClassesUnder and the export and diff handlers all read this Tag back as an UnClass.
        NewNode.Tag = Root
        AddClassesUnder(NewNode)
        ' Only the root node is expanded, so deeper branches start collapsed.
        MainTreeView.TopNode.Expand()
        MainTreeView.EndUpdate()
    End Sub

    'Adds all subclasses under specified classnode
    Public Sub AddClassesUnder(ByVal treeitem As TreeNode)
        ' The caller must already have stored an UnClass in the node's Tag. Each child gets its
        ' own Tag before the recursive call, and the recursion goes as deep as the class
        ' hierarchy.
        Dim Cls As UnClassTree.UnClass = treeitem.Tag
        For i As Integer = 0 To Cls.Subclasses.Count - 1
            Dim NewNode As TreeNode = treeitem.Nodes.Add(Cls.Subclasses(i).Name)
            NewNode.Tag = Cls.Subclasses(i)
            AddClassesUnder(NewNode)
        Next
    End Sub
    ''' <summary>
    ''' Builds child nodes from the names the engine returns for each node's text. Unlike
    ''' AddClassesUnder, it sets no Tag on the nodes it adds.
    ''' </summary>
    Public Sub AddClassesUnder084(ByVal treeitem As TreeNode)
        Dim classes As String() = EdModule.UnrW.GetClassesUnder084(treeitem.Text)
        If classes.Length > 0 Then
            For i As Integer = 0 To classes.GetUpperBound(0)
                Dim NewNode As TreeNode = treeitem.Nodes.Add(classes(i))
                AddClassesUnder084(NewNode)
            Next
        End If
    End Sub

    ''' <summary>
    ''' This handles both the double-click and the button, and it always acts on the selected node
    ''' rather than on the node that was clicked.
    ''' </summary>
    Private Sub btnShowScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTreeView.NodeMouseDoubleClick, btnShowScript.Click
        If MainTreeView.SelectedNode Is Nothing Then
            Exit Sub
        End If
        ScriptWindow.LoadScript(MainTreeView.SelectedNode.Text)
    End Sub

    'Sets current class based on what was clicked
    Private Sub MainTreeView_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles MainTreeView.NodeMouseClick
        SetClass(e.Node.Text)
    End Sub
    ''' <summary>
    ''' When the engine reports "0" for EXISTS, the method returns early and leaves the current
    ''' class and the text box unchanged. Otherwise the box shows the package-qualified name: a
    ''' class Light in package Engine shows "Engine.Light", and an empty package shows just "Light".
    ''' </summary>
    Public Sub SetClass(ByVal name As String)
        Dim Package As String

        'not loaded
        If UnDllLoader.GetProp("CLASS", "EXISTS NAME=" & name) = "0" Then Exit Sub

        EdModule.UnrW.SetCurrentClass(name)
        Package = UnDllLoader.GetProp("CLASS", "PACKAGE CLASS=" & name)
        If Package <> "" Then
            tbCurrentClass.Text = Package & "." & name
        Else
            tbCurrentClass.Text = name
        End If
        'Auto switch to actor add mode
        If EdSettings.Settings.GetBool("editing actoradd on classselection") Then EdModule.UnrW.SetMode(EMode.ActorAdd)
    End Sub

    'For those speed demons in the level
    Private Sub btnSetLight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetLight.Click
        ' These shortcut buttons go through SetClass, so they get the same existence check and the
        ' same mode switch.
        SetClass("Light")
    End Sub

    Private Sub btnSetPathNode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPathNode.Click
        SetClass("PathNode")
    End Sub

    Private Sub btnSetPlayerStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPlayerStart.Click
        SetClass("PlayerStart")
    End Sub

    Private Sub btnShowDefaultProps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowDefaultProps.Click
        If MainTreeView.SelectedNode Is Nothing Then Exit Sub
        PropertiesWindow.EditDefaultProperties(MainTreeView.SelectedNode.Text)
    End Sub

    Private Sub LoadPackageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadPackageToolStripMenuItem.Click
        If OpenClassDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The package is loaded by file, and the tree is rebuilt because the loaded file may
            ' add classes.
            UnDllLoader.Exec("RES LOAD FILE=" & Quotes(OpenClassDlg.FileName))
            UnClassTree.GenerateTree()
            RefreshClasses()
        End If
    End Sub

    Private Sub SavePackageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePackageToolStripMenuItem.Click
        If SaveClassDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Saves the engine's current class, not the tree selection. The two can differ after
            ' SetByName or a double-click.
            UnDllLoader.Exec("CLASS SAVE NAME=" & EdModule.UnrW.GetCurrentClass() & " FILE=" & Quotes(SaveClassDlg.FileName))
        End If
    End Sub

    Private Sub SaveClassBelowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveClassBelowToolStripMenuItem.Click
        If SaveClassDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            UnDllLoader.Exec("CLASS SAVEBELOW NAME=" & EdModule.UnrW.GetCurrentClass() & " FILE=" & Quotes(SaveClassDlg.FileName))
        End If
    End Sub

    Private Sub NewBelowSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewBelowSelectedToolStripMenuItem.Click
        If MainTreeView.SelectedNode IsNot Nothing Then
            Dim Parent As String = MainTreeView.SelectedNode.Text
            NewClassWindow.ShowWindow(Parent)
        Else
            MessageBox.Show("You must select parent class first.")
        End If
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' True whenever a node is selected.
        If MainTreeView.SelectedNode Is Nothing = False Then
            Dim classname As String = MainTreeView.SelectedNode.Text
            If MessageBox.Show("Deleting class " & classname & " will delete all actors belonging to this class and all subclasses. Continue?", "Warning", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                ' The tree is regenerated after the delete so that the removed class and its
                ' subclasses drop out of the view.
                UnDllLoader.Exec("CLASS DELETE NAME=" & classname)
                UnClassTree.GenerateTree()
                RefreshClasses()
            End If
        End If
    End Sub

    Private Sub SetByNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetByNameToolStripMenuItem.Click
        ' InputBox returns an empty string on cancel. Any other name goes straight to the engine,
        ' without SetClass's existence check and without updating tbCurrentClass.
        Dim className As String = InputBox("Set class:")
        If className = "" Then Exit Sub
        EdModule.UnrW.SetCurrentClass(className)
    End Sub

    Private Sub cbActorClassesOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbActorClassesOnly.Click
        RefreshClasses()
    End Sub

    Private Sub DockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SingleWindowInterface.DockInRightPanel(Me)
    End Sub

    Private Sub UndockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SingleWindowInterface.UndockFromRightPanel(Me)
    End Sub

    Private Sub SavePackageToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavePackageToolStripMenuItem1.Click
        Utils.ShowOrFocusForm(ClassPackagesWindow)
    End Sub

    Private Sub LoadPackageToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadPackageToolStripMenuItem1.Click
        Dim path As String = Utils.ShowOpenDialog("U files|*.u|All files|*.*", "", "")
        If path <> "" Then
            ' Uses OBJ LOAD rather than the RES LOAD used by the other load item. The tree is
            ' rebuilt afterwards in the same way.
            UnDllLoader.Exec("OBJ LOAD FILE=" + Quotes(path))
            UnClassTree.GenerateTree()
            RefreshClasses()
        End If
    End Sub

    Private Sub ExportAllScriptsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportAllScriptsToolStripMenuItem.Click
        If MainTreeView.SelectedNode Is Nothing Then Exit Sub
        If FolderDlg.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim includeDefProps As Boolean = (MessageBox.Show("Include default properties?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes)
        Dim selectedCls As UnClassTree.UnClass = MainTreeView.SelectedNode.Tag
        ' The list holds the selected class together with every class below it, so one .uc file is
        ' written for each.
        Dim classes As List(Of UnClassTree.UnClass) = selectedCls.GetClassAndAllSubclasses

        For i As Integer = 0 To classes.Count - 1
            Dim text As String = EdModule.UnrW.GetCode(classes(i).Name)
            If includeDefProps Then
                ' Two line breaks separate the script code from the differing default properties.
                text &= vbCrLf & vbCrLf & GetDiffDefProps(classes(i))
            End If
            ' Each class is written to <Name>.uc in the chosen folder, and File.WriteAllText
            ' replaces any existing file with that name.
            File.WriteAllText(Path.Combine(FolderDlg.SelectedPath, classes(i).Name & ".uc"), text)
        Next
    End Sub

    ''' <summary>
    ''' Returns every descendant first and adds the root last.
    ''' </summary>
    Public Function GetAllTreeNodes(ByVal root As TreeNode) As List(Of TreeNode)
        GetAllTreeNodes = GetAllTreeNodesR(root)
        GetAllTreeNodes.Add(root)
    End Function
    Public Function GetAllTreeNodesR(ByVal root As TreeNode) As List(Of TreeNode)
        GetAllTreeNodesR = New List(Of TreeNode)

        For i As Integer = 0 To root.Nodes.Count - 1
            GetAllTreeNodesR.Add(root.Nodes(i))
        Next
        ' A VB For loop evaluates its upper bound once, so this loop visits only the direct
        ' children added above, not the items that AddRange appends. Each child's recursive call
        ' supplies that child's own descendants. Example: root with children A and B, where A has
        ' child A1, gives A, B, A1.
        For i As Integer = 0 To GetAllTreeNodesR.Count - 1
            GetAllTreeNodesR.AddRange(GetAllTreeNodesR(GetAllTreeNodesR.Item(i)))
        Next
    End Function

    Private Sub ShowDiffDefaultPropsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowDiffDefaultPropsToolStripMenuItem.Click
        If MainTreeView.SelectedNode Is Nothing Then Exit Sub
        ' The node's Tag supplies the UnClass, and the window title is the class name followed by
        ' " default properties".
        LongTextWindow.ShowText(GetDiffDefProps(MainTreeView.SelectedNode.Tag), MainTreeView.SelectedNode.Text + " default properties")
    End Sub
End Class
