<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextureImport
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbFiles = New System.Windows.Forms.ListBox
        Me.btnRemoveFile = New System.Windows.Forms.Button
        Me.btnAddFile = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmbGroup = New System.Windows.Forms.ComboBox
        Me.lbGroup = New System.Windows.Forms.Label
        Me.cmbPackage = New System.Windows.Forms.ComboBox
        Me.lbPackage = New System.Windows.Forms.Label
        Me.cbGenerateMipmaps = New System.Windows.Forms.CheckBox
        Me.tbName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbAnimNext = New System.Windows.Forms.TextBox
        Me.tbMacro = New System.Windows.Forms.TextBox
        Me.tbBump = New System.Windows.Forms.TextBox
        Me.tbDetail = New System.Windows.Forms.TextBox
        Me.tbPalette = New System.Windows.Forms.TextBox
        Me.btnFlags = New System.Windows.Forms.Button
        Me.nuFlags = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.nuTexFlags = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbRemap = New System.Windows.Forms.CheckBox
        Me.OpenTextureDlg = New System.Windows.Forms.OpenFileDialog
        Me.tbCustomArgs = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnTexFlags = New System.Windows.Forms.Button
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nuFlags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuTexFlags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 383)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Import"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbFiles)
        Me.GroupBox1.Controls.Add(Me.btnRemoveFile)
        Me.GroupBox1.Controls.Add(Me.btnAddFile)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(141, 400)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Files"
        '
        'lbFiles
        '
        Me.lbFiles.FormattingEnabled = True
        Me.lbFiles.IntegralHeight = False
        Me.lbFiles.Location = New System.Drawing.Point(6, 19)
        Me.lbFiles.Name = "lbFiles"
        Me.lbFiles.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbFiles.Size = New System.Drawing.Size(129, 346)
        Me.lbFiles.TabIndex = 1
        '
        'btnRemoveFile
        '
        Me.btnRemoveFile.Location = New System.Drawing.Point(73, 371)
        Me.btnRemoveFile.Name = "btnRemoveFile"
        Me.btnRemoveFile.Size = New System.Drawing.Size(62, 23)
        Me.btnRemoveFile.TabIndex = 0
        Me.btnRemoveFile.Text = "Remove"
        Me.btnRemoveFile.UseVisualStyleBackColor = True
        '
        'btnAddFile
        '
        Me.btnAddFile.Location = New System.Drawing.Point(6, 371)
        Me.btnAddFile.Name = "btnAddFile"
        Me.btnAddFile.Size = New System.Drawing.Size(62, 23)
        Me.btnAddFile.TabIndex = 0
        Me.btnAddFile.Text = "Add"
        Me.btnAddFile.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbGroup)
        Me.GroupBox2.Controls.Add(Me.lbGroup)
        Me.GroupBox2.Controls.Add(Me.cmbPackage)
        Me.GroupBox2.Controls.Add(Me.lbPackage)
        Me.GroupBox2.Location = New System.Drawing.Point(159, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 78)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Common options"
        '
        'cmbGroup
        '
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.Location = New System.Drawing.Point(65, 46)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(193, 21)
        Me.cmbGroup.TabIndex = 5
        '
        'lbGroup
        '
        Me.lbGroup.AutoSize = True
        Me.lbGroup.Location = New System.Drawing.Point(20, 49)
        Me.lbGroup.Name = "lbGroup"
        Me.lbGroup.Size = New System.Drawing.Size(39, 13)
        Me.lbGroup.TabIndex = 4
        Me.lbGroup.Text = "Group:"
        '
        'cmbPackage
        '
        Me.cmbPackage.FormattingEnabled = True
        Me.cmbPackage.Location = New System.Drawing.Point(65, 19)
        Me.cmbPackage.Name = "cmbPackage"
        Me.cmbPackage.Size = New System.Drawing.Size(193, 21)
        Me.cmbPackage.TabIndex = 5
        '
        'lbPackage
        '
        Me.lbPackage.AutoSize = True
        Me.lbPackage.Location = New System.Drawing.Point(6, 22)
        Me.lbPackage.Name = "lbPackage"
        Me.lbPackage.Size = New System.Drawing.Size(53, 13)
        Me.lbPackage.TabIndex = 4
        Me.lbPackage.Text = "Package:"
        '
        'cbGenerateMipmaps
        '
        Me.cbGenerateMipmaps.AutoSize = True
        Me.cbGenerateMipmaps.Checked = True
        Me.cbGenerateMipmaps.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.cbGenerateMipmaps.Location = New System.Drawing.Point(130, 44)
        Me.cbGenerateMipmaps.Name = "cbGenerateMipmaps"
        Me.cbGenerateMipmaps.Size = New System.Drawing.Size(114, 17)
        Me.cbGenerateMipmaps.TabIndex = 2
        Me.cbGenerateMipmaps.Text = "Generate mipmaps"
        Me.cbGenerateMipmaps.ThreeState = True
        Me.cbGenerateMipmaps.UseVisualStyleBackColor = True
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(65, 19)
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(193, 20)
        Me.tbName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Name:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnTexFlags)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.cbGenerateMipmaps)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.tbCustomArgs)
        Me.GroupBox3.Controls.Add(Me.tbAnimNext)
        Me.GroupBox3.Controls.Add(Me.tbMacro)
        Me.GroupBox3.Controls.Add(Me.tbBump)
        Me.GroupBox3.Controls.Add(Me.tbDetail)
        Me.GroupBox3.Controls.Add(Me.tbPalette)
        Me.GroupBox3.Controls.Add(Me.btnFlags)
        Me.GroupBox3.Controls.Add(Me.nuFlags)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.nuTexFlags)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.cbRemap)
        Me.GroupBox3.Controls.Add(Me.tbName)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(159, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(264, 281)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Separate options"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(5, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "AnimNext:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 200)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Macro:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Bump:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Detail:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Palette:"
        '
        'tbAnimNext
        '
        Me.tbAnimNext.Location = New System.Drawing.Point(64, 223)
        Me.tbAnimNext.Name = "tbAnimNext"
        Me.tbAnimNext.Size = New System.Drawing.Size(194, 20)
        Me.tbAnimNext.TabIndex = 8
        '
        'tbMacro
        '
        Me.tbMacro.Location = New System.Drawing.Point(64, 197)
        Me.tbMacro.Name = "tbMacro"
        Me.tbMacro.Size = New System.Drawing.Size(194, 20)
        Me.tbMacro.TabIndex = 8
        '
        'tbBump
        '
        Me.tbBump.Location = New System.Drawing.Point(64, 145)
        Me.tbBump.Name = "tbBump"
        Me.tbBump.Size = New System.Drawing.Size(194, 20)
        Me.tbBump.TabIndex = 8
        '
        'tbDetail
        '
        Me.tbDetail.Location = New System.Drawing.Point(64, 171)
        Me.tbDetail.Name = "tbDetail"
        Me.tbDetail.Size = New System.Drawing.Size(194, 20)
        Me.tbDetail.TabIndex = 8
        '
        'tbPalette
        '
        Me.tbPalette.Location = New System.Drawing.Point(64, 119)
        Me.tbPalette.Name = "tbPalette"
        Me.tbPalette.Size = New System.Drawing.Size(194, 20)
        Me.tbPalette.TabIndex = 8
        '
        'btnFlags
        '
        Me.btnFlags.Location = New System.Drawing.Point(191, 91)
        Me.btnFlags.Name = "btnFlags"
        Me.btnFlags.Size = New System.Drawing.Size(25, 23)
        Me.btnFlags.TabIndex = 7
        Me.btnFlags.Text = "..."
        Me.btnFlags.UseVisualStyleBackColor = True
        '
        'nuFlags
        '
        Me.nuFlags.Location = New System.Drawing.Point(65, 93)
        Me.nuFlags.Maximum = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.nuFlags.Minimum = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.nuFlags.Name = "nuFlags"
        Me.nuFlags.Size = New System.Drawing.Size(120, 20)
        Me.nuFlags.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Flags:"
        '
        'nuTexFlags
        '
        Me.nuTexFlags.Location = New System.Drawing.Point(65, 67)
        Me.nuTexFlags.Maximum = New Decimal(New Integer() {2147483647, 0, 0, 0})
        Me.nuTexFlags.Minimum = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.nuTexFlags.Name = "nuTexFlags"
        Me.nuTexFlags.Size = New System.Drawing.Size(120, 20)
        Me.nuTexFlags.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "TexFlags:"
        '
        'cbRemap
        '
        Me.cbRemap.AutoSize = True
        Me.cbRemap.Checked = True
        Me.cbRemap.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.cbRemap.Location = New System.Drawing.Point(64, 44)
        Me.cbRemap.Name = "cbRemap"
        Me.cbRemap.Size = New System.Drawing.Size(60, 17)
        Me.cbRemap.TabIndex = 4
        Me.cbRemap.Text = "Remap"
        Me.cbRemap.ThreeState = True
        Me.cbRemap.UseVisualStyleBackColor = True
        '
        'OpenTextureDlg
        '
        Me.OpenTextureDlg.Filter = "PCX files (*.pcx)|*.pcx|All Files (*.*)|*.*"
        Me.OpenTextureDlg.Multiselect = True
        Me.OpenTextureDlg.Title = "Texture import"
        '
        'tbCustomArgs
        '
        Me.tbCustomArgs.Location = New System.Drawing.Point(64, 251)
        Me.tbCustomArgs.Name = "tbCustomArgs"
        Me.tbCustomArgs.Size = New System.Drawing.Size(194, 20)
        Me.tbCustomArgs.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(18, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 26)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Custom args:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTexFlags
        '
        Me.btnTexFlags.Location = New System.Drawing.Point(191, 65)
        Me.btnTexFlags.Name = "btnTexFlags"
        Me.btnTexFlags.Size = New System.Drawing.Size(25, 23)
        Me.btnTexFlags.TabIndex = 10
        Me.btnTexFlags.Text = "..."
        Me.btnTexFlags.UseVisualStyleBackColor = True
        '
        'TextureImport
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 424)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TextureImport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Texture import"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nuFlags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuTexFlags, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbFiles As System.Windows.Forms.ListBox
    Friend WithEvents btnRemoveFile As System.Windows.Forms.Button
    Friend WithEvents btnAddFile As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cbGenerateMipmaps As System.Windows.Forms.CheckBox
    Friend WithEvents OpenTextureDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lbGroup As System.Windows.Forms.Label
    Friend WithEvents cmbPackage As System.Windows.Forms.ComboBox
    Friend WithEvents lbPackage As System.Windows.Forms.Label
    Friend WithEvents nuFlags As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nuTexFlags As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbRemap As System.Windows.Forms.CheckBox
    Friend WithEvents btnFlags As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbMacro As System.Windows.Forms.TextBox
    Friend WithEvents tbBump As System.Windows.Forms.TextBox
    Friend WithEvents tbDetail As System.Windows.Forms.TextBox
    Friend WithEvents tbPalette As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbAnimNext As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbCustomArgs As System.Windows.Forms.TextBox
    Friend WithEvents btnTexFlags As System.Windows.Forms.Button

End Class
