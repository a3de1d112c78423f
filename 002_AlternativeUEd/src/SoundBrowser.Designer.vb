<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoundBrowser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoundBrowser))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadFamilyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFamilyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportSoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportSoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbPackage = New System.Windows.Forms.ComboBox()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.OpenFamilyDlg = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFamilyDlg = New System.Windows.Forms.SaveFileDialog()
        Me.ImportSoundDlg = New System.Windows.Forms.OpenFileDialog()
        Me.ExportSoundDlg = New System.Windows.Forms.SaveFileDialog()
        Me.cmbGroup = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lvSounds = New System.Windows.Forms.ListView()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Package:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(373, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadFamilyToolStripMenuItem, Me.SaveFamilyToolStripMenuItem, Me.ToolStripSeparator1, Me.ImportSoundToolStripMenuItem, Me.ExportSoundToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadFamilyToolStripMenuItem
        '
        Me.LoadFamilyToolStripMenuItem.Name = "LoadFamilyToolStripMenuItem"
        Me.LoadFamilyToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.LoadFamilyToolStripMenuItem.Text = "Load family"
        '
        'SaveFamilyToolStripMenuItem
        '
        Me.SaveFamilyToolStripMenuItem.Name = "SaveFamilyToolStripMenuItem"
        Me.SaveFamilyToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveFamilyToolStripMenuItem.Text = "Save family"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(143, 6)
        '
        'ImportSoundToolStripMenuItem
        '
        Me.ImportSoundToolStripMenuItem.Name = "ImportSoundToolStripMenuItem"
        Me.ImportSoundToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ImportSoundToolStripMenuItem.Text = "Import sound"
        '
        'ExportSoundToolStripMenuItem
        '
        Me.ExportSoundToolStripMenuItem.Name = "ExportSoundToolStripMenuItem"
        Me.ExportSoundToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ExportSoundToolStripMenuItem.Text = "Export sound"
        '
        'cmbPackage
        '
        Me.cmbPackage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPackage.FormattingEnabled = True
        Me.cmbPackage.Location = New System.Drawing.Point(56, 27)
        Me.cmbPackage.Name = "cmbPackage"
        Me.cmbPackage.Size = New System.Drawing.Size(135, 21)
        Me.cmbPackage.TabIndex = 2
        '
        'btnPlay
        '
        Me.btnPlay.Location = New System.Drawing.Point(0, 49)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(49, 23)
        Me.btnPlay.TabIndex = 4
        Me.btnPlay.Text = "Play"
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(49, 49)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(49, 23)
        Me.btnEdit.TabIndex = 5
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(98, 49)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(49, 23)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'OpenFamilyDlg
        '
        Me.OpenFamilyDlg.Filter = "Unreal Sounds (*.uax)|*.uax|All Files (*.*)|*.*"
        Me.OpenFamilyDlg.Title = "Open sound package"
        '
        'SaveFamilyDlg
        '
        Me.SaveFamilyDlg.Filter = "Unreal Sounds (*.uax)|*.uax|All Files (*.*)|*.*"
        Me.SaveFamilyDlg.Title = "Save sound package"
        '
        'ImportSoundDlg
        '
        Me.ImportSoundDlg.Filter = "Unreal sound effect (*.ufx)|*.ufx|All Files (*.*)|*.*"
        Me.ImportSoundDlg.Title = "Sound import"
        '
        'ExportSoundDlg
        '
        Me.ExportSoundDlg.Filter = "Unreal sound effect (*.ufx)|*.ufx"
        Me.ExportSoundDlg.Title = "Sound export"
        '
        'cmbGroup
        '
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(234, 27)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(135, 21)
        Me.cmbGroup.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(193, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Group:"
        '
        'lvSounds
        '
        Me.lvSounds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvSounds.HideSelection = False
        Me.lvSounds.Location = New System.Drawing.Point(0, 73)
        Me.lvSounds.Name = "lvSounds"
        Me.lvSounds.Size = New System.Drawing.Size(373, 191)
        Me.lvSounds.TabIndex = 9
        Me.lvSounds.UseCompatibleStateImageBehavior = False
        Me.lvSounds.View = System.Windows.Forms.View.List
        '
        'SoundBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 264)
        Me.Controls.Add(Me.lvSounds)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbGroup)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.cmbPackage)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "SoundBrowser"
        Me.Text = "Sound browser"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadFamilyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFamilyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportSoundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportSoundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbPackage As System.Windows.Forms.ComboBox
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents OpenFamilyDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFamilyDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ImportSoundDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ExportSoundDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lvSounds As System.Windows.Forms.ListView

End Class
