''' <summary>
''' Keeps a set of opened scripts editable in one window. Parallel lists hold each script's name and
''' text, in step with the list box entries, and the rich text box shows the text of the one
''' selected entry. Edits are copied back to the stored text and sent to UnDllLoader as the TEXT and
''' SCRIPT properties of the selected class. LoadScript adds a class once and then selects it. Find
''' stores a search string that FindNext reuses to step forward through the text. Closing the form
''' only hides it, so the opened scripts stay loaded between showings.
''' </summary>
Public Class ScriptWindow
    Dim scriptNames As New List(Of String)
    Dim scriptTexts As New List(Of String)
    ''' <summary>
    ''' Cleared while the selection handler swaps in another script, so the TextChanged it raises is
    ''' not taken as an edit.
    ''' </summary>
    Dim canModifyScript As Boolean = True
    Dim searchedString As String = ""

#Region "Form Private Methods"

    Private Sub lsbScriptList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbScriptList.SelectedIndexChanged
        canModifyScript = False
        If lsbScriptList.SelectedItems.Count = 1 Then
            ' The list box index also indexes scriptTexts, because LoadScript adds to both and
            ' Close removes from both at the same position.
            rtbScript.Text = scriptTexts(lsbScriptList.SelectedIndex)
        Else
            rtbScript.Text = ""
        End If
        canModifyScript = True
    End Sub

    Private Sub rtbScript_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbScript.TextChanged
        If lsbScriptList.SelectedItems.Count = 1 And canModifyScript Then
            ' Each change is stored at once and pushed to both properties, so nothing needs saving
            ' before Make or Compile.
            scriptTexts(lsbScriptList.SelectedIndex) = rtbScript.Text
            UnDllLoader.SetProp("TEXT", lsbScriptList.SelectedItem, rtbScript.Text)
            UnDllLoader.SetProp("SCRIPT", lsbScriptList.SelectedItem, rtbScript.Text)
        End If
    End Sub

    Private Sub CompileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeToolStripMenuItem.Click
        UnDllLoader.Exec("SCRIPT MAKE")
        MessageBox.Show(UnDllLoader.GetProp("TEXT", "Results"), "Results")
    End Sub

    Private Sub CompileAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeAllToolStripMenuItem.Click
        If MessageBox.Show("Compiling all scripts may take long time. Continue?", "Compile all scripts", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
            UnDllLoader.Exec("SCRIPT MAKE ALL")
            MessageBox.Show(UnDllLoader.GetProp("TEXT", "Results"), "Results")
        End If
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        If lsbScriptList.SelectedItems.Count = 1 Then
            ' Removing at one index from the list box and both lists keeps all three aligned for
            ' later lookups by SelectedIndex.
            Dim selectedScriptIndex As Integer = lsbScriptList.SelectedIndex
            lsbScriptList.Items.RemoveAt(selectedScriptIndex)
            scriptNames.RemoveAt(selectedScriptIndex)
            scriptTexts.RemoveAt(selectedScriptIndex)
        End If
    End Sub

    Private Sub ScriptWindow_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancelling the close and hiding keeps this instance and its loaded scripts, so
        ' LoadScript can show it again.
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub CompileThisClassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompileThisClassToolStripMenuItem.Click
        If lsbScriptList.SelectedItems.Count = 1 Then
            UnDllLoader.Exec("SCRIPT COMPILE CLASS=" & lsbScriptList.SelectedItem)
            ' Compile output is read from the ScriptError property, while Make output comes from
            ' Results.
            MessageBox.Show(UnDllLoader.GetProp("TEXT", "ScriptError"), "Results")
        End If
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem.Click
        Find()
    End Sub

    Private Sub FindNextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindNextToolStripMenuItem.Click
        FindNext()
    End Sub

    Private Sub WordWrapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WordWrapToolStripMenuItem.Click
        rtbScript.WordWrap = Not rtbScript.WordWrap
        WordWrapToolStripMenuItem.Checked = rtbScript.WordWrap
    End Sub

    Private Sub ExportThisScriptToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportThisScriptToolStripMenuItem.Click
        If lsbScriptList.SelectedItems.Count <> 1 Then Exit Sub
        Dim fileName As String = Utils.ShowSaveDialog("UC files|*.uc|All files|*.*", "Export script", "", lsbScriptList.SelectedItem & ".uc")
        ' An empty name from the dialog ends the export without writing a file.
        If fileName = "" Then Exit Sub
        IO.File.WriteAllText(fileName, rtbScript.Text)
    End Sub
#End Region

#Region "Form Public Methods"
    Public Sub LoadScript(ByVal className As String)
        ' Only a TriBool False result skips loading; any other result goes on to fetch the code.
        If EdModule.UnrW.ClassExists084(className) = EdModule.TriBool.False Then Exit Sub
        ' A class already in the list is not fetched again, only reselected, so edits made to it
        ' are kept.
        If Not lsbScriptList.Items.Contains(className) Then
            scriptNames.Add(className)
            scriptTexts.Add(EdModule.UnrW.GetCode(className))
            lsbScriptList.Items.Add(className)
        End If
        Me.Show()
        Me.Focus()
        ' Setting the index raises SelectedIndexChanged, which fills the editor with the stored
        ' text.
        lsbScriptList.SelectedIndex = lsbScriptList.Items.IndexOf(className)
    End Sub

    Public Sub Find()
        searchedString = InputBox("Search for:", "Search")
        ' Blank or cancelled input leaves searchedString empty, so the next FindNext prompts
        ' again.
        If searchedString = "" Then Exit Sub
        FindNext()
    End Sub

    Public Sub FindNext()
        If searchedString = "" Then
            Find()
        Else
            ' The search starts just past the current selection, ignoring case: with a match
            ' selected at 10 of length 3, the next search begins at 13, so FindNext moves on
            ' instead of finding the same match.
            Dim startPos As Integer = rtbScript.Text.IndexOf(searchedString, rtbScript.SelectionStart + rtbScript.SelectionLength, StringComparison.InvariantCultureIgnoreCase)
            ' The search does not wrap to the start of the text.
            If startPos = -1 Then
                MessageBox.Show("Nothing found after cursor position.")
            Else
                rtbScript.SelectionStart = startPos
                rtbScript.SelectionLength = searchedString.Length
                rtbScript.ScrollToCaret()
            End If
        End If
    End Sub

#End Region

End Class
