' Lets the user browse, play, edit, delete, import, export, load and save sounds held by the
' editor, in a mode chosen by the "soundbr" setting. In families mode the first combo lists
' families and sounds follow directly; in package mode it lists packages, then groups, then
' sounds. Lists come from EdModule.UnrW queries, and every action is sent as text commands through
' UnDllLoader.Exec, with names and paths wrapped by Utils.Quotes. Selection events chain the
' refreshes, and actions that change content rebuild the affected lists afterwards.
Imports System.IO

Public Class SoundBrowser

    ''' <summary>
    ''' Relabels menus, captions, dialog titles and file filters for the active mode once at load,
    ''' hiding the group controls in families mode, then fills the first combo.
    ''' </summary>
    Private Sub SoundBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UseFamilies() Then
            LoadFamilyToolStripMenuItem.Text = "Load family"
            SaveFamilyToolStripMenuItem.Text = "Save family"
            Label1.Text = "Family:"
            Label2.Visible = False
            cmbGroup.Visible = False
            ImportSoundDlg.Filter = "Unreal sound effect (*.ufx)|*.ufx|All Files (*.*)|*.*"
            ExportSoundDlg.Filter = "Unreal sound effect (*.ufx)|*.ufx|All Files (*.*)|*.*"
            OpenFamilyDlg.Title = "Open sound family"
            SaveFamilyDlg.Title = "Save sound family"
        Else
            LoadFamilyToolStripMenuItem.Text = "Load package"
            SaveFamilyToolStripMenuItem.Text = "Save package"
            Label1.Text = "Package:"
            Label2.Visible = True
            cmbGroup.Visible = True
            ImportSoundDlg.Filter = "Sound files|*.wav|All files|*.*"
            ExportSoundDlg.Filter = "Sound files|*.wav|All files|*.*"
            OpenFamilyDlg.Title = "Open sound package"
            SaveFamilyDlg.Title = "Save sound package"
        End If
        RefreshFamiliesOrPackages()
    End Sub

    ''' <summary>
    ''' Bound to cmbPackage; families mode loads sounds at once, while package mode must rebuild the
    ''' group list first and sounds follow when a group is picked.
    ''' </summary>
    Private Sub cmbFamily_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPackage.SelectedIndexChanged
        If UseFamilies() Then
            RefreshSoundList()
        Else
            RefreshGroups()
        End If
    End Sub

    Sub RefreshGroups()
        cmbGroup.Items.Clear()
        cmbGroup.Items.AddRange(EdModule.UnrW.GetSoundGroups088(cmbPackage.SelectedItem))
    End Sub

    ''' <summary>
    ''' Families are queried first and packages only when none come back, whatever the mode setting;
    ''' clearing first keeps repeated calls from duplicating entries.
    ''' </summary>
    Sub RefreshFamiliesOrPackages()
        cmbPackage.Items.Clear()
        Dim list As String() = EdModule.UnrW.GetSoundFamilies084()
        If (list.GetLength(0) = 0) Then
            list = EdModule.UnrW.GetSoundPackages088()
        End If
        cmbPackage.Items.AddRange(list)
    End Sub

    ''' <summary>
    ''' Only the exact setting value "families" selects families mode; any other value means package
    ''' mode.
    ''' </summary>
    Function UseFamilies() As Boolean
        Return (EdSettings.Settings.GetProp("soundbr", "") = "families")
    End Function

    Sub RefreshSoundList()
        ' BeginUpdate and EndUpdate bracket the clear and refill so the list view redraws once
        ' rather than per added item.
        lvSounds.BeginUpdate()
        lvSounds.Items.Clear()

        Dim list As String()
        If (UseFamilies()) Then
            list = EdModule.UnrW.GetSounds084(cmbPackage.SelectedItem)
        Else
            list = EdModule.UnrW.GetSounds088(cmbPackage.SelectedItem, cmbGroup.SelectedItem)
            ' An empty result from the first package query is retried with the other variant; if
            ' both are empty the loop below runs from 0 to -1 and the list stays blank.
            If (list.GetLength(0) = 0) Then
                list = EdModule.UnrW.GetSounds086(cmbPackage.SelectedItem, cmbGroup.SelectedItem)
            End If
        End If

        Dim i As Integer
        For i = 0 To list.GetUpperBound(0) Step 1
            lvSounds.Items.Add(list(i))
        Next

        lvSounds.EndUpdate()
    End Sub

    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        ' Acts only on exactly one selected sound, sending TEST before PLAY for the same quoted
        ' name.
        If lvSounds.SelectedItems.Count = 1 Then
            UnDllLoader.Exec("AUDIO TEST NAME=" & Utils.Quotes(lvSounds.SelectedItems(0).Text))
            UnDllLoader.Exec("AUDIO PLAY NAME=" & Utils.Quotes(lvSounds.SelectedItems(0).Text))
        End If
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If lvSounds.SelectedItems.Count = 1 Then
            UnDllLoader.Exec("AUDIO EDIT NAME=" & Utils.Quotes(lvSounds.SelectedItems(0).Text))
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If lvSounds.SelectedItems.Count = 1 Then
            ' After a Yes answer the same name goes to three delete commands in turn, and the list
            ' is rebuilt so the removed entry disappears.
            If MessageBox.Show("Delete sound " & lvSounds.SelectedItems(0).Text + "?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                UnDllLoader.Exec("RES KILL TYPE=SOUND NAME=" & Utils.Quotes(lvSounds.SelectedItems(0).Text))
                UnDllLoader.Exec("AUDIO KILL NAME=" & Utils.Quotes(lvSounds.SelectedItems(0).Text))
                UnDllLoader.Exec("DELETE CLASS=SOUND OBJECT=" & Utils.Quotes(lvSounds.SelectedItems(0).Text))
                RefreshSoundList()
            End If
        End If
    End Sub

    Private Sub LoadFamilyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFamilyToolStripMenuItem.Click
        If OpenFamilyDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            UnDllLoader.Exec("AUDIO LOADFAMILY FILE=" & Utils.Quotes(OpenFamilyDlg.FileName))
            UnDllLoader.Exec("OBJ LOAD FILE=" & Utils.Quotes(OpenFamilyDlg.FileName))
            RefreshFamiliesOrPackages()
        End If
    End Sub

    Private Sub SaveFamilyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFamilyToolStripMenuItem.Click
        ' The selected name also seeds the dialog's file name, and both the family and the package
        ' form of the save command are sent with that file and name.
        If cmbPackage.SelectedItem <> "" Then
            SaveFamilyDlg.FileName = cmbPackage.SelectedItem
            If SaveFamilyDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                UnDllLoader.Exec("AUDIO SAVEFAMILY FILE=" & Utils.Quotes(SaveFamilyDlg.FileName) + " NAME=" + Utils.Quotes(cmbPackage.SelectedItem))
                UnDllLoader.Exec("OBJ SAVEPACKAGE FILE=" & Utils.Quotes(SaveFamilyDlg.FileName) + " PACKAGE=" + Utils.Quotes(cmbPackage.SelectedItem))
            End If
        End If
    End Sub

    Private Sub ImportSoundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportSoundToolStripMenuItem.Click
        If ImportSoundDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A cancelled or blank name prompt returns an empty string and aborts the import; the
            ' group prompt appears only in package mode.
            Dim packageName As String = InputBox(If(UseFamilies(), "Family name:", "Package name:"), "Sound import")
            Dim groupName As String = ""
            If (UseFamilies() = False) Then
                groupName = InputBox("Group name:", "Sound import")
            End If
            If (packageName <> "") Then
                If (UseFamilies()) Then
                    ' The sound is named after the file without folder or extension, so
                    ' sfx\boom.wav becomes boom.
                    UnDllLoader.Exec("AUDIO IMPORT FILE=" & Utils.Quotes(ImportSoundDlg.FileName) & " NAME=" & Utils.Quotes(Path.GetFileNameWithoutExtension(ImportSoundDlg.FileName)) & " FAMILY=" & Utils.Quotes(packageName))
                Else
                    UnDllLoader.Exec("AUDIO IMPORT FILE=" & Utils.Quotes(ImportSoundDlg.FileName) & " NAME=" & Utils.Quotes(Path.GetFileNameWithoutExtension(ImportSoundDlg.FileName)) & " PACKAGE=" & Utils.Quotes(packageName) & " GROUP=" & Utils.Quotes(groupName))
                End If
                ' Both lists are rebuilt because the import may have created a new family or
                ' package.
                RefreshFamiliesOrPackages()
                RefreshSoundList()
            End If
        End If
    End Sub

    Private Sub ExportSoundToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportSoundToolStripMenuItem.Click
        ' Unlike play, edit and delete, export reports a missing or multiple selection instead of
        ' doing nothing.
        If lvSounds.SelectedItems.Count = 1 Then
            If ExportSoundDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The quoted file and name are built once and reused by the three export command
                ' forms sent in order.
                Dim file As String = Utils.Quotes(ExportSoundDlg.FileName)
                Dim name As String = Utils.Quotes(lvSounds.SelectedItems(0).Text)
                UnDllLoader.Exec("RES EXPORT TYPE=SOUND FILE=" & file & " NAME=" & name)
                UnDllLoader.Exec("AUDIO EXPORT FILE=" & file & " NAME=" & name)
                UnDllLoader.Exec("OBJ EXPORT TYPE=SOUND FILE=" & file & " NAME=" & name)
            End If
        Else
            MessageBox.Show("You must select one sound first.")
        End If
    End Sub

    ''' <summary>
    ''' In package mode the sound list depends on both combos, so a group change reloads it.
    ''' </summary>
    Private Sub cmbGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGroup.SelectedIndexChanged
        RefreshSoundList()
    End Sub

End Class
