''' <summary>
''' Takes a name for a new class under the parent that ShowWindow stores, sends the engine a CLASS
''' NEW command, then rebuilds the class tree and refreshes the class browser.
''' </summary>
Public Class NewClassWindow
    Private ParentClass As String

    ''' <summary>
    ''' Asks for the name of a new class below parentClass.
    ''' </summary>
    Public Sub ShowWindow(ByVal parentClass As String)
        Me.ParentClass = parentClass
        lbParent.Text = "Parent: " & parentClass
        tbName.Text = ""
        ShowOrFocusForm(Me)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An empty name sends nothing and keeps the window open.
        If tbName.Text = "" Then Return
        UnDllLoader.Exec("CLASS NEW NAME=" & tbName.Text & " PARENT=" & ParentClass)
        UnClassTree.GenerateTree()
        ClassBrowser.RefreshClasses()
        Close()
    End Sub
End Class
