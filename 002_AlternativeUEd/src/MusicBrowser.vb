''' <summary>
''' A form that lists the songs held by the editor and lets the user load, save, import, export,
''' delete and preview them by sending text commands through UnDllLoader. Most actions branch on
''' Is0867, choosing MUSIC-style commands in 0.867 mode and OBJ-style commands otherwise. Every
''' action that adds or removes songs calls RefreshList afterwards so the list box matches the
''' editor's contents. Save, export, delete and preview do nothing unless exactly one song is
''' selected.
''' </summary>
Public Class MusicBrowser

    Public Sub RefreshList()
        ' BeginUpdate and EndUpdate hold off repainting while the list is rebuilt, and clearing
        ' first keeps repeated calls from duplicating entries.
        lbSongs.BeginUpdate()
        lbSongs.Items.Clear()

        Dim s() As String
        ' The song names come from a different UnrW call in each mode, so the list always matches
        ' the command set the other handlers use.
        If Is0867() Then
            s = UnrW.GetSongs0867()
        Else
            s = UnrW.GetSongs99
        End If
        lbSongs.Items.AddRange(s)

        lbSongs.EndUpdate()
    End Sub

    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        Const filter As String = "Music packages|*.umx|All files|*.*"
        Const title As String = "Load music"

        Dim path As String = ShowOpenDialog(filter, title, "")
        ' An empty path means the dialog returned nothing, so no command is sent and the list is
        ' left untouched.
        If path <> "" Then
            If Is0867() Then
                UnDllLoader.Exec("MUSIC LOAD FILE=" & Quotes(path))
            Else
                UnDllLoader.Exec("OBJ LOAD FILE=" & Quotes(path))
            End If
            RefreshList()
        End If

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Const filter As String = "Music packages|*.umx|All files|*.*"
        Const title As String = "Save music"

        ' With no selection or several, the handler returns silently. In OBJ mode the selected
        ' name is passed as the package to save, which matches how Import names packages.
        If lbSongs.SelectedItems.Count = 1 Then
            Dim name As String = CStr(lbSongs.SelectedItem)
            Dim path As String = ShowSaveDialog(filter, title, "", "")

            If path <> "" Then
                If Is0867() Then
                    UnDllLoader.Exec("MUSIC SAVE FILE=" & Quotes(path) & _
                                    " NAME=" & Quotes(name))
                Else
                    UnDllLoader.Exec("OBJ SAVEPACKAGE FILE=" & Quotes(path) & _
                                    " PACKAGE=" & Quotes(name))
                End If
            End If
        End If
    End Sub

    Private Sub SaveAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAllToolStripMenuItem.Click
        Const filter As String = "Music packages|*.umx|All files|*.*"
        Const title As String = "Save all songs"

        ' This handler does not check the mode; MusicBrowser_Load shows its menu item only in
        ' 0.867 mode.
        Dim path As String = ShowSaveDialog(filter, title, "", "")
        If path <> "" Then
            UnDllLoader.Exec("MUSIC SAVE ALL FILE=" & Quotes(path))
        End If
    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
        Const filter As String = "Modules|*.it;*.s3m;*.mod;*.xm|All files|*.*"
        Const title As String = "Import music"
        Dim path As String = ShowOpenDialog(filter, title, "")
        If path <> "" Then
            ' The song name is the file name without folder or extension, so "C:\mods\theme.xm"
            ' imports as "theme". In OBJ mode it becomes both NAME and PACKAGE, which Save and
            ' Export rely on when they address a song by its name alone.
            Dim name As String = IO.Path.GetFileNameWithoutExtension(path)
            If Is0867() Then
                UnDllLoader.Exec("MUSIC IMPORT FILE=" & Quotes(path) & _
                                 " NAME=" & Quotes(name))
            Else
                UnDllLoader.Exec("OBJ IMPORT STANDALONE TYPE=MUSIC " & _
                                 "FILE=" & Quotes(path) & _
                                 " NAME=" & Quotes(name) & _
                                 " PACKAGE=" & Quotes(name))
            End If

            RefreshList()
        End If
    End Sub

    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        Const filter As String = "All files|*.*"
        Const title As String = "Export music"

        If lbSongs.SelectedItems.Count = 1 Then
            Dim name As String = CStr(lbSongs.SelectedItem)
            Dim prop As String
            Dim fileName As String = name
            ' The suggested file name gets an extension only in OBJ mode. If the FileType query
            ' returns "xm" for "theme", the dialog offers "theme.xm". An empty result, or 0.867
            ' mode, leaves the bare name.
            If Not Is0867() Then
                prop = UnDllLoader.GetProp("Music", _
                                           "FileType Package=" & Quotes(name) & " Name=" & Quotes(name))
                If prop <> "" Then
                    fileName = fileName & "." & prop
                End If
            End If

            Dim path As String = ShowSaveDialog(filter, title, "", fileName)
            If path <> "" Then
                If Is0867() Then
                    UnDllLoader.Exec("MUSIC EXPORT FILE=" & Quotes(path) & _
                                     " NAME=" & Quotes(name))
                Else
                    ' The song is addressed with both package and name set to its name, as the
                    ' import above creates it.
                    UnDllLoader.Exec("OBJ EXPORT TYPE=Music " & _
                                     "Package=" & Quotes(name) & " Name=" & Quotes(name) & _
                                     " File=" & Quotes(path))
                End If
            End If
        End If

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lbSongs.SelectedItems.Count = 1 Then
            Dim name As String = CStr(lbSongs.SelectedItem)
            If MessageBox.Show("Remove song '" & name & "'?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                If Is0867() Then
                    UnDllLoader.Exec("MUSIC KILL NAME=" & Quotes(name))
                Else
                    ' In OBJ mode the delete is issued through GetProp, and its return value is
                    ' ignored.
                    UnDllLoader.GetProp("Obj", "Delete Class=Music Name=" & Quotes(name))
                End If
                RefreshList()
            End If
        End If
    End Sub

    Private Sub cbTest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTest.CheckedChanged
        ' The Visible check keeps commands from being sent when the box changes while the form is
        ' not shown. Checking it with no single selection sends nothing, but unchecking always
        ' sends the stop command.
        If Visible Then
            If cbTest.Checked Then
                If lbSongs.SelectedItems.Count = 1 Then
                    Dim name As String = CStr(lbSongs.SelectedItem)
                    If Is0867() Then
                        UnDllLoader.Exec("AUDIO TEST NAME=" & Quotes(name))
                    Else
                        UnDllLoader.Exec("MUSIC PLAY NAME=" & Quotes(name))
                    End If
                End If
            Else
                If Is0867() Then
                    UnDllLoader.Exec("AUDIO TESTOFF")
                Else
                    UnDllLoader.Exec("MUSIC PLAY NAME=None")
                End If
            End If
        End If
    End Sub

    Private Sub MusicBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Save all has only a 0.867 command, so its menu item is hidden in the other mode.
        SaveAllToolStripMenuItem.Visible = Is0867()
        RefreshList()
    End Sub

    Function Is0867() As Boolean
        ' Only an exact match with "0.867" selects 0.867 mode; any other value selects the
        ' OBJ-style commands.
        Return EdSettings.Settings.GetProp("musicbr", "") = "0.867"
    End Function


End Class
