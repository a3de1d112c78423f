<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextureBrowser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TextureBrowser))
        Me.lbPackage = New System.Windows.Forms.Label
        Me.cmbPackage = New System.Windows.Forms.ComboBox
        Me.cmbGroup = New System.Windows.Forms.ComboBox
        Me.lbGroup = New System.Windows.Forms.Label
        Me.TexturePanel = New System.Windows.Forms.Panel
        Me.trbSize = New System.Windows.Forms.TrackBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadFamilyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFamilyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAllFamiliesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ImportPaletteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateFontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenTexFamilyDlg = New System.Windows.Forms.OpenFileDialog
        Me.SaveTexFamilyDlg = New System.Windows.Forms.SaveFileDialog
        Me.ExportTexDlg = New System.Windows.Forms.SaveFileDialog
        Me.btnDelete = New System.Windows.Forms.Button
        Me.ImportFontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.trbSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbPackage
        '
        Me.lbPackage.AutoSize = True
        Me.lbPackage.Location = New System.Drawing.Point(3, 30)
        Me.lbPackage.Name = "lbPackage"
        Me.lbPackage.Size = New System.Drawing.Size(53, 13)
        Me.lbPackage.TabIndex = 0
        Me.lbPackage.Text = "Package:"
        '
        'cmbPackage
        '
        Me.cmbPackage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPackage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPackage.FormattingEnabled = True
        Me.cmbPackage.Location = New System.Drawing.Point(62, 27)
        Me.cmbPackage.Name = "cmbPackage"
        Me.cmbPackage.Size = New System.Drawing.Size(287, 21)
        Me.cmbPackage.TabIndex = 1
        '
        'cmbGroup
        '
        Me.cmbGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(62, 48)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(287, 21)
        Me.cmbGroup.TabIndex = 3
        '
        'lbGroup
        '
        Me.lbGroup.AutoSize = True
        Me.lbGroup.Location = New System.Drawing.Point(17, 51)
        Me.lbGroup.Name = "lbGroup"
        Me.lbGroup.Size = New System.Drawing.Size(39, 13)
        Me.lbGroup.TabIndex = 2
        Me.lbGroup.Text = "Group:"
        '
        'TexturePanel
        '
        Me.TexturePanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TexturePanel.Location = New System.Drawing.Point(0, 101)
        Me.TexturePanel.Name = "TexturePanel"
        Me.TexturePanel.Size = New System.Drawing.Size(334, 282)
        Me.TexturePanel.TabIndex = 4
        '
        'trbSize
        '
        Me.trbSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trbSize.AutoSize = False
        Me.trbSize.Location = New System.Drawing.Point(34, 70)
        Me.trbSize.Maximum = 256
        Me.trbSize.Minimum = 1
        Me.trbSize.Name = "trbSize"
        Me.trbSize.Size = New System.Drawing.Size(266, 31)
        Me.trbSize.TabIndex = 5
        Me.trbSize.TickFrequency = 32
        Me.trbSize.Value = 64
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Size:"
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VScrollBar1.Location = New System.Drawing.Point(333, 101)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(27, 281)
        Me.VScrollBar1.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.TextureToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(361, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadFamilyToolStripMenuItem, Me.SaveFamilyToolStripMenuItem, Me.SaveAllFamiliesToolStripMenuItem, Me.ToolStripSeparator1, Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ToolStripSeparator2, Me.ImportPaletteToolStripMenuItem, Me.ImportFontToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadFamilyToolStripMenuItem
        '
        Me.LoadFamilyToolStripMenuItem.Name = "LoadFamilyToolStripMenuItem"
        Me.LoadFamilyToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.LoadFamilyToolStripMenuItem.Text = "Load family"
        '
        'SaveFamilyToolStripMenuItem
        '
        Me.SaveFamilyToolStripMenuItem.Name = "SaveFamilyToolStripMenuItem"
        Me.SaveFamilyToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveFamilyToolStripMenuItem.Text = "Save family"
        '
        'SaveAllFamiliesToolStripMenuItem
        '
        Me.SaveAllFamiliesToolStripMenuItem.Name = "SaveAllFamiliesToolStripMenuItem"
        Me.SaveAllFamiliesToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveAllFamiliesToolStripMenuItem.Text = "Save all families"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ImportToolStripMenuItem.Text = "Import texture"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExportToolStripMenuItem.Text = "Export texture"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'ImportPaletteToolStripMenuItem
        '
        Me.ImportPaletteToolStripMenuItem.Name = "ImportPaletteToolStripMenuItem"
        Me.ImportPaletteToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ImportPaletteToolStripMenuItem.Text = "Import palette"
        '
        'TextureToolStripMenuItem
        '
        Me.TextureToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.PropertiesToolStripMenuItem, Me.CreateFontToolStripMenuItem})
        Me.TextureToolStripMenuItem.Name = "TextureToolStripMenuItem"
        Me.TextureToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.TextureToolStripMenuItem.Text = "Texture"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PropertiesToolStripMenuItem.Text = "Properties"
        '
        'CreateFontToolStripMenuItem
        '
        Me.CreateFontToolStripMenuItem.Name = "CreateFontToolStripMenuItem"
        Me.CreateFontToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CreateFontToolStripMenuItem.Text = "Create font"
        '
        'OpenTexFamilyDlg
        '
        Me.OpenTexFamilyDlg.Filter = "Unreal Textures (*.utx)|*.utx|All Files (*.*)|*.*"
        '
        'SaveTexFamilyDlg
        '
        Me.SaveTexFamilyDlg.Filter = "Unreal Textures (*.utx)|*.utx|All Files (*.*)|*.*"
        '
        'ExportTexDlg
        '
        Me.ExportTexDlg.Filter = "PCX files (*.pcx)|*.pcx|All Files (*.*)|*.*"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(299, 72)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(50, 23)
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'ImportFontToolStripMenuItem
        '
        Me.ImportFontToolStripMenuItem.Name = "ImportFontToolStripMenuItem"
        Me.ImportFontToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ImportFontToolStripMenuItem.Text = "Import font"
        '
        'TextureBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(361, 383)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.cmbGroup)
        Me.Controls.Add(Me.lbGroup)
        Me.Controls.Add(Me.cmbPackage)
        Me.Controls.Add(Me.lbPackage)
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.trbSize)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TexturePanel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "TextureBrowser"
        Me.Text = "Texture browser"
        CType(Me.trbSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbPackage As System.Windows.Forms.Label
    Friend WithEvents cmbPackage As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lbGroup As System.Windows.Forms.Label
    Friend WithEvents TexturePanel As System.Windows.Forms.Panel
    Friend WithEvents trbSize As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadFamilyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFamilyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAllFamiliesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenTexFamilyDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveTexFamilyDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ExportTexDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents TextureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateFontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportPaletteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportFontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
