<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TwoDForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TwoDForm))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnBuildBevel = New System.Windows.Forms.Button()
        Me.btnBuildPoint = New System.Windows.Forms.Button()
        Me.btnBuildRevolve = New System.Windows.Forms.Button()
        Me.btnScaleDown = New System.Windows.Forms.Button()
        Me.btnScaleUp = New System.Windows.Forms.Button()
        Me.btnFlipV = New System.Windows.Forms.Button()
        Me.btnFlipH = New System.Windows.Forms.Button()
        Me.btnRot45 = New System.Windows.Forms.Button()
        Me.btnRot90 = New System.Windows.Forms.Button()
        Me.cmbBezierDetail = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbGrid = New System.Windows.Forms.ComboBox()
        Me.btnSideBezier = New System.Windows.Forms.Button()
        Me.btnSideLinear = New System.Windows.Forms.Button()
        Me.btnZoomMinus = New System.Windows.Forms.Button()
        Me.btnZoomPlus = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnBuildExtrude = New System.Windows.Forms.Button()
        Me.btnBuildFlat = New System.Windows.Forms.Button()
        Me.btnRemoveVert = New System.Windows.Forms.Button()
        Me.btnAddVert = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.OpenDlg = New System.Windows.Forms.OpenFileDialog()
        Me.SaveDlg = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddShapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveShapeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromTextureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HighQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenBgDlg = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnBuildBevel)
        Me.Panel1.Controls.Add(Me.btnBuildPoint)
        Me.Panel1.Controls.Add(Me.btnBuildRevolve)
        Me.Panel1.Controls.Add(Me.btnScaleDown)
        Me.Panel1.Controls.Add(Me.btnScaleUp)
        Me.Panel1.Controls.Add(Me.btnFlipV)
        Me.Panel1.Controls.Add(Me.btnFlipH)
        Me.Panel1.Controls.Add(Me.btnRot45)
        Me.Panel1.Controls.Add(Me.btnRot90)
        Me.Panel1.Controls.Add(Me.cmbBezierDetail)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbGrid)
        Me.Panel1.Controls.Add(Me.btnSideBezier)
        Me.Panel1.Controls.Add(Me.btnSideLinear)
        Me.Panel1.Controls.Add(Me.btnZoomMinus)
        Me.Panel1.Controls.Add(Me.btnZoomPlus)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnOpen)
        Me.Panel1.Controls.Add(Me.btnBuildExtrude)
        Me.Panel1.Controls.Add(Me.btnBuildFlat)
        Me.Panel1.Controls.Add(Me.btnRemoveVert)
        Me.Panel1.Controls.Add(Me.btnAddVert)
        Me.Panel1.Controls.Add(Me.btnNew)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(699, 30)
        Me.Panel1.TabIndex = 0
        '
        'btnBuildBevel
        '
        Me.btnBuildBevel.Image = My.Resources.Resources.twod_build_bevel
        Me.btnBuildBevel.Location = New System.Drawing.Point(574, 3)
        Me.btnBuildBevel.Name = "btnBuildBevel"
        Me.btnBuildBevel.Size = New System.Drawing.Size(23, 23)
        Me.btnBuildBevel.TabIndex = 24
        Me.btnBuildBevel.UseVisualStyleBackColor = True
        '
        'btnBuildPoint
        '
        Me.btnBuildPoint.Image = My.Resources.Resources.twod_build_point
        Me.btnBuildPoint.Location = New System.Drawing.Point(551, 3)
        Me.btnBuildPoint.Name = "btnBuildPoint"
        Me.btnBuildPoint.Size = New System.Drawing.Size(23, 23)
        Me.btnBuildPoint.TabIndex = 23
        Me.btnBuildPoint.UseVisualStyleBackColor = True
        '
        'btnBuildRevolve
        '
        Me.btnBuildRevolve.Image = My.Resources.Resources.twod_build_revolve
        Me.btnBuildRevolve.Location = New System.Drawing.Point(528, 3)
        Me.btnBuildRevolve.Name = "btnBuildRevolve"
        Me.btnBuildRevolve.Size = New System.Drawing.Size(23, 23)
        Me.btnBuildRevolve.TabIndex = 22
        Me.btnBuildRevolve.UseVisualStyleBackColor = True
        '
        'btnScaleDown
        '
        Me.btnScaleDown.Image = My.Resources.Resources.twod_scaledown
        Me.btnScaleDown.Location = New System.Drawing.Point(193, 3)
        Me.btnScaleDown.Name = "btnScaleDown"
        Me.btnScaleDown.Size = New System.Drawing.Size(23, 23)
        Me.btnScaleDown.TabIndex = 21
        Me.btnScaleDown.UseVisualStyleBackColor = True
        '
        'btnScaleUp
        '
        Me.btnScaleUp.Image = My.Resources.Resources.twod_scaleup
        Me.btnScaleUp.Location = New System.Drawing.Point(170, 3)
        Me.btnScaleUp.Name = "btnScaleUp"
        Me.btnScaleUp.Size = New System.Drawing.Size(23, 23)
        Me.btnScaleUp.TabIndex = 20
        Me.btnScaleUp.UseVisualStyleBackColor = True
        '
        'btnFlipV
        '
        Me.btnFlipV.Image = My.Resources.Resources.twod_flipv
        Me.btnFlipV.Location = New System.Drawing.Point(147, 3)
        Me.btnFlipV.Name = "btnFlipV"
        Me.btnFlipV.Size = New System.Drawing.Size(23, 23)
        Me.btnFlipV.TabIndex = 19
        Me.btnFlipV.UseVisualStyleBackColor = True
        '
        'btnFlipH
        '
        Me.btnFlipH.Image = My.Resources.Resources.twod_fliph
        Me.btnFlipH.Location = New System.Drawing.Point(124, 3)
        Me.btnFlipH.Name = "btnFlipH"
        Me.btnFlipH.Size = New System.Drawing.Size(23, 23)
        Me.btnFlipH.TabIndex = 18
        Me.btnFlipH.UseVisualStyleBackColor = True
        '
        'btnRot45
        '
        Me.btnRot45.Image = My.Resources.Resources.twod_rot45
        Me.btnRot45.Location = New System.Drawing.Point(101, 3)
        Me.btnRot45.Name = "btnRot45"
        Me.btnRot45.Size = New System.Drawing.Size(23, 23)
        Me.btnRot45.TabIndex = 17
        Me.btnRot45.UseVisualStyleBackColor = True
        '
        'btnRot90
        '
        Me.btnRot90.Image = My.Resources.Resources.twod_rot90
        Me.btnRot90.Location = New System.Drawing.Point(78, 3)
        Me.btnRot90.Name = "btnRot90"
        Me.btnRot90.Size = New System.Drawing.Size(23, 23)
        Me.btnRot90.TabIndex = 16
        Me.btnRot90.UseVisualStyleBackColor = True
        '
        'cmbBezierDetail
        '
        Me.cmbBezierDetail.Enabled = False
        Me.cmbBezierDetail.FormattingEnabled = True
        Me.cmbBezierDetail.Items.AddRange(New Object() {"4", "5", "6", "8", "10", "12", "15", "16", "18", "20"})
        Me.cmbBezierDetail.Location = New System.Drawing.Point(421, 5)
        Me.cmbBezierDetail.Name = "cmbBezierDetail"
        Me.cmbBezierDetail.Size = New System.Drawing.Size(55, 21)
        Me.cmbBezierDetail.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(378, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Detail:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(602, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Grid:"
        '
        'cmbGrid
        '
        Me.cmbGrid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrid.FormattingEnabled = True
        Me.cmbGrid.Location = New System.Drawing.Point(637, 6)
        Me.cmbGrid.Name = "cmbGrid"
        Me.cmbGrid.Size = New System.Drawing.Size(55, 21)
        Me.cmbGrid.TabIndex = 11
        '
        'btnSideBezier
        '
        Me.btnSideBezier.Image = My.Resources.Resources.twod_sidebezier
        Me.btnSideBezier.Location = New System.Drawing.Point(349, 3)
        Me.btnSideBezier.Name = "btnSideBezier"
        Me.btnSideBezier.Size = New System.Drawing.Size(23, 23)
        Me.btnSideBezier.TabIndex = 10
        Me.btnSideBezier.UseVisualStyleBackColor = True
        '
        'btnSideLinear
        '
        Me.btnSideLinear.Image = My.Resources.Resources.twod_sidelinear
        Me.btnSideLinear.Location = New System.Drawing.Point(326, 3)
        Me.btnSideLinear.Name = "btnSideLinear"
        Me.btnSideLinear.Size = New System.Drawing.Size(23, 23)
        Me.btnSideLinear.TabIndex = 9
        Me.btnSideLinear.UseVisualStyleBackColor = True
        '
        'btnZoomMinus
        '
        Me.btnZoomMinus.Image = My.Resources.Resources.twod_zoomminus
        Me.btnZoomMinus.Location = New System.Drawing.Point(245, 3)
        Me.btnZoomMinus.Name = "btnZoomMinus"
        Me.btnZoomMinus.Size = New System.Drawing.Size(23, 23)
        Me.btnZoomMinus.TabIndex = 8
        Me.btnZoomMinus.UseVisualStyleBackColor = True
        '
        'btnZoomPlus
        '
        Me.btnZoomPlus.Image = My.Resources.Resources.twod_zoomplus
        Me.btnZoomPlus.Location = New System.Drawing.Point(222, 3)
        Me.btnZoomPlus.Name = "btnZoomPlus"
        Me.btnZoomPlus.Size = New System.Drawing.Size(23, 23)
        Me.btnZoomPlus.TabIndex = 7
        Me.btnZoomPlus.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.twod_save
        Me.btnSave.Location = New System.Drawing.Point(49, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Image = My.Resources.Resources.twod_open
        Me.btnOpen.Location = New System.Drawing.Point(26, 3)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(23, 23)
        Me.btnOpen.TabIndex = 5
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnBuildExtrude
        '
        Me.btnBuildExtrude.Image = My.Resources.Resources.twod_build_extrude
        Me.btnBuildExtrude.Location = New System.Drawing.Point(505, 3)
        Me.btnBuildExtrude.Name = "btnBuildExtrude"
        Me.btnBuildExtrude.Size = New System.Drawing.Size(23, 23)
        Me.btnBuildExtrude.TabIndex = 4
        Me.btnBuildExtrude.UseVisualStyleBackColor = True
        '
        'btnBuildFlat
        '
        Me.btnBuildFlat.Image = My.Resources.Resources.twod_build_flat
        Me.btnBuildFlat.Location = New System.Drawing.Point(482, 3)
        Me.btnBuildFlat.Name = "btnBuildFlat"
        Me.btnBuildFlat.Size = New System.Drawing.Size(23, 23)
        Me.btnBuildFlat.TabIndex = 3
        Me.btnBuildFlat.UseVisualStyleBackColor = True
        '
        'btnRemoveVert
        '
        Me.btnRemoveVert.Image = My.Resources.Resources.twod_removepoint
        Me.btnRemoveVert.Location = New System.Drawing.Point(297, 3)
        Me.btnRemoveVert.Name = "btnRemoveVert"
        Me.btnRemoveVert.Size = New System.Drawing.Size(23, 23)
        Me.btnRemoveVert.TabIndex = 2
        Me.btnRemoveVert.UseVisualStyleBackColor = True
        '
        'btnAddVert
        '
        Me.btnAddVert.Image = My.Resources.Resources.twod_addpoint
        Me.btnAddVert.Location = New System.Drawing.Point(274, 3)
        Me.btnAddVert.Name = "btnAddVert"
        Me.btnAddVert.Size = New System.Drawing.Size(23, 23)
        Me.btnAddVert.TabIndex = 1
        Me.btnAddVert.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.twod_new
        Me.btnNew.Location = New System.Drawing.Point(3, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(23, 23)
        Me.btnNew.TabIndex = 0
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'OpenDlg
        '
        Me.OpenDlg.Filter = "Shape files|*.sha|All files|*.*"
        '
        'SaveDlg
        '
        Me.SaveDlg.Filter = "Shape files|*.sha|All files|*.*"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(699, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddShapeToolStripMenuItem, Me.RemoveShapeToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'AddShapeToolStripMenuItem
        '
        Me.AddShapeToolStripMenuItem.Name = "AddShapeToolStripMenuItem"
        Me.AddShapeToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.AddShapeToolStripMenuItem.Text = "Add shape"
        '
        'RemoveShapeToolStripMenuItem
        '
        Me.RemoveShapeToolStripMenuItem.Name = "RemoveShapeToolStripMenuItem"
        Me.RemoveShapeToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.RemoveShapeToolStripMenuItem.Text = "Remove shape"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetZoomToolStripMenuItem, Me.ImageToolStripMenuItem, Me.HighQualityToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ResetZoomToolStripMenuItem
        '
        Me.ResetZoomToolStripMenuItem.Name = "ResetZoomToolStripMenuItem"
        Me.ResetZoomToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ResetZoomToolStripMenuItem.Text = "Reset zoom"
        '
        'ImageToolStripMenuItem
        '
        Me.ImageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromFileToolStripMenuItem, Me.FromTextureToolStripMenuItem, Me.RemoveToolStripMenuItem})
        Me.ImageToolStripMenuItem.Name = "ImageToolStripMenuItem"
        Me.ImageToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ImageToolStripMenuItem.Text = "Background"
        '
        'FromFileToolStripMenuItem
        '
        Me.FromFileToolStripMenuItem.Name = "FromFileToolStripMenuItem"
        Me.FromFileToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.FromFileToolStripMenuItem.Text = "From file"
        '
        'FromTextureToolStripMenuItem
        '
        Me.FromTextureToolStripMenuItem.Name = "FromTextureToolStripMenuItem"
        Me.FromTextureToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.FromTextureToolStripMenuItem.Text = "From current texture"
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        Me.RemoveToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.RemoveToolStripMenuItem.Text = "Remove"
        '
        'HighQualityToolStripMenuItem
        '
        Me.HighQualityToolStripMenuItem.CheckOnClick = True
        Me.HighQualityToolStripMenuItem.Name = "HighQualityToolStripMenuItem"
        Me.HighQualityToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.HighQualityToolStripMenuItem.Text = "High quality"
        '
        'OpenBgDlg
        '
        Me.OpenBgDlg.Filter = "Image files|*.pcx;*.bmp;*.png;*.jpg;*.gif|All files|*.*"
        '
        'TwoDForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(699, 469)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "TwoDForm"
        Me.Text = "2D Shape Editor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnRemoveVert As System.Windows.Forms.Button
    Friend WithEvents btnAddVert As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnBuildExtrude As System.Windows.Forms.Button
    Friend WithEvents btnBuildFlat As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents OpenDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnZoomMinus As System.Windows.Forms.Button
    Friend WithEvents btnZoomPlus As System.Windows.Forms.Button
    Friend WithEvents btnSideBezier As System.Windows.Forms.Button
    Friend WithEvents btnSideLinear As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbGrid As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbBezierDetail As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddShapeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveShapeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromTextureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HighQualityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenBgDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnScaleDown As System.Windows.Forms.Button
    Friend WithEvents btnScaleUp As System.Windows.Forms.Button
    Friend WithEvents btnFlipV As System.Windows.Forms.Button
    Friend WithEvents btnFlipH As System.Windows.Forms.Button
    Friend WithEvents btnRot45 As System.Windows.Forms.Button
    Friend WithEvents btnRot90 As System.Windows.Forms.Button
    Friend WithEvents btnBuildBevel As System.Windows.Forms.Button
    Friend WithEvents btnBuildPoint As System.Windows.Forms.Button
    Friend WithEvents btnBuildRevolve As System.Windows.Forms.Button

End Class
