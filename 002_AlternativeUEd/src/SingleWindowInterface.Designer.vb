Partial Class SingleWindowInterface
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SingleWindowInterface))
        Me.centerPanel = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbCurClass = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbCurTexture = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbSelectedActorClass = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbFile = New System.Windows.Forms.Label
        Me.cmbGrid = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.lbMoverKey3 = New System.Windows.Forms.Label
        Me.lbMoverKey2 = New System.Windows.Forms.Label
        Me.lbMoverKey1 = New System.Windows.Forms.Label
        Me.lbMoverKey0 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnSelectSurfCoplanar = New System.Windows.Forms.Button
        Me.lbSurfacesSelected = New System.Windows.Forms.Label
        Me.btnSelectSurfBrush = New System.Windows.Forms.Button
        Me.btnSelectSurfNone = New System.Windows.Forms.Button
        Me.lbActorsSelected = New System.Windows.Forms.Label
        Me.btnSelectSurfAll = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.btnSelectActorsAll = New System.Windows.Forms.Button
        Me.btnSelectActorsOfclass = New System.Windows.Forms.Button
        Me.btnSelectActorsNone = New System.Windows.Forms.Button
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnPolysFromBrush = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnPolysToBrush = New System.Windows.Forms.Button
        Me.btnBrushResetScale = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.btnBrushResetRotation = New System.Windows.Forms.Button
        Me.btnBrushResetPosition = New System.Windows.Forms.Button
        Me.btnBrushNonsolid = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.btnBrushSemisolid = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnBrushSolid = New System.Windows.Forms.Button
        Me.btnBrushRotateMinus45 = New System.Windows.Forms.Button
        Me.btnBrushRotatePlus45 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnBrushMirrorZ = New System.Windows.Forms.Button
        Me.btnBrushRotatePlus90 = New System.Windows.Forms.Button
        Me.btnBrushRotateMinus90 = New System.Windows.Forms.Button
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnSetScaleZ = New System.Windows.Forms.Button
        Me.btnSetScaleY = New System.Windows.Forms.Button
        Me.btnSetScaleX = New System.Windows.Forms.Button
        Me.nuScaleZ = New System.Windows.Forms.NumericUpDown
        Me.nuScaleY = New System.Windows.Forms.NumericUpDown
        Me.nuScaleX = New System.Windows.Forms.NumericUpDown
        Me.btnBrushMirrorY = New System.Windows.Forms.Button
        Me.btnSetBrushGroup = New System.Windows.Forms.Button
        Me.btnBrushMirrorX = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnBrushSelectNone = New System.Windows.Forms.Button
        Me.btnBrushSelectPrev = New System.Windows.Forms.Button
        Me.btnBrushSelectLast = New System.Windows.Forms.Button
        Me.btnBrushSelectNext = New System.Windows.Forms.Button
        Me.btnBrushSelectNonsolids = New System.Windows.Forms.Button
        Me.btnBrushSelectFirst = New System.Windows.Forms.Button
        Me.btnBrushSelectSubtracts = New System.Windows.Forms.Button
        Me.btnBrushSelectAll = New System.Windows.Forms.Button
        Me.btnBrushSelectSemisolids = New System.Windows.Forms.Button
        Me.btnBrushSelectAdds = New System.Windows.Forms.Button
        Me.btnTransformPermamently = New System.Windows.Forms.Button
        Me.btnBrushDelete = New System.Windows.Forms.Button
        Me.btnBrushDuplicate = New System.Windows.Forms.Button
        Me.btnBrushOrderLast = New System.Windows.Forms.Button
        Me.btnBrushOrderFirst = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.btnU95GravityOff = New System.Windows.Forms.Button
        Me.btnU95CollisionOff = New System.Windows.Forms.Button
        Me.btnU95PlayerCtrlsOff = New System.Windows.Forms.Button
        Me.btnU95GravityOn = New System.Windows.Forms.Button
        Me.btnU95CollisionOn = New System.Windows.Forms.Button
        Me.btnU95PlayerCtrlsOn = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.menuNew = New System.Windows.Forms.MenuItem
        Me.menuOpen = New System.Windows.Forms.MenuItem
        Me.menuSave = New System.Windows.Forms.MenuItem
        Me.menuSaveAs = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.menuImportT3D = New System.Windows.Forms.MenuItem
        Me.menuExportT3D = New System.Windows.Forms.MenuItem
        Me.menuSavePolys = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.menuUndo = New System.Windows.Forms.MenuItem
        Me.menuRedo = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.menuCut = New System.Windows.Forms.MenuItem
        Me.menuCopy = New System.Windows.Forms.MenuItem
        Me.menuPaste = New System.Windows.Forms.MenuItem
        Me.menuDuplicate = New System.Windows.Forms.MenuItem
        Me.menuDelete = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.menuBrushLoad = New System.Windows.Forms.MenuItem
        Me.menuBrushSave = New System.Windows.Forms.MenuItem
        Me.menuBrushImport = New System.Windows.Forms.MenuItem
        Me.menuBrushExport = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.menuMacroPlay = New System.Windows.Forms.MenuItem
        Me.menuMacroRecord = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.menuLevelLinks = New System.Windows.Forms.MenuItem
        Me.menuValidateLevel = New System.Windows.Forms.MenuItem
        Me.menuResourceBrowser = New System.Windows.Forms.MenuItem
        Me.menuUnrealInterface = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.menuPathsShow = New System.Windows.Forms.MenuItem
        Me.menuPathsHide = New System.Windows.Forms.MenuItem
        Me.menuPathsRemove = New System.Windows.Forms.MenuItem
        Me.menuPathsDefine = New System.Windows.Forms.MenuItem
        Me.menuOptions = New System.Windows.Forms.MenuItem
        Me.menuEditorOptions = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.menuAntialias = New System.Windows.Forms.MenuItem
        Me.menuStretch = New System.Windows.Forms.MenuItem
        Me.menuBilinear = New System.Windows.Forms.MenuItem
        Me.menuLightmap = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.menuEpicWebsite = New System.Windows.Forms.MenuItem
        Me.menuAbout = New System.Windows.Forms.MenuItem
        Me.LevelContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LevelPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActorContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ActorPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Key0baseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Key1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Key2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Key3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectNoneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllOfThisTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MakeThisCurrentClassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.PlaceOnFloorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlaceOnCeilingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FloorAboveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FloorBelowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.DuplicateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SurfaceContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SurfacePropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TexturePanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextureRotateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextureScaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlignSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FloorceilingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WallDirectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WallPanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnalignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectSurfacesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MatchingGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MatchingItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MatchingBrushToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MatchingTextureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.AllAdjacentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdjacentCoplanarsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdjacentWallsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdjacentFloorsceilingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdjacentSlantsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ReverseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.MemorizeSetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RecallMemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OrWithMemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AndWithMemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XorWithMemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectAllSurfacesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectNoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.pStuffBelowBBs = New System.Windows.Forms.Panel
        Me.btnAddSpecial = New System.Windows.Forms.Button
        Me.btnAddMover = New System.Windows.Forms.Button
        Me.ImageThreeStateSwitch1 = New ImageThreeStateSwitch
        Me.btnAdd = New System.Windows.Forms.Button
        Me.pbShowLog = New System.Windows.Forms.PictureBox
        Me.icbRotGrid = New ImageCheckBox
        Me.btnIntersect = New System.Windows.Forms.Button
        Me.btnDeintersect = New System.Windows.Forms.Button
        Me.icbGrid = New ImageCheckBox
        Me.btnSubtract = New System.Windows.Forms.Button
        Me.flpBrushBuilders = New System.Windows.Forms.FlowLayoutPanel
        Me.btnModeTexPan = New System.Windows.Forms.Button
        Me.btnModeScale = New System.Windows.Forms.Button
        Me.btnModeMore = New System.Windows.Forms.Button
        Me.btnModeActorAdd = New System.Windows.Forms.Button
        Me.btnModeTexRot = New System.Windows.Forms.Button
        Me.btnModeRotate = New System.Windows.Forms.Button
        Me.btnModeMapEdit = New System.Windows.Forms.Button
        Me.btnModeCamera = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btn2DS = New System.Windows.Forms.Button
        Me.btnBuildPaths = New System.Windows.Forms.Button
        Me.btnScriptEd = New System.Windows.Forms.Button
        Me.btnPropLevel = New System.Windows.Forms.Button
        Me.btnPlayMap = New System.Windows.Forms.Button
        Me.btnBuildOptions = New System.Windows.Forms.Button
        Me.btnNewCam = New System.Windows.Forms.Button
        Me.btnBrMesh = New System.Windows.Forms.Button
        Me.btnPropSurface = New System.Windows.Forms.Button
        Me.btnBuildAll = New System.Windows.Forms.Button
        Me.btnBrTexture = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnPropActor = New System.Windows.Forms.Button
        Me.btnBuildLight = New System.Windows.Forms.Button
        Me.btnBrSound = New System.Windows.Forms.Button
        Me.btnDuplicate = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnBuildBSP = New System.Windows.Forms.Button
        Me.btnBrMusic = New System.Windows.Forms.Button
        Me.btnRedo = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.btnBuildGeom = New System.Windows.Forms.Button
        Me.btnBrClass = New System.Windows.Forms.Button
        Me.btnUndo = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.MainToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.nuScaleZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuScaleY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuScaleX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.LevelContextMenu.SuspendLayout()
        Me.ActorContextMenu.SuspendLayout()
        Me.SurfaceContextMenu.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.pStuffBelowBBs.SuspendLayout()
        CType(Me.pbShowLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'centerPanel
        '
        Me.centerPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.centerPanel.Location = New System.Drawing.Point(-1, 104)
        Me.centerPanel.Name = "centerPanel"
        Me.centerPanel.Size = New System.Drawing.Size(639, 382)
        Me.centerPanel.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Cur. class:"
        '
        'lbCurClass
        '
        Me.lbCurClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbCurClass.AutoSize = True
        Me.lbCurClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbCurClass.Location = New System.Drawing.Point(51, 1)
        Me.lbCurClass.Name = "lbCurClass"
        Me.lbCurClass.Size = New System.Drawing.Size(80, 12)
        Me.lbCurClass.TabIndex = 8
        Me.lbCurClass.Text = "-------------------------"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(130, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Cur. texture:"
        '
        'lbCurTexture
        '
        Me.lbCurTexture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbCurTexture.AutoSize = True
        Me.lbCurTexture.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbCurTexture.Location = New System.Drawing.Point(185, 1)
        Me.lbCurTexture.Name = "lbCurTexture"
        Me.lbCurTexture.Size = New System.Drawing.Size(80, 12)
        Me.lbCurTexture.TabIndex = 8
        Me.lbCurTexture.Text = "-------------------------"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(262, 1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Selected:"
        '
        'lbSelectedActorClass
        '
        Me.lbSelectedActorClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbSelectedActorClass.AutoSize = True
        Me.lbSelectedActorClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbSelectedActorClass.Location = New System.Drawing.Point(304, 1)
        Me.lbSelectedActorClass.Name = "lbSelectedActorClass"
        Me.lbSelectedActorClass.Size = New System.Drawing.Size(80, 12)
        Me.lbSelectedActorClass.TabIndex = 8
        Me.lbSelectedActorClass.Text = "-------------------------"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label8.Location = New System.Drawing.Point(382, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "File:"
        '
        'lbFile
        '
        Me.lbFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbFile.AutoSize = True
        Me.lbFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbFile.Location = New System.Drawing.Point(403, 1)
        Me.lbFile.Name = "lbFile"
        Me.lbFile.Size = New System.Drawing.Size(149, 12)
        Me.lbFile.TabIndex = 8
        Me.lbFile.Text = "------------------------------------------------"
        '
        'cmbGrid
        '
        Me.cmbGrid.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrid.FormattingEnabled = True
        Me.cmbGrid.Items.AddRange(New Object() {"1", "2", "4", "8", "16", "32", "64", "128", "256"})
        Me.cmbGrid.Location = New System.Drawing.Point(52, 213)
        Me.cmbGrid.Name = "cmbGrid"
        Me.cmbGrid.Size = New System.Drawing.Size(54, 21)
        Me.cmbGrid.TabIndex = 10
        Me.MainToolTip.SetToolTip(Me.cmbGrid, "Grid size")
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.lbMoverKey3)
        Me.Panel1.Controls.Add(Me.lbMoverKey2)
        Me.Panel1.Controls.Add(Me.lbMoverKey1)
        Me.Panel1.Controls.Add(Me.lbMoverKey0)
        Me.Panel1.Location = New System.Drawing.Point(1, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(64, 31)
        Me.Panel1.TabIndex = 18
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(1, 2)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(33, 27)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Mover key:"
        '
        'lbMoverKey3
        '
        Me.lbMoverKey3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMoverKey3.Location = New System.Drawing.Point(47, 15)
        Me.lbMoverKey3.Name = "lbMoverKey3"
        Me.lbMoverKey3.Size = New System.Drawing.Size(15, 15)
        Me.lbMoverKey3.TabIndex = 1
        Me.lbMoverKey3.Text = "3"
        '
        'lbMoverKey2
        '
        Me.lbMoverKey2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMoverKey2.Location = New System.Drawing.Point(35, 15)
        Me.lbMoverKey2.Name = "lbMoverKey2"
        Me.lbMoverKey2.Size = New System.Drawing.Size(15, 15)
        Me.lbMoverKey2.TabIndex = 1
        Me.lbMoverKey2.Text = "2"
        '
        'lbMoverKey1
        '
        Me.lbMoverKey1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMoverKey1.Location = New System.Drawing.Point(47, 0)
        Me.lbMoverKey1.Name = "lbMoverKey1"
        Me.lbMoverKey1.Size = New System.Drawing.Size(15, 15)
        Me.lbMoverKey1.TabIndex = 1
        Me.lbMoverKey1.Text = "1"
        '
        'lbMoverKey0
        '
        Me.lbMoverKey0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMoverKey0.Location = New System.Drawing.Point(35, 0)
        Me.lbMoverKey0.Name = "lbMoverKey0"
        Me.lbMoverKey0.Size = New System.Drawing.Size(15, 15)
        Me.lbMoverKey0.TabIndex = 1
        Me.lbMoverKey0.Text = "0"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnSelectSurfCoplanar)
        Me.Panel3.Controls.Add(Me.lbSurfacesSelected)
        Me.Panel3.Controls.Add(Me.btnSelectSurfBrush)
        Me.Panel3.Controls.Add(Me.btnSelectSurfNone)
        Me.Panel3.Controls.Add(Me.lbActorsSelected)
        Me.Panel3.Controls.Add(Me.btnSelectSurfAll)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.btnSelectActorsAll)
        Me.Panel3.Controls.Add(Me.btnSelectActorsOfclass)
        Me.Panel3.Controls.Add(Me.btnSelectActorsNone)
        Me.Panel3.Location = New System.Drawing.Point(0, 111)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(110, 100)
        Me.Panel3.TabIndex = 22
        '
        'btnSelectSurfCoplanar
        '
        Me.btnSelectSurfCoplanar.Location = New System.Drawing.Point(0, 75)
        Me.btnSelectSurfCoplanar.Name = "btnSelectSurfCoplanar"
        Me.btnSelectSurfCoplanar.Size = New System.Drawing.Size(60, 23)
        Me.btnSelectSurfCoplanar.TabIndex = 18
        Me.btnSelectSurfCoplanar.Text = "Coplanar"
        Me.btnSelectSurfCoplanar.UseVisualStyleBackColor = True
        '
        'lbSurfacesSelected
        '
        Me.lbSurfacesSelected.AutoSize = True
        Me.lbSurfacesSelected.ForeColor = System.Drawing.Color.White
        Me.lbSurfacesSelected.Location = New System.Drawing.Point(79, 38)
        Me.lbSurfacesSelected.Name = "lbSurfacesSelected"
        Me.lbSurfacesSelected.Size = New System.Drawing.Size(10, 13)
        Me.lbSurfacesSelected.TabIndex = 20
        Me.lbSurfacesSelected.Text = "-"
        '
        'btnSelectSurfBrush
        '
        Me.btnSelectSurfBrush.Location = New System.Drawing.Point(67, 52)
        Me.btnSelectSurfBrush.Name = "btnSelectSurfBrush"
        Me.btnSelectSurfBrush.Size = New System.Drawing.Size(42, 23)
        Me.btnSelectSurfBrush.TabIndex = 17
        Me.btnSelectSurfBrush.Text = "Brush"
        Me.btnSelectSurfBrush.UseVisualStyleBackColor = True
        '
        'btnSelectSurfNone
        '
        Me.btnSelectSurfNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnSelectSurfNone.Location = New System.Drawing.Point(26, 52)
        Me.btnSelectSurfNone.Name = "btnSelectSurfNone"
        Me.btnSelectSurfNone.Size = New System.Drawing.Size(41, 23)
        Me.btnSelectSurfNone.TabIndex = 14
        Me.btnSelectSurfNone.Text = "None"
        Me.btnSelectSurfNone.UseVisualStyleBackColor = True
        '
        'lbActorsSelected
        '
        Me.lbActorsSelected.AutoSize = True
        Me.lbActorsSelected.ForeColor = System.Drawing.Color.White
        Me.lbActorsSelected.Location = New System.Drawing.Point(67, 1)
        Me.lbActorsSelected.Name = "lbActorsSelected"
        Me.lbActorsSelected.Size = New System.Drawing.Size(10, 13)
        Me.lbActorsSelected.TabIndex = 19
        Me.lbActorsSelected.Text = "-"
        '
        'btnSelectSurfAll
        '
        Me.btnSelectSurfAll.Location = New System.Drawing.Point(0, 52)
        Me.btnSelectSurfAll.Name = "btnSelectSurfAll"
        Me.btnSelectSurfAll.Size = New System.Drawing.Size(26, 23)
        Me.btnSelectSurfAll.TabIndex = 12
        Me.btnSelectSurfAll.Text = "All"
        Me.btnSelectSurfAll.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(0, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 13)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "Select surfaces:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(0, 1)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(72, 13)
        Me.Label30.TabIndex = 10
        Me.Label30.Text = "Select actors:"
        '
        'btnSelectActorsAll
        '
        Me.btnSelectActorsAll.Location = New System.Drawing.Point(0, 15)
        Me.btnSelectActorsAll.Name = "btnSelectActorsAll"
        Me.btnSelectActorsAll.Size = New System.Drawing.Size(27, 23)
        Me.btnSelectActorsAll.TabIndex = 11
        Me.btnSelectActorsAll.Text = "All"
        Me.btnSelectActorsAll.UseVisualStyleBackColor = True
        '
        'btnSelectActorsOfclass
        '
        Me.btnSelectActorsOfclass.Location = New System.Drawing.Point(68, 15)
        Me.btnSelectActorsOfclass.Name = "btnSelectActorsOfclass"
        Me.btnSelectActorsOfclass.Size = New System.Drawing.Size(40, 23)
        Me.btnSelectActorsOfclass.TabIndex = 15
        Me.btnSelectActorsOfclass.Text = "Class"
        Me.btnSelectActorsOfclass.UseVisualStyleBackColor = True
        '
        'btnSelectActorsNone
        '
        Me.btnSelectActorsNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnSelectActorsNone.Location = New System.Drawing.Point(27, 15)
        Me.btnSelectActorsNone.Name = "btnSelectActorsNone"
        Me.btnSelectActorsNone.Size = New System.Drawing.Size(41, 23)
        Me.btnSelectActorsNone.TabIndex = 13
        Me.btnSelectActorsNone.Text = "None"
        Me.btnSelectActorsNone.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl2.Controls.Add(Me.TabPage2)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Location = New System.Drawing.Point(-1, 1)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(635, 103)
        Me.TabControl2.TabIndex = 21
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gray
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.btnPolysFromBrush)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.btnPolysToBrush)
        Me.TabPage2.Controls.Add(Me.btnBrushResetScale)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.btnBrushResetRotation)
        Me.TabPage2.Controls.Add(Me.btnBrushResetPosition)
        Me.TabPage2.Controls.Add(Me.btnBrushNonsolid)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.btnBrushSemisolid)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.btnBrushSolid)
        Me.TabPage2.Controls.Add(Me.btnBrushRotateMinus45)
        Me.TabPage2.Controls.Add(Me.btnBrushRotatePlus45)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.btnBrushMirrorZ)
        Me.TabPage2.Controls.Add(Me.btnBrushRotatePlus90)
        Me.TabPage2.Controls.Add(Me.btnBrushRotateMinus90)
        Me.TabPage2.Controls.Add(Me.GroupBox13)
        Me.TabPage2.Controls.Add(Me.btnBrushMirrorY)
        Me.TabPage2.Controls.Add(Me.btnSetBrushGroup)
        Me.TabPage2.Controls.Add(Me.btnBrushMirrorX)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.btnTransformPermamently)
        Me.TabPage2.Controls.Add(Me.btnBrushDelete)
        Me.TabPage2.Controls.Add(Me.btnBrushDuplicate)
        Me.TabPage2.Controls.Add(Me.btnBrushOrderLast)
        Me.TabPage2.Controls.Add(Me.btnBrushOrderFirst)
        Me.TabPage2.Location = New System.Drawing.Point(42, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(589, 95)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Brush edit"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(175, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Polys"
        '
        'btnPolysFromBrush
        '
        Me.btnPolysFromBrush.Location = New System.Drawing.Point(171, 41)
        Me.btnPolysFromBrush.Name = "btnPolysFromBrush"
        Me.btnPolysFromBrush.Size = New System.Drawing.Size(75, 23)
        Me.btnPolysFromBrush.TabIndex = 0
        Me.btnPolysFromBrush.Text = "From brush"
        Me.btnPolysFromBrush.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(60, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Reset"
        '
        'btnPolysToBrush
        '
        Me.btnPolysToBrush.Location = New System.Drawing.Point(171, 18)
        Me.btnPolysToBrush.Name = "btnPolysToBrush"
        Me.btnPolysToBrush.Size = New System.Drawing.Size(75, 23)
        Me.btnPolysToBrush.TabIndex = 0
        Me.btnPolysToBrush.Text = "To brush"
        Me.btnPolysToBrush.UseVisualStyleBackColor = True
        '
        'btnBrushResetScale
        '
        Me.btnBrushResetScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnBrushResetScale.Location = New System.Drawing.Point(58, 66)
        Me.btnBrushResetScale.Name = "btnBrushResetScale"
        Me.btnBrushResetScale.Size = New System.Drawing.Size(75, 23)
        Me.btnBrushResetScale.TabIndex = 0
        Me.btnBrushResetScale.Text = "Scale"
        Me.btnBrushResetScale.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(170, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Order"
        '
        'btnBrushResetRotation
        '
        Me.btnBrushResetRotation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnBrushResetRotation.Location = New System.Drawing.Point(58, 43)
        Me.btnBrushResetRotation.Name = "btnBrushResetRotation"
        Me.btnBrushResetRotation.Size = New System.Drawing.Size(75, 23)
        Me.btnBrushResetRotation.TabIndex = 0
        Me.btnBrushResetRotation.Text = "Rotation"
        Me.btnBrushResetRotation.UseVisualStyleBackColor = True
        '
        'btnBrushResetPosition
        '
        Me.btnBrushResetPosition.Location = New System.Drawing.Point(58, 20)
        Me.btnBrushResetPosition.Name = "btnBrushResetPosition"
        Me.btnBrushResetPosition.Size = New System.Drawing.Size(75, 23)
        Me.btnBrushResetPosition.TabIndex = 0
        Me.btnBrushResetPosition.Text = "Position"
        Me.btnBrushResetPosition.UseVisualStyleBackColor = True
        '
        'btnBrushNonsolid
        '
        Me.btnBrushNonsolid.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBrushNonsolid.Location = New System.Drawing.Point(354, 61)
        Me.btnBrushNonsolid.Name = "btnBrushNonsolid"
        Me.btnBrushNonsolid.Size = New System.Drawing.Size(20, 21)
        Me.btnBrushNonsolid.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushNonsolid, "Nonsolid")
        Me.btnBrushNonsolid.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(345, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Solidity"
        '
        'btnBrushSemisolid
        '
        Me.btnBrushSemisolid.BackColor = System.Drawing.Color.Pink
        Me.btnBrushSemisolid.Location = New System.Drawing.Point(354, 40)
        Me.btnBrushSemisolid.Name = "btnBrushSemisolid"
        Me.btnBrushSemisolid.Size = New System.Drawing.Size(20, 21)
        Me.btnBrushSemisolid.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSemisolid, "Semisolid")
        Me.btnBrushSemisolid.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(507, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "Rotate"
        '
        'btnBrushSolid
        '
        Me.btnBrushSolid.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnBrushSolid.Location = New System.Drawing.Point(354, 19)
        Me.btnBrushSolid.Name = "btnBrushSolid"
        Me.btnBrushSolid.Size = New System.Drawing.Size(20, 21)
        Me.btnBrushSolid.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSolid, "Normal")
        Me.btnBrushSolid.UseVisualStyleBackColor = False
        '
        'btnBrushRotateMinus45
        '
        Me.btnBrushRotateMinus45.Location = New System.Drawing.Point(510, 72)
        Me.btnBrushRotateMinus45.Name = "btnBrushRotateMinus45"
        Me.btnBrushRotateMinus45.Size = New System.Drawing.Size(34, 21)
        Me.btnBrushRotateMinus45.TabIndex = 2
        Me.btnBrushRotateMinus45.Text = "-45"
        Me.btnBrushRotateMinus45.UseVisualStyleBackColor = True
        '
        'btnBrushRotatePlus45
        '
        Me.btnBrushRotatePlus45.Location = New System.Drawing.Point(544, 72)
        Me.btnBrushRotatePlus45.Name = "btnBrushRotatePlus45"
        Me.btnBrushRotatePlus45.Size = New System.Drawing.Size(34, 21)
        Me.btnBrushRotatePlus45.TabIndex = 1
        Me.btnBrushRotatePlus45.Text = "+45"
        Me.btnBrushRotatePlus45.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(136, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Mirror"
        '
        'btnBrushMirrorZ
        '
        Me.btnBrushMirrorZ.Location = New System.Drawing.Point(139, 66)
        Me.btnBrushMirrorZ.Name = "btnBrushMirrorZ"
        Me.btnBrushMirrorZ.Size = New System.Drawing.Size(26, 23)
        Me.btnBrushMirrorZ.TabIndex = 0
        Me.btnBrushMirrorZ.Text = "Z"
        Me.btnBrushMirrorZ.UseVisualStyleBackColor = True
        '
        'btnBrushRotatePlus90
        '
        Me.btnBrushRotatePlus90.Location = New System.Drawing.Point(544, 51)
        Me.btnBrushRotatePlus90.Name = "btnBrushRotatePlus90"
        Me.btnBrushRotatePlus90.Size = New System.Drawing.Size(34, 21)
        Me.btnBrushRotatePlus90.TabIndex = 0
        Me.btnBrushRotatePlus90.Text = "+90"
        Me.btnBrushRotatePlus90.UseVisualStyleBackColor = True
        '
        'btnBrushRotateMinus90
        '
        Me.btnBrushRotateMinus90.Location = New System.Drawing.Point(510, 51)
        Me.btnBrushRotateMinus90.Name = "btnBrushRotateMinus90"
        Me.btnBrushRotateMinus90.Size = New System.Drawing.Size(34, 21)
        Me.btnBrushRotateMinus90.TabIndex = 0
        Me.btnBrushRotateMinus90.Text = "-90"
        Me.btnBrushRotateMinus90.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label18)
        Me.GroupBox13.Controls.Add(Me.Label17)
        Me.GroupBox13.Controls.Add(Me.Label16)
        Me.GroupBox13.Controls.Add(Me.btnSetScaleZ)
        Me.GroupBox13.Controls.Add(Me.btnSetScaleY)
        Me.GroupBox13.Controls.Add(Me.btnSetScaleX)
        Me.GroupBox13.Controls.Add(Me.nuScaleZ)
        Me.GroupBox13.Controls.Add(Me.nuScaleY)
        Me.GroupBox13.Controls.Add(Me.nuScaleX)
        Me.GroupBox13.Location = New System.Drawing.Point(385, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(121, 86)
        Me.GroupBox13.TabIndex = 27
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Scale"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 61)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Z"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 39)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Y"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 17)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "X"
        '
        'btnSetScaleZ
        '
        Me.btnSetScaleZ.Location = New System.Drawing.Point(86, 59)
        Me.btnSetScaleZ.Name = "btnSetScaleZ"
        Me.btnSetScaleZ.Size = New System.Drawing.Size(31, 20)
        Me.btnSetScaleZ.TabIndex = 1
        Me.btnSetScaleZ.Text = "Set"
        Me.btnSetScaleZ.UseVisualStyleBackColor = True
        '
        'btnSetScaleY
        '
        Me.btnSetScaleY.Location = New System.Drawing.Point(86, 37)
        Me.btnSetScaleY.Name = "btnSetScaleY"
        Me.btnSetScaleY.Size = New System.Drawing.Size(31, 20)
        Me.btnSetScaleY.TabIndex = 1
        Me.btnSetScaleY.Text = "Set"
        Me.btnSetScaleY.UseVisualStyleBackColor = True
        '
        'btnSetScaleX
        '
        Me.btnSetScaleX.Location = New System.Drawing.Point(86, 15)
        Me.btnSetScaleX.Name = "btnSetScaleX"
        Me.btnSetScaleX.Size = New System.Drawing.Size(31, 20)
        Me.btnSetScaleX.TabIndex = 1
        Me.btnSetScaleX.Text = "Set"
        Me.btnSetScaleX.UseVisualStyleBackColor = True
        '
        'nuScaleZ
        '
        Me.nuScaleZ.DecimalPlaces = 6
        Me.nuScaleZ.Location = New System.Drawing.Point(19, 59)
        Me.nuScaleZ.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.nuScaleZ.Minimum = New Decimal(New Integer() {625, 0, 0, 262144})
        Me.nuScaleZ.Name = "nuScaleZ"
        Me.nuScaleZ.Size = New System.Drawing.Size(65, 20)
        Me.nuScaleZ.TabIndex = 0
        Me.nuScaleZ.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nuScaleY
        '
        Me.nuScaleY.DecimalPlaces = 6
        Me.nuScaleY.Location = New System.Drawing.Point(19, 37)
        Me.nuScaleY.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.nuScaleY.Minimum = New Decimal(New Integer() {625, 0, 0, 262144})
        Me.nuScaleY.Name = "nuScaleY"
        Me.nuScaleY.Size = New System.Drawing.Size(65, 20)
        Me.nuScaleY.TabIndex = 0
        Me.nuScaleY.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nuScaleX
        '
        Me.nuScaleX.DecimalPlaces = 6
        Me.nuScaleX.Location = New System.Drawing.Point(19, 15)
        Me.nuScaleX.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.nuScaleX.Minimum = New Decimal(New Integer() {625, 0, 0, 262144})
        Me.nuScaleX.Name = "nuScaleX"
        Me.nuScaleX.Size = New System.Drawing.Size(65, 20)
        Me.nuScaleX.TabIndex = 0
        Me.nuScaleX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnBrushMirrorY
        '
        Me.btnBrushMirrorY.Location = New System.Drawing.Point(139, 43)
        Me.btnBrushMirrorY.Name = "btnBrushMirrorY"
        Me.btnBrushMirrorY.Size = New System.Drawing.Size(26, 23)
        Me.btnBrushMirrorY.TabIndex = 0
        Me.btnBrushMirrorY.Text = "Y"
        Me.btnBrushMirrorY.UseVisualStyleBackColor = True
        '
        'btnSetBrushGroup
        '
        Me.btnSetBrushGroup.Location = New System.Drawing.Point(6, 36)
        Me.btnSetBrushGroup.Name = "btnSetBrushGroup"
        Me.btnSetBrushGroup.Size = New System.Drawing.Size(43, 47)
        Me.btnSetBrushGroup.TabIndex = 1
        Me.btnSetBrushGroup.Text = "Set group"
        Me.btnSetBrushGroup.UseVisualStyleBackColor = True
        '
        'btnBrushMirrorX
        '
        Me.btnBrushMirrorX.Location = New System.Drawing.Point(139, 20)
        Me.btnBrushMirrorX.Name = "btnBrushMirrorX"
        Me.btnBrushMirrorX.Size = New System.Drawing.Size(26, 23)
        Me.btnBrushMirrorX.TabIndex = 0
        Me.btnBrushMirrorX.Text = "X"
        Me.btnBrushMirrorX.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectNone)
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectPrev)
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectLast)
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectNext)
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectNonsolids)
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectFirst)
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectSubtracts)
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectAll)
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectSemisolids)
        Me.GroupBox4.Controls.Add(Me.btnBrushSelectAdds)
        Me.GroupBox4.Location = New System.Drawing.Point(252, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(93, 91)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Select"
        '
        'btnBrushSelectNone
        '
        Me.btnBrushSelectNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnBrushSelectNone.Location = New System.Drawing.Point(44, 38)
        Me.btnBrushSelectNone.Name = "btnBrushSelectNone"
        Me.btnBrushSelectNone.Size = New System.Drawing.Size(45, 23)
        Me.btnBrushSelectNone.TabIndex = 0
        Me.btnBrushSelectNone.Text = "None"
        Me.btnBrushSelectNone.UseVisualStyleBackColor = True
        '
        'btnBrushSelectPrev
        '
        Me.btnBrushSelectPrev.Image = My.Resources.Resources.prev
        Me.btnBrushSelectPrev.Location = New System.Drawing.Point(26, 63)
        Me.btnBrushSelectPrev.Name = "btnBrushSelectPrev"
        Me.btnBrushSelectPrev.Size = New System.Drawing.Size(19, 23)
        Me.btnBrushSelectPrev.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSelectPrev, "Prev")
        Me.btnBrushSelectPrev.UseVisualStyleBackColor = True
        '
        'btnBrushSelectLast
        '
        Me.btnBrushSelectLast.Image = My.Resources.Resources.last
        Me.btnBrushSelectLast.Location = New System.Drawing.Point(65, 63)
        Me.btnBrushSelectLast.Name = "btnBrushSelectLast"
        Me.btnBrushSelectLast.Size = New System.Drawing.Size(19, 23)
        Me.btnBrushSelectLast.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSelectLast, "Last")
        Me.btnBrushSelectLast.UseVisualStyleBackColor = True
        '
        'btnBrushSelectNext
        '
        Me.btnBrushSelectNext.Image = My.Resources.Resources._next
        Me.btnBrushSelectNext.Location = New System.Drawing.Point(45, 63)
        Me.btnBrushSelectNext.Name = "btnBrushSelectNext"
        Me.btnBrushSelectNext.Size = New System.Drawing.Size(20, 23)
        Me.btnBrushSelectNext.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSelectNext, "Next")
        Me.btnBrushSelectNext.UseVisualStyleBackColor = True
        '
        'btnBrushSelectNonsolids
        '
        Me.btnBrushSelectNonsolids.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBrushSelectNonsolids.Location = New System.Drawing.Point(24, 38)
        Me.btnBrushSelectNonsolids.Name = "btnBrushSelectNonsolids"
        Me.btnBrushSelectNonsolids.Size = New System.Drawing.Size(20, 23)
        Me.btnBrushSelectNonsolids.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSelectNonsolids, "Nonsolids")
        Me.btnBrushSelectNonsolids.UseVisualStyleBackColor = False
        '
        'btnBrushSelectFirst
        '
        Me.btnBrushSelectFirst.Image = My.Resources.Resources.first
        Me.btnBrushSelectFirst.Location = New System.Drawing.Point(6, 63)
        Me.btnBrushSelectFirst.Name = "btnBrushSelectFirst"
        Me.btnBrushSelectFirst.Size = New System.Drawing.Size(20, 23)
        Me.btnBrushSelectFirst.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSelectFirst, "First")
        Me.btnBrushSelectFirst.UseVisualStyleBackColor = True
        '
        'btnBrushSelectSubtracts
        '
        Me.btnBrushSelectSubtracts.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnBrushSelectSubtracts.Location = New System.Drawing.Point(4, 38)
        Me.btnBrushSelectSubtracts.Name = "btnBrushSelectSubtracts"
        Me.btnBrushSelectSubtracts.Size = New System.Drawing.Size(20, 23)
        Me.btnBrushSelectSubtracts.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSelectSubtracts, "Subtracts")
        Me.btnBrushSelectSubtracts.UseVisualStyleBackColor = False
        '
        'btnBrushSelectAll
        '
        Me.btnBrushSelectAll.Location = New System.Drawing.Point(44, 15)
        Me.btnBrushSelectAll.Name = "btnBrushSelectAll"
        Me.btnBrushSelectAll.Size = New System.Drawing.Size(45, 23)
        Me.btnBrushSelectAll.TabIndex = 0
        Me.btnBrushSelectAll.Text = "All"
        Me.btnBrushSelectAll.UseVisualStyleBackColor = True
        '
        'btnBrushSelectSemisolids
        '
        Me.btnBrushSelectSemisolids.BackColor = System.Drawing.Color.Pink
        Me.btnBrushSelectSemisolids.Location = New System.Drawing.Point(24, 15)
        Me.btnBrushSelectSemisolids.Name = "btnBrushSelectSemisolids"
        Me.btnBrushSelectSemisolids.Size = New System.Drawing.Size(20, 23)
        Me.btnBrushSelectSemisolids.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSelectSemisolids, "Semisolids")
        Me.btnBrushSelectSemisolids.UseVisualStyleBackColor = False
        '
        'btnBrushSelectAdds
        '
        Me.btnBrushSelectAdds.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnBrushSelectAdds.Location = New System.Drawing.Point(4, 15)
        Me.btnBrushSelectAdds.Name = "btnBrushSelectAdds"
        Me.btnBrushSelectAdds.Size = New System.Drawing.Size(20, 23)
        Me.btnBrushSelectAdds.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushSelectAdds, "Adds")
        Me.btnBrushSelectAdds.UseVisualStyleBackColor = False
        '
        'btnTransformPermamently
        '
        Me.btnTransformPermamently.Location = New System.Drawing.Point(509, 2)
        Me.btnTransformPermamently.Name = "btnTransformPermamently"
        Me.btnTransformPermamently.Size = New System.Drawing.Size(76, 34)
        Me.btnTransformPermamently.TabIndex = 1
        Me.btnTransformPermamently.Text = "Transform permamently"
        Me.btnTransformPermamently.UseVisualStyleBackColor = True
        '
        'btnBrushDelete
        '
        Me.btnBrushDelete.Image = My.Resources.Resources.cross
        Me.btnBrushDelete.Location = New System.Drawing.Point(31, 6)
        Me.btnBrushDelete.Name = "btnBrushDelete"
        Me.btnBrushDelete.Size = New System.Drawing.Size(24, 24)
        Me.btnBrushDelete.TabIndex = 26
        Me.MainToolTip.SetToolTip(Me.btnBrushDelete, "Delete brush")
        Me.btnBrushDelete.UseVisualStyleBackColor = True
        '
        'btnBrushDuplicate
        '
        Me.btnBrushDuplicate.Image = My.Resources.Resources.page_copy
        Me.btnBrushDuplicate.Location = New System.Drawing.Point(6, 6)
        Me.btnBrushDuplicate.Name = "btnBrushDuplicate"
        Me.btnBrushDuplicate.Size = New System.Drawing.Size(24, 24)
        Me.btnBrushDuplicate.TabIndex = 26
        Me.MainToolTip.SetToolTip(Me.btnBrushDuplicate, "Duplicate brush")
        Me.btnBrushDuplicate.UseVisualStyleBackColor = True
        '
        'btnBrushOrderLast
        '
        Me.btnBrushOrderLast.Image = My.Resources.Resources.last
        Me.btnBrushOrderLast.Location = New System.Drawing.Point(225, 67)
        Me.btnBrushOrderLast.Name = "btnBrushOrderLast"
        Me.btnBrushOrderLast.Size = New System.Drawing.Size(19, 23)
        Me.btnBrushOrderLast.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushOrderLast, "To last")
        Me.btnBrushOrderLast.UseVisualStyleBackColor = True
        '
        'btnBrushOrderFirst
        '
        Me.btnBrushOrderFirst.Image = My.Resources.Resources.first
        Me.btnBrushOrderFirst.Location = New System.Drawing.Point(206, 67)
        Me.btnBrushOrderFirst.Name = "btnBrushOrderFirst"
        Me.btnBrushOrderFirst.Size = New System.Drawing.Size(19, 23)
        Me.btnBrushOrderFirst.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrushOrderFirst, "To first")
        Me.btnBrushOrderFirst.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Gray
        Me.TabPage5.Controls.Add(Me.Panel2)
        Me.TabPage5.Location = New System.Drawing.Point(42, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(610, 95)
        Me.TabPage5.TabIndex = 7
        Me.TabPage5.Text = "U95-specific"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox19)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(604, 89)
        Me.Panel2.TabIndex = 3
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.btnU95GravityOff)
        Me.GroupBox19.Controls.Add(Me.btnU95CollisionOff)
        Me.GroupBox19.Controls.Add(Me.btnU95PlayerCtrlsOff)
        Me.GroupBox19.Controls.Add(Me.btnU95GravityOn)
        Me.GroupBox19.Controls.Add(Me.btnU95CollisionOn)
        Me.GroupBox19.Controls.Add(Me.btnU95PlayerCtrlsOn)
        Me.GroupBox19.Controls.Add(Me.Label26)
        Me.GroupBox19.Controls.Add(Me.Label27)
        Me.GroupBox19.Controls.Add(Me.Label28)
        Me.GroupBox19.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(158, 81)
        Me.GroupBox19.TabIndex = 2
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Mode"
        '
        'btnU95GravityOff
        '
        Me.btnU95GravityOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnU95GravityOff.Location = New System.Drawing.Point(120, 54)
        Me.btnU95GravityOff.Name = "btnU95GravityOff"
        Me.btnU95GravityOff.Size = New System.Drawing.Size(31, 20)
        Me.btnU95GravityOff.TabIndex = 3
        Me.btnU95GravityOff.Text = "OFF"
        Me.btnU95GravityOff.UseVisualStyleBackColor = True
        '
        'btnU95CollisionOff
        '
        Me.btnU95CollisionOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnU95CollisionOff.Location = New System.Drawing.Point(120, 34)
        Me.btnU95CollisionOff.Name = "btnU95CollisionOff"
        Me.btnU95CollisionOff.Size = New System.Drawing.Size(31, 20)
        Me.btnU95CollisionOff.TabIndex = 3
        Me.btnU95CollisionOff.Text = "OFF"
        Me.btnU95CollisionOff.UseVisualStyleBackColor = True
        '
        'btnU95PlayerCtrlsOff
        '
        Me.btnU95PlayerCtrlsOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnU95PlayerCtrlsOff.Location = New System.Drawing.Point(120, 14)
        Me.btnU95PlayerCtrlsOff.Name = "btnU95PlayerCtrlsOff"
        Me.btnU95PlayerCtrlsOff.Size = New System.Drawing.Size(31, 20)
        Me.btnU95PlayerCtrlsOff.TabIndex = 3
        Me.btnU95PlayerCtrlsOff.Text = "OFF"
        Me.btnU95PlayerCtrlsOff.UseVisualStyleBackColor = True
        '
        'btnU95GravityOn
        '
        Me.btnU95GravityOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnU95GravityOn.Location = New System.Drawing.Point(86, 54)
        Me.btnU95GravityOn.Name = "btnU95GravityOn"
        Me.btnU95GravityOn.Size = New System.Drawing.Size(31, 20)
        Me.btnU95GravityOn.TabIndex = 3
        Me.btnU95GravityOn.Text = "ON"
        Me.btnU95GravityOn.UseVisualStyleBackColor = True
        '
        'btnU95CollisionOn
        '
        Me.btnU95CollisionOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnU95CollisionOn.Location = New System.Drawing.Point(86, 34)
        Me.btnU95CollisionOn.Name = "btnU95CollisionOn"
        Me.btnU95CollisionOn.Size = New System.Drawing.Size(31, 20)
        Me.btnU95CollisionOn.TabIndex = 3
        Me.btnU95CollisionOn.Text = "ON"
        Me.btnU95CollisionOn.UseVisualStyleBackColor = True
        '
        'btnU95PlayerCtrlsOn
        '
        Me.btnU95PlayerCtrlsOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnU95PlayerCtrlsOn.Location = New System.Drawing.Point(86, 14)
        Me.btnU95PlayerCtrlsOn.Name = "btnU95PlayerCtrlsOn"
        Me.btnU95PlayerCtrlsOn.Size = New System.Drawing.Size(31, 20)
        Me.btnU95PlayerCtrlsOn.TabIndex = 3
        Me.btnU95PlayerCtrlsOn.Text = "ON"
        Me.btnU95PlayerCtrlsOn.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(42, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(43, 13)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Gravity:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(37, 37)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Collision:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 13)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "PlayerControls:"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem5, Me.MenuItem12, Me.MenuItem4, Me.menuOptions, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuNew, Me.menuOpen, Me.menuSave, Me.menuSaveAs, Me.MenuItem7, Me.menuImportT3D, Me.menuExportT3D, Me.menuSavePolys})
        Me.MenuItem1.Text = "Map"
        '
        'menuNew
        '
        Me.menuNew.Index = 0
        Me.menuNew.Text = "New"
        '
        'menuOpen
        '
        Me.menuOpen.Index = 1
        Me.menuOpen.Text = "Open"
        '
        'menuSave
        '
        Me.menuSave.Index = 2
        Me.menuSave.Text = "Save"
        '
        'menuSaveAs
        '
        Me.menuSaveAs.Index = 3
        Me.menuSaveAs.Text = "Save as"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 4
        Me.MenuItem7.Text = "-"
        '
        'menuImportT3D
        '
        Me.menuImportT3D.Index = 5
        Me.menuImportT3D.Text = "Import T3D"
        '
        'menuExportT3D
        '
        Me.menuExportT3D.Index = 6
        Me.menuExportT3D.Text = "Export T3D"
        '
        'menuSavePolys
        '
        Me.menuSavePolys.Index = 7
        Me.menuSavePolys.Text = "Save polys"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuUndo, Me.menuRedo, Me.MenuItem6, Me.menuCut, Me.menuCopy, Me.menuPaste, Me.menuDuplicate, Me.menuDelete})
        Me.MenuItem2.Text = "Edit"
        '
        'menuUndo
        '
        Me.menuUndo.Index = 0
        Me.menuUndo.Text = "Undo"
        '
        'menuRedo
        '
        Me.menuRedo.Index = 1
        Me.menuRedo.Text = "Redo"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "-"
        '
        'menuCut
        '
        Me.menuCut.Index = 3
        Me.menuCut.Text = "Cut"
        '
        'menuCopy
        '
        Me.menuCopy.Index = 4
        Me.menuCopy.Text = "Copy"
        '
        'menuPaste
        '
        Me.menuPaste.Index = 5
        Me.menuPaste.Text = "Paste"
        '
        'menuDuplicate
        '
        Me.menuDuplicate.Index = 6
        Me.menuDuplicate.Text = "Duplicate"
        '
        'menuDelete
        '
        Me.menuDelete.Index = 7
        Me.menuDelete.Text = "Delete"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuBrushLoad, Me.menuBrushSave, Me.menuBrushImport, Me.menuBrushExport})
        Me.MenuItem5.Text = "Brush"
        '
        'menuBrushLoad
        '
        Me.menuBrushLoad.Index = 0
        Me.menuBrushLoad.Text = "Load"
        '
        'menuBrushSave
        '
        Me.menuBrushSave.Index = 1
        Me.menuBrushSave.Text = "Save"
        '
        'menuBrushImport
        '
        Me.menuBrushImport.Index = 2
        Me.menuBrushImport.Text = "Import"
        '
        'menuBrushExport
        '
        Me.menuBrushExport.Index = 3
        Me.menuBrushExport.Text = "Export"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 3
        Me.MenuItem12.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuMacroPlay, Me.menuMacroRecord})
        Me.MenuItem12.Text = "Macro"
        '
        'menuMacroPlay
        '
        Me.menuMacroPlay.Index = 0
        Me.menuMacroPlay.Text = "Play"
        '
        'menuMacroRecord
        '
        Me.menuMacroRecord.Index = 1
        Me.menuMacroRecord.Text = "Record"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 4
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuLevelLinks, Me.menuValidateLevel, Me.menuResourceBrowser, Me.menuUnrealInterface, Me.MenuItem13, Me.MenuItem15, Me.menuPathsShow, Me.menuPathsHide, Me.menuPathsRemove, Me.menuPathsDefine})
        Me.MenuItem4.Text = "Tools"
        '
        'menuLevelLinks
        '
        Me.menuLevelLinks.Index = 0
        Me.menuLevelLinks.Text = "Level links"
        '
        'menuValidateLevel
        '
        Me.menuValidateLevel.Index = 1
        Me.menuValidateLevel.Text = "Validate level"
        '
        'menuResourceBrowser
        '
        Me.menuResourceBrowser.Index = 2
        Me.menuResourceBrowser.Text = "Resource browser"
        '
        'menuUnrealInterface
        '
        Me.menuUnrealInterface.Index = 3
        Me.menuUnrealInterface.Text = "Unreal interface"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 4
        Me.MenuItem13.Text = "-"
        '
        'MenuItem15
        '
        Me.MenuItem15.Enabled = False
        Me.MenuItem15.Index = 5
        Me.MenuItem15.Text = "Paths:"
        '
        'menuPathsShow
        '
        Me.menuPathsShow.Index = 6
        Me.menuPathsShow.Text = "Show"
        '
        'menuPathsHide
        '
        Me.menuPathsHide.Index = 7
        Me.menuPathsHide.Text = "Hide"
        '
        'menuPathsRemove
        '
        Me.menuPathsRemove.Index = 8
        Me.menuPathsRemove.Text = "Remove"
        '
        'menuPathsDefine
        '
        Me.menuPathsDefine.Index = 9
        Me.menuPathsDefine.Text = "Define"
        '
        'menuOptions
        '
        Me.menuOptions.Index = 5
        Me.menuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuEditorOptions, Me.MenuItem8})
        Me.menuOptions.Text = "Options"
        '
        'menuEditorOptions
        '
        Me.menuEditorOptions.Index = 0
        Me.menuEditorOptions.Text = "Editor options"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.menuAntialias, Me.menuStretch, Me.menuBilinear, Me.menuLightmap})
        Me.MenuItem8.Text = "Rendering"
        '
        'MenuItem9
        '
        Me.MenuItem9.Enabled = False
        Me.MenuItem9.Index = 0
        Me.MenuItem9.Text = "WARNING: These"
        '
        'MenuItem10
        '
        Me.MenuItem10.Enabled = False
        Me.MenuItem10.Index = 1
        Me.MenuItem10.Text = "options are unstable."
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.Text = "-"
        '
        'menuAntialias
        '
        Me.menuAntialias.Index = 3
        Me.menuAntialias.Text = "Antialiasing"
        '
        'menuStretch
        '
        Me.menuStretch.Index = 4
        Me.menuStretch.Text = "Stretch"
        '
        'menuBilinear
        '
        Me.menuBilinear.Index = 5
        Me.menuBilinear.Text = "Bilinear filtering"
        '
        'menuLightmap
        '
        Me.menuLightmap.Index = 6
        Me.menuLightmap.Text = "Lighting only"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 6
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuEpicWebsite, Me.menuAbout})
        Me.MenuItem3.Text = "Help"
        '
        'menuEpicWebsite
        '
        Me.menuEpicWebsite.Index = 0
        Me.menuEpicWebsite.Text = "Epic Games website"
        '
        'menuAbout
        '
        Me.menuAbout.Index = 1
        Me.menuAbout.Text = "About alternative UEd"
        '
        'LevelContextMenu
        '
        Me.LevelContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LevelPropertiesToolStripMenuItem})
        Me.LevelContextMenu.Name = "LevelContextMenu"
        Me.LevelContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.LevelContextMenu.ShowImageMargin = False
        Me.LevelContextMenu.Size = New System.Drawing.Size(127, 26)
        '
        'LevelPropertiesToolStripMenuItem
        '
        Me.LevelPropertiesToolStripMenuItem.Name = "LevelPropertiesToolStripMenuItem"
        Me.LevelPropertiesToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.LevelPropertiesToolStripMenuItem.Text = "Level properties"
        '
        'ActorContextMenu
        '
        Me.ActorContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActorPropertiesToolStripMenuItem, Me.MoverToolStripMenuItem, Me.ToolStripSeparator10, Me.SelectNoneToolStripMenuItem1, Me.SelectAllOfThisTypeToolStripMenuItem, Me.MakeThisCurrentClassToolStripMenuItem, Me.ToolStripSeparator9, Me.PlaceOnFloorToolStripMenuItem, Me.PlaceOnCeilingToolStripMenuItem, Me.FloorAboveToolStripMenuItem, Me.FloorBelowToolStripMenuItem, Me.ToolStripSeparator8, Me.DuplicateToolStripMenuItem1, Me.DeleteToolStripMenuItem1})
        Me.ActorContextMenu.Name = "ActorContextMenu"
        Me.ActorContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ActorContextMenu.ShowImageMargin = False
        Me.ActorContextMenu.Size = New System.Drawing.Size(159, 264)
        '
        'ActorPropertiesToolStripMenuItem
        '
        Me.ActorPropertiesToolStripMenuItem.Name = "ActorPropertiesToolStripMenuItem"
        Me.ActorPropertiesToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ActorPropertiesToolStripMenuItem.Text = "Actor properties"
        '
        'MoverToolStripMenuItem
        '
        Me.MoverToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Key0baseToolStripMenuItem, Me.Key1ToolStripMenuItem, Me.Key2ToolStripMenuItem, Me.Key3ToolStripMenuItem})
        Me.MoverToolStripMenuItem.Name = "MoverToolStripMenuItem"
        Me.MoverToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.MoverToolStripMenuItem.Text = "Mover keyframe"
        '
        'Key0baseToolStripMenuItem
        '
        Me.Key0baseToolStripMenuItem.Name = "Key0baseToolStripMenuItem"
        Me.Key0baseToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.Key0baseToolStripMenuItem.Text = "Key 0 (base)"
        '
        'Key1ToolStripMenuItem
        '
        Me.Key1ToolStripMenuItem.Name = "Key1ToolStripMenuItem"
        Me.Key1ToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.Key1ToolStripMenuItem.Text = "Key 1"
        '
        'Key2ToolStripMenuItem
        '
        Me.Key2ToolStripMenuItem.Name = "Key2ToolStripMenuItem"
        Me.Key2ToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.Key2ToolStripMenuItem.Text = "Key 2"
        '
        'Key3ToolStripMenuItem
        '
        Me.Key3ToolStripMenuItem.Name = "Key3ToolStripMenuItem"
        Me.Key3ToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.Key3ToolStripMenuItem.Text = "Key 3"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(155, 6)
        '
        'SelectNoneToolStripMenuItem1
        '
        Me.SelectNoneToolStripMenuItem1.Name = "SelectNoneToolStripMenuItem1"
        Me.SelectNoneToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SelectNoneToolStripMenuItem1.Text = "Select none"
        '
        'SelectAllOfThisTypeToolStripMenuItem
        '
        Me.SelectAllOfThisTypeToolStripMenuItem.Name = "SelectAllOfThisTypeToolStripMenuItem"
        Me.SelectAllOfThisTypeToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SelectAllOfThisTypeToolStripMenuItem.Text = "Select all of this type"
        '
        'MakeThisCurrentClassToolStripMenuItem
        '
        Me.MakeThisCurrentClassToolStripMenuItem.Name = "MakeThisCurrentClassToolStripMenuItem"
        Me.MakeThisCurrentClassToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.MakeThisCurrentClassToolStripMenuItem.Text = "Make this current class"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(155, 6)
        '
        'PlaceOnFloorToolStripMenuItem
        '
        Me.PlaceOnFloorToolStripMenuItem.Name = "PlaceOnFloorToolStripMenuItem"
        Me.PlaceOnFloorToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.PlaceOnFloorToolStripMenuItem.Text = "Place on floor"
        '
        'PlaceOnCeilingToolStripMenuItem
        '
        Me.PlaceOnCeilingToolStripMenuItem.Name = "PlaceOnCeilingToolStripMenuItem"
        Me.PlaceOnCeilingToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.PlaceOnCeilingToolStripMenuItem.Text = "Place on ceiling"
        '
        'FloorAboveToolStripMenuItem
        '
        Me.FloorAboveToolStripMenuItem.Name = "FloorAboveToolStripMenuItem"
        Me.FloorAboveToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.FloorAboveToolStripMenuItem.Text = "Floor above"
        '
        'FloorBelowToolStripMenuItem
        '
        Me.FloorBelowToolStripMenuItem.Name = "FloorBelowToolStripMenuItem"
        Me.FloorBelowToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.FloorBelowToolStripMenuItem.Text = "Floor below"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(155, 6)
        '
        'DuplicateToolStripMenuItem1
        '
        Me.DuplicateToolStripMenuItem1.Name = "DuplicateToolStripMenuItem1"
        Me.DuplicateToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.DuplicateToolStripMenuItem1.Text = "Duplicate"
        '
        'DeleteToolStripMenuItem1
        '
        Me.DeleteToolStripMenuItem1.Name = "DeleteToolStripMenuItem1"
        Me.DeleteToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.DeleteToolStripMenuItem1.Text = "Delete"
        '
        'SurfaceContextMenu
        '
        Me.SurfaceContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SurfacePropertiesToolStripMenuItem, Me.ModeToolStripMenuItem, Me.AlignSelectedToolStripMenuItem, Me.ToolStripSeparator11, Me.SelectSurfacesToolStripMenuItem, Me.SelectAllSurfacesToolStripMenuItem, Me.SelectNoneToolStripMenuItem})
        Me.SurfaceContextMenu.Name = "SurfaceContextMenu"
        Me.SurfaceContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.SurfaceContextMenu.ShowImageMargin = False
        Me.SurfaceContextMenu.Size = New System.Drawing.Size(139, 142)
        '
        'SurfacePropertiesToolStripMenuItem
        '
        Me.SurfacePropertiesToolStripMenuItem.Name = "SurfacePropertiesToolStripMenuItem"
        Me.SurfacePropertiesToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SurfacePropertiesToolStripMenuItem.Text = "Surface properties"
        '
        'ModeToolStripMenuItem
        '
        Me.ModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TexturePanToolStripMenuItem, Me.TextureRotateToolStripMenuItem, Me.TextureScaleToolStripMenuItem})
        Me.ModeToolStripMenuItem.Name = "ModeToolStripMenuItem"
        Me.ModeToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.ModeToolStripMenuItem.Text = "Mode"
        '
        'TexturePanToolStripMenuItem
        '
        Me.TexturePanToolStripMenuItem.Name = "TexturePanToolStripMenuItem"
        Me.TexturePanToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.TexturePanToolStripMenuItem.Text = "Texture pan"
        '
        'TextureRotateToolStripMenuItem
        '
        Me.TextureRotateToolStripMenuItem.Name = "TextureRotateToolStripMenuItem"
        Me.TextureRotateToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.TextureRotateToolStripMenuItem.Text = "Texture rotate"
        '
        'TextureScaleToolStripMenuItem
        '
        Me.TextureScaleToolStripMenuItem.Name = "TextureScaleToolStripMenuItem"
        Me.TextureScaleToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.TextureScaleToolStripMenuItem.Text = "Texture scale"
        '
        'AlignSelectedToolStripMenuItem
        '
        Me.AlignSelectedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FloorceilingToolStripMenuItem, Me.WallDirectionToolStripMenuItem, Me.WallPanToolStripMenuItem, Me.UnalignToolStripMenuItem})
        Me.AlignSelectedToolStripMenuItem.Name = "AlignSelectedToolStripMenuItem"
        Me.AlignSelectedToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.AlignSelectedToolStripMenuItem.Text = "Align selected"
        '
        'FloorceilingToolStripMenuItem
        '
        Me.FloorceilingToolStripMenuItem.Name = "FloorceilingToolStripMenuItem"
        Me.FloorceilingToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.FloorceilingToolStripMenuItem.Text = "Floor/ceiling"
        '
        'WallDirectionToolStripMenuItem
        '
        Me.WallDirectionToolStripMenuItem.Name = "WallDirectionToolStripMenuItem"
        Me.WallDirectionToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.WallDirectionToolStripMenuItem.Text = "Wall direction"
        '
        'WallPanToolStripMenuItem
        '
        Me.WallPanToolStripMenuItem.Name = "WallPanToolStripMenuItem"
        Me.WallPanToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.WallPanToolStripMenuItem.Text = "Wall pan"
        '
        'UnalignToolStripMenuItem
        '
        Me.UnalignToolStripMenuItem.Name = "UnalignToolStripMenuItem"
        Me.UnalignToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.UnalignToolStripMenuItem.Text = "Unalign"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(135, 6)
        '
        'SelectSurfacesToolStripMenuItem
        '
        Me.SelectSurfacesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MatchingGroupsToolStripMenuItem, Me.MatchingItemsToolStripMenuItem, Me.MatchingBrushToolStripMenuItem, Me.MatchingTextureToolStripMenuItem, Me.ToolStripSeparator12, Me.AllAdjacentsToolStripMenuItem, Me.AdjacentCoplanarsToolStripMenuItem, Me.AdjacentWallsToolStripMenuItem, Me.AdjacentFloorsceilingsToolStripMenuItem, Me.AdjacentSlantsToolStripMenuItem, Me.ToolStripSeparator13, Me.ReverseToolStripMenuItem, Me.ToolStripSeparator14, Me.MemorizeSetToolStripMenuItem, Me.RecallMemoryToolStripMenuItem, Me.OrWithMemoryToolStripMenuItem, Me.AndWithMemoryToolStripMenuItem, Me.XorWithMemoryToolStripMenuItem})
        Me.SelectSurfacesToolStripMenuItem.Name = "SelectSurfacesToolStripMenuItem"
        Me.SelectSurfacesToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SelectSurfacesToolStripMenuItem.Text = "Select surfaces"
        '
        'MatchingGroupsToolStripMenuItem
        '
        Me.MatchingGroupsToolStripMenuItem.Name = "MatchingGroupsToolStripMenuItem"
        Me.MatchingGroupsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MatchingGroupsToolStripMenuItem.Text = "Matching groups"
        '
        'MatchingItemsToolStripMenuItem
        '
        Me.MatchingItemsToolStripMenuItem.Name = "MatchingItemsToolStripMenuItem"
        Me.MatchingItemsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MatchingItemsToolStripMenuItem.Text = "Matching items"
        '
        'MatchingBrushToolStripMenuItem
        '
        Me.MatchingBrushToolStripMenuItem.Name = "MatchingBrushToolStripMenuItem"
        Me.MatchingBrushToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MatchingBrushToolStripMenuItem.Text = "Matching brush"
        '
        'MatchingTextureToolStripMenuItem
        '
        Me.MatchingTextureToolStripMenuItem.Name = "MatchingTextureToolStripMenuItem"
        Me.MatchingTextureToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MatchingTextureToolStripMenuItem.Text = "Matching texture"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(182, 6)
        '
        'AllAdjacentsToolStripMenuItem
        '
        Me.AllAdjacentsToolStripMenuItem.Name = "AllAdjacentsToolStripMenuItem"
        Me.AllAdjacentsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AllAdjacentsToolStripMenuItem.Text = "All adjacents"
        '
        'AdjacentCoplanarsToolStripMenuItem
        '
        Me.AdjacentCoplanarsToolStripMenuItem.Name = "AdjacentCoplanarsToolStripMenuItem"
        Me.AdjacentCoplanarsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AdjacentCoplanarsToolStripMenuItem.Text = "Adjacent coplanars"
        '
        'AdjacentWallsToolStripMenuItem
        '
        Me.AdjacentWallsToolStripMenuItem.Name = "AdjacentWallsToolStripMenuItem"
        Me.AdjacentWallsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AdjacentWallsToolStripMenuItem.Text = "Adjacent walls"
        '
        'AdjacentFloorsceilingsToolStripMenuItem
        '
        Me.AdjacentFloorsceilingsToolStripMenuItem.Name = "AdjacentFloorsceilingsToolStripMenuItem"
        Me.AdjacentFloorsceilingsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AdjacentFloorsceilingsToolStripMenuItem.Text = "Adjacent floors/ceilings"
        '
        'AdjacentSlantsToolStripMenuItem
        '
        Me.AdjacentSlantsToolStripMenuItem.Name = "AdjacentSlantsToolStripMenuItem"
        Me.AdjacentSlantsToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AdjacentSlantsToolStripMenuItem.Text = "Adjacent slants"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(182, 6)
        '
        'ReverseToolStripMenuItem
        '
        Me.ReverseToolStripMenuItem.Name = "ReverseToolStripMenuItem"
        Me.ReverseToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.ReverseToolStripMenuItem.Text = "Reverse"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(182, 6)
        '
        'MemorizeSetToolStripMenuItem
        '
        Me.MemorizeSetToolStripMenuItem.Name = "MemorizeSetToolStripMenuItem"
        Me.MemorizeSetToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.MemorizeSetToolStripMenuItem.Text = "Memorize set"
        '
        'RecallMemoryToolStripMenuItem
        '
        Me.RecallMemoryToolStripMenuItem.Name = "RecallMemoryToolStripMenuItem"
        Me.RecallMemoryToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.RecallMemoryToolStripMenuItem.Text = "Recall memory"
        '
        'OrWithMemoryToolStripMenuItem
        '
        Me.OrWithMemoryToolStripMenuItem.Name = "OrWithMemoryToolStripMenuItem"
        Me.OrWithMemoryToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.OrWithMemoryToolStripMenuItem.Text = "Or with memory"
        '
        'AndWithMemoryToolStripMenuItem
        '
        Me.AndWithMemoryToolStripMenuItem.Name = "AndWithMemoryToolStripMenuItem"
        Me.AndWithMemoryToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.AndWithMemoryToolStripMenuItem.Text = "And with memory"
        '
        'XorWithMemoryToolStripMenuItem
        '
        Me.XorWithMemoryToolStripMenuItem.Name = "XorWithMemoryToolStripMenuItem"
        Me.XorWithMemoryToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.XorWithMemoryToolStripMenuItem.Text = "Xor with memory"
        '
        'SelectAllSurfacesToolStripMenuItem
        '
        Me.SelectAllSurfacesToolStripMenuItem.Name = "SelectAllSurfacesToolStripMenuItem"
        Me.SelectAllSurfacesToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SelectAllSurfacesToolStripMenuItem.Text = "Select all surfaces"
        '
        'SelectNoneToolStripMenuItem
        '
        Me.SelectNoneToolStripMenuItem.Name = "SelectNoneToolStripMenuItem"
        Me.SelectNoneToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.SelectNoneToolStripMenuItem.Text = "Select none"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(116, 30)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.centerPanel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl2)
        Me.SplitContainer1.Panel2MinSize = 0
        Me.SplitContainer1.Size = New System.Drawing.Size(646, 487)
        Me.SplitContainer1.SplitterDistance = 641
        Me.SplitContainer1.TabIndex = 22
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel6.Controls.Add(Me.pStuffBelowBBs)
        Me.Panel6.Controls.Add(Me.flpBrushBuilders)
        Me.Panel6.Controls.Add(Me.btnModeTexPan)
        Me.Panel6.Controls.Add(Me.btnModeScale)
        Me.Panel6.Controls.Add(Me.btnModeMore)
        Me.Panel6.Controls.Add(Me.btnModeActorAdd)
        Me.Panel6.Controls.Add(Me.btnModeTexRot)
        Me.Panel6.Controls.Add(Me.btnModeRotate)
        Me.Panel6.Controls.Add(Me.btnModeMapEdit)
        Me.Panel6.Controls.Add(Me.btnModeCamera)
        Me.Panel6.Location = New System.Drawing.Point(0, 31)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(115, 485)
        Me.Panel6.TabIndex = 22
        '
        'pStuffBelowBBs
        '
        Me.pStuffBelowBBs.Controls.Add(Me.btnAddSpecial)
        Me.pStuffBelowBBs.Controls.Add(Me.btnAddMover)
        Me.pStuffBelowBBs.Controls.Add(Me.ImageThreeStateSwitch1)
        Me.pStuffBelowBBs.Controls.Add(Me.btnAdd)
        Me.pStuffBelowBBs.Controls.Add(Me.pbShowLog)
        Me.pStuffBelowBBs.Controls.Add(Me.icbRotGrid)
        Me.pStuffBelowBBs.Controls.Add(Me.Panel3)
        Me.pStuffBelowBBs.Controls.Add(Me.cmbGrid)
        Me.pStuffBelowBBs.Controls.Add(Me.Panel1)
        Me.pStuffBelowBBs.Controls.Add(Me.btnIntersect)
        Me.pStuffBelowBBs.Controls.Add(Me.btnDeintersect)
        Me.pStuffBelowBBs.Controls.Add(Me.icbGrid)
        Me.pStuffBelowBBs.Controls.Add(Me.btnSubtract)
        Me.pStuffBelowBBs.Location = New System.Drawing.Point(2, 201)
        Me.pStuffBelowBBs.Name = "pStuffBelowBBs"
        Me.pStuffBelowBBs.Size = New System.Drawing.Size(112, 266)
        Me.pStuffBelowBBs.TabIndex = 24
        '
        'btnAddSpecial
        '
        Me.btnAddSpecial.Image = My.Resources.Resources.AddSpecial
        Me.btnAddSpecial.Location = New System.Drawing.Point(0, 0)
        Me.btnAddSpecial.Name = "btnAddSpecial"
        Me.btnAddSpecial.Size = New System.Drawing.Size(37, 35)
        Me.btnAddSpecial.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.btnAddSpecial, "Add special")
        Me.btnAddSpecial.UseVisualStyleBackColor = True
        '
        'btnAddMover
        '
        Me.btnAddMover.Image = My.Resources.Resources.AddMover
        Me.btnAddMover.Location = New System.Drawing.Point(0, 35)
        Me.btnAddMover.Name = "btnAddMover"
        Me.btnAddMover.Size = New System.Drawing.Size(37, 35)
        Me.btnAddMover.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.btnAddMover, "Add mover")
        Me.btnAddMover.UseVisualStyleBackColor = True
        '
        'ImageThreeStateSwitch1
        '
        Me.ImageThreeStateSwitch1.BackgroundImage = My.Resources.Resources.Bitmap_39
        Me.ImageThreeStateSwitch1.Image0 = My.Resources.Resources.Bitmap_38
        Me.ImageThreeStateSwitch1.Image1 = My.Resources.Resources.Bitmap_39
        Me.ImageThreeStateSwitch1.Image2 = My.Resources.Resources.Bitmap_40
        Me.ImageThreeStateSwitch1.Location = New System.Drawing.Point(74, 76)
        Me.ImageThreeStateSwitch1.Name = "ImageThreeStateSwitch1"
        Me.ImageThreeStateSwitch1.Size = New System.Drawing.Size(30, 30)
        Me.ImageThreeStateSwitch1.State = 1
        Me.ImageThreeStateSwitch1.TabIndex = 19
        Me.MainToolTip.SetToolTip(Me.ImageThreeStateSwitch1, "Camera speed")
        '
        'btnAdd
        '
        Me.btnAdd.Image = My.Resources.Resources.ModeAdd
        Me.btnAdd.Location = New System.Drawing.Point(37, 0)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(37, 35)
        Me.btnAdd.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.btnAdd, "Add")
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'pbShowLog
        '
        Me.pbShowLog.Image = My.Resources.Resources.Bitmap_3
        Me.pbShowLog.Location = New System.Drawing.Point(5, 238)
        Me.pbShowLog.Name = "pbShowLog"
        Me.pbShowLog.Size = New System.Drawing.Size(22, 20)
        Me.pbShowLog.TabIndex = 7
        Me.pbShowLog.TabStop = False
        Me.MainToolTip.SetToolTip(Me.pbShowLog, "Log")
        '
        'icbRotGrid
        '
        Me.icbRotGrid.BackgroundImage = My.Resources.Resources.rotgridon
        Me.icbRotGrid.Checked = True
        Me.icbRotGrid.ImageChecked = My.Resources.Resources.rotgridon
        Me.icbRotGrid.ImageUnchecked = My.Resources.Resources.rotgridoff
        Me.icbRotGrid.Location = New System.Drawing.Point(4, 214)
        Me.icbRotGrid.Name = "icbRotGrid"
        Me.icbRotGrid.Size = New System.Drawing.Size(20, 20)
        Me.icbRotGrid.TabIndex = 9
        '
        'btnIntersect
        '
        Me.btnIntersect.Image = My.Resources.Resources.ModeIntersect
        Me.btnIntersect.Location = New System.Drawing.Point(37, 35)
        Me.btnIntersect.Name = "btnIntersect"
        Me.btnIntersect.Size = New System.Drawing.Size(37, 35)
        Me.btnIntersect.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.btnIntersect, "Intersect")
        Me.btnIntersect.UseVisualStyleBackColor = True
        '
        'btnDeintersect
        '
        Me.btnDeintersect.Image = My.Resources.Resources.ModeDeintersect
        Me.btnDeintersect.Location = New System.Drawing.Point(74, 35)
        Me.btnDeintersect.Name = "btnDeintersect"
        Me.btnDeintersect.Size = New System.Drawing.Size(37, 35)
        Me.btnDeintersect.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.btnDeintersect, "Deintersect")
        Me.btnDeintersect.UseVisualStyleBackColor = True
        '
        'icbGrid
        '
        Me.icbGrid.BackgroundImage = My.Resources.Resources.gridon
        Me.icbGrid.Checked = True
        Me.icbGrid.ImageChecked = My.Resources.Resources.gridon
        Me.icbGrid.ImageUnchecked = My.Resources.Resources.gridoff
        Me.icbGrid.Location = New System.Drawing.Point(26, 214)
        Me.icbGrid.Name = "icbGrid"
        Me.icbGrid.Size = New System.Drawing.Size(20, 20)
        Me.icbGrid.TabIndex = 9
        '
        'btnSubtract
        '
        Me.btnSubtract.Image = My.Resources.Resources.ModeSubtract
        Me.btnSubtract.Location = New System.Drawing.Point(74, 0)
        Me.btnSubtract.Name = "btnSubtract"
        Me.btnSubtract.Size = New System.Drawing.Size(37, 35)
        Me.btnSubtract.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.btnSubtract, "Subtract")
        Me.btnSubtract.UseVisualStyleBackColor = True
        '
        'flpBrushBuilders
        '
        Me.flpBrushBuilders.Location = New System.Drawing.Point(2, 111)
        Me.flpBrushBuilders.Margin = New System.Windows.Forms.Padding(0)
        Me.flpBrushBuilders.Name = "flpBrushBuilders"
        Me.flpBrushBuilders.Size = New System.Drawing.Size(112, 87)
        Me.flpBrushBuilders.TabIndex = 23
        '
        'btnModeTexPan
        '
        Me.btnModeTexPan.Image = My.Resources.Resources.TexturePan
        Me.btnModeTexPan.Location = New System.Drawing.Point(76, 38)
        Me.btnModeTexPan.Name = "btnModeTexPan"
        Me.btnModeTexPan.Size = New System.Drawing.Size(37, 35)
        Me.btnModeTexPan.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnModeTexPan, "Mode TexturePan")
        Me.btnModeTexPan.UseVisualStyleBackColor = True
        '
        'btnModeScale
        '
        Me.btnModeScale.Image = My.Resources.Resources.ModeScale
        Me.btnModeScale.Location = New System.Drawing.Point(76, 3)
        Me.btnModeScale.Name = "btnModeScale"
        Me.btnModeScale.Size = New System.Drawing.Size(37, 35)
        Me.btnModeScale.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnModeScale, "Mode BrushScale")
        Me.btnModeScale.UseVisualStyleBackColor = True
        '
        'btnModeMore
        '
        Me.btnModeMore.Image = My.Resources.Resources.ModeMore
        Me.btnModeMore.Location = New System.Drawing.Point(39, 73)
        Me.btnModeMore.Name = "btnModeMore"
        Me.btnModeMore.Size = New System.Drawing.Size(37, 35)
        Me.btnModeMore.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnModeMore, "More modes...")
        Me.btnModeMore.UseVisualStyleBackColor = True
        '
        'btnModeActorAdd
        '
        Me.btnModeActorAdd.Image = My.Resources.Resources.ModeActorAdd
        Me.btnModeActorAdd.Location = New System.Drawing.Point(39, 38)
        Me.btnModeActorAdd.Name = "btnModeActorAdd"
        Me.btnModeActorAdd.Size = New System.Drawing.Size(37, 35)
        Me.btnModeActorAdd.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnModeActorAdd, "Mode AddActor")
        Me.btnModeActorAdd.UseVisualStyleBackColor = True
        '
        'btnModeTexRot
        '
        Me.btnModeTexRot.Image = My.Resources.Resources.TextureRotate
        Me.btnModeTexRot.Location = New System.Drawing.Point(2, 73)
        Me.btnModeTexRot.Name = "btnModeTexRot"
        Me.btnModeTexRot.Size = New System.Drawing.Size(37, 35)
        Me.btnModeTexRot.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnModeTexRot, "Mode TextureRotate")
        Me.btnModeTexRot.UseVisualStyleBackColor = True
        '
        'btnModeRotate
        '
        Me.btnModeRotate.Image = My.Resources.Resources.ModeRotate
        Me.btnModeRotate.Location = New System.Drawing.Point(39, 3)
        Me.btnModeRotate.Name = "btnModeRotate"
        Me.btnModeRotate.Size = New System.Drawing.Size(37, 35)
        Me.btnModeRotate.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnModeRotate, "Mode BrushRotate")
        Me.btnModeRotate.UseVisualStyleBackColor = True
        '
        'btnModeMapEdit
        '
        Me.btnModeMapEdit.Image = My.Resources.Resources.ModeMapEdit
        Me.btnModeMapEdit.Location = New System.Drawing.Point(2, 38)
        Me.btnModeMapEdit.Name = "btnModeMapEdit"
        Me.btnModeMapEdit.Size = New System.Drawing.Size(37, 35)
        Me.btnModeMapEdit.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnModeMapEdit, "Map Edit")
        Me.btnModeMapEdit.UseVisualStyleBackColor = True
        '
        'btnModeCamera
        '
        Me.btnModeCamera.Image = My.Resources.Resources.ModeCamera
        Me.btnModeCamera.Location = New System.Drawing.Point(2, 3)
        Me.btnModeCamera.Name = "btnModeCamera"
        Me.btnModeCamera.Size = New System.Drawing.Size(37, 35)
        Me.btnModeCamera.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnModeCamera, "Mode CameraMove")
        Me.btnModeCamera.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.lbSelectedActorClass)
        Me.Panel4.Controls.Add(Me.lbFile)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.lbCurTexture)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.lbCurClass)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Location = New System.Drawing.Point(0, 519)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(762, 15)
        Me.Panel4.TabIndex = 23
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btn2DS)
        Me.Panel5.Controls.Add(Me.btnBuildPaths)
        Me.Panel5.Controls.Add(Me.btnScriptEd)
        Me.Panel5.Controls.Add(Me.btnPropLevel)
        Me.Panel5.Controls.Add(Me.btnPlayMap)
        Me.Panel5.Controls.Add(Me.btnBuildOptions)
        Me.Panel5.Controls.Add(Me.btnNewCam)
        Me.Panel5.Controls.Add(Me.btnBrMesh)
        Me.Panel5.Controls.Add(Me.btnPropSurface)
        Me.Panel5.Controls.Add(Me.btnBuildAll)
        Me.Panel5.Controls.Add(Me.btnBrTexture)
        Me.Panel5.Controls.Add(Me.btnDelete)
        Me.Panel5.Controls.Add(Me.btnPropActor)
        Me.Panel5.Controls.Add(Me.btnBuildLight)
        Me.Panel5.Controls.Add(Me.btnBrSound)
        Me.Panel5.Controls.Add(Me.btnDuplicate)
        Me.Panel5.Controls.Add(Me.btnSave)
        Me.Panel5.Controls.Add(Me.btnBuildBSP)
        Me.Panel5.Controls.Add(Me.btnBrMusic)
        Me.Panel5.Controls.Add(Me.btnRedo)
        Me.Panel5.Controls.Add(Me.btnOpen)
        Me.Panel5.Controls.Add(Me.btnBuildGeom)
        Me.Panel5.Controls.Add(Me.btnBrClass)
        Me.Panel5.Controls.Add(Me.btnUndo)
        Me.Panel5.Controls.Add(Me.btnNew)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(762, 31)
        Me.Panel5.TabIndex = 24
        '
        'btn2DS
        '
        Me.btn2DS.Image = My.Resources.Resources.Bitmap_35
        Me.btn2DS.Location = New System.Drawing.Point(347, 3)
        Me.btn2DS.Name = "btn2DS"
        Me.btn2DS.Size = New System.Drawing.Size(25, 25)
        Me.btn2DS.TabIndex = 2
        Me.MainToolTip.SetToolTip(Me.btn2DS, "2D Shape Editor")
        Me.btn2DS.UseVisualStyleBackColor = True
        '
        'btnBuildPaths
        '
        Me.btnBuildPaths.Image = My.Resources.Resources.buildpaths
        Me.btnBuildPaths.Location = New System.Drawing.Point(559, 3)
        Me.btnBuildPaths.Name = "btnBuildPaths"
        Me.btnBuildPaths.Size = New System.Drawing.Size(25, 25)
        Me.btnBuildPaths.TabIndex = 1
        Me.MainToolTip.SetToolTip(Me.btnBuildPaths, "Rebuild paths")
        Me.btnBuildPaths.UseVisualStyleBackColor = True
        '
        'btnScriptEd
        '
        Me.btnScriptEd.Image = My.Resources.Resources.Bitmap_25
        Me.btnScriptEd.Location = New System.Drawing.Point(372, 3)
        Me.btnScriptEd.Name = "btnScriptEd"
        Me.btnScriptEd.Size = New System.Drawing.Size(25, 25)
        Me.btnScriptEd.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnScriptEd, "Script editor")
        Me.btnScriptEd.UseVisualStyleBackColor = True
        '
        'btnPropLevel
        '
        Me.btnPropLevel.Image = My.Resources.Resources.Bitmap_27b
        Me.btnPropLevel.Location = New System.Drawing.Point(453, 3)
        Me.btnPropLevel.Name = "btnPropLevel"
        Me.btnPropLevel.Size = New System.Drawing.Size(25, 25)
        Me.btnPropLevel.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnPropLevel, "Level properties")
        Me.btnPropLevel.UseVisualStyleBackColor = True
        '
        'btnPlayMap
        '
        Me.btnPlayMap.Image = My.Resources.Resources.Bitmap_32
        Me.btnPlayMap.Location = New System.Drawing.Point(640, 3)
        Me.btnPlayMap.Name = "btnPlayMap"
        Me.btnPlayMap.Size = New System.Drawing.Size(25, 25)
        Me.btnPlayMap.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnPlayMap, "Play map")
        Me.btnPlayMap.UseVisualStyleBackColor = True
        '
        'btnBuildOptions
        '
        Me.btnBuildOptions.Image = My.Resources.Resources.Bitmap_31
        Me.btnBuildOptions.Location = New System.Drawing.Point(609, 3)
        Me.btnBuildOptions.Name = "btnBuildOptions"
        Me.btnBuildOptions.Size = New System.Drawing.Size(25, 25)
        Me.btnBuildOptions.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBuildOptions, "Build options")
        Me.btnBuildOptions.UseVisualStyleBackColor = True
        '
        'btnNewCam
        '
        Me.btnNewCam.Image = My.Resources.Resources.newcambtn1
        Me.btnNewCam.Location = New System.Drawing.Point(316, 3)
        Me.btnNewCam.Name = "btnNewCam"
        Me.btnNewCam.Size = New System.Drawing.Size(25, 25)
        Me.btnNewCam.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnNewCam, "New camera")
        Me.btnNewCam.UseVisualStyleBackColor = True
        '
        'btnBrMesh
        '
        Me.btnBrMesh.Image = My.Resources.Resources.Bitmap_24
        Me.btnBrMesh.Location = New System.Drawing.Point(291, 3)
        Me.btnBrMesh.Name = "btnBrMesh"
        Me.btnBrMesh.Size = New System.Drawing.Size(25, 25)
        Me.btnBrMesh.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrMesh, "Mesh browser")
        Me.btnBrMesh.UseVisualStyleBackColor = True
        '
        'btnPropSurface
        '
        Me.btnPropSurface.Image = My.Resources.Resources.Bitmap_27
        Me.btnPropSurface.Location = New System.Drawing.Point(428, 3)
        Me.btnPropSurface.Name = "btnPropSurface"
        Me.btnPropSurface.Size = New System.Drawing.Size(25, 25)
        Me.btnPropSurface.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnPropSurface, "Surface properties")
        Me.btnPropSurface.UseVisualStyleBackColor = True
        '
        'btnBuildAll
        '
        Me.btnBuildAll.Image = My.Resources.Resources.Bitmap_51
        Me.btnBuildAll.Location = New System.Drawing.Point(584, 3)
        Me.btnBuildAll.Name = "btnBuildAll"
        Me.btnBuildAll.Size = New System.Drawing.Size(25, 25)
        Me.btnBuildAll.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBuildAll, "Rebuild all (as in rebuild options)")
        Me.btnBuildAll.UseVisualStyleBackColor = True
        '
        'btnBrTexture
        '
        Me.btnBrTexture.Image = My.Resources.Resources.Bitmap_20
        Me.btnBrTexture.Location = New System.Drawing.Point(266, 3)
        Me.btnBrTexture.Name = "btnBrTexture"
        Me.btnBrTexture.Size = New System.Drawing.Size(25, 25)
        Me.btnBrTexture.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrTexture, "Texture browser")
        Me.btnBrTexture.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.cross
        Me.btnDelete.Location = New System.Drawing.Point(160, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(25, 25)
        Me.btnDelete.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnDelete, "Delete actor")
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnPropActor
        '
        Me.btnPropActor.Image = My.Resources.Resources.Bitmap_26
        Me.btnPropActor.Location = New System.Drawing.Point(403, 3)
        Me.btnPropActor.Name = "btnPropActor"
        Me.btnPropActor.Size = New System.Drawing.Size(25, 25)
        Me.btnPropActor.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnPropActor, "Actor properties")
        Me.btnPropActor.UseVisualStyleBackColor = True
        '
        'btnBuildLight
        '
        Me.btnBuildLight.Image = My.Resources.Resources.Bitmap_29
        Me.btnBuildLight.Location = New System.Drawing.Point(534, 3)
        Me.btnBuildLight.Name = "btnBuildLight"
        Me.btnBuildLight.Size = New System.Drawing.Size(25, 25)
        Me.btnBuildLight.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBuildLight, "Rebuild lighting")
        Me.btnBuildLight.UseVisualStyleBackColor = True
        '
        'btnBrSound
        '
        Me.btnBrSound.Image = My.Resources.Resources.Bitmap_23
        Me.btnBrSound.Location = New System.Drawing.Point(241, 3)
        Me.btnBrSound.Name = "btnBrSound"
        Me.btnBrSound.Size = New System.Drawing.Size(25, 25)
        Me.btnBrSound.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrSound, "Sound browser")
        Me.btnBrSound.UseVisualStyleBackColor = True
        '
        'btnDuplicate
        '
        Me.btnDuplicate.Image = My.Resources.Resources.page_copy
        Me.btnDuplicate.Location = New System.Drawing.Point(135, 3)
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Size = New System.Drawing.Size(25, 25)
        Me.btnDuplicate.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnDuplicate, "Duplicate actor")
        Me.btnDuplicate.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Bitmap_18
        Me.btnSave.Location = New System.Drawing.Point(54, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(25, 25)
        Me.btnSave.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnSave, "Save map")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnBuildBSP
        '
        Me.btnBuildBSP.Image = My.Resources.Resources.Bitmap_28b
        Me.btnBuildBSP.Location = New System.Drawing.Point(509, 3)
        Me.btnBuildBSP.Name = "btnBuildBSP"
        Me.btnBuildBSP.Size = New System.Drawing.Size(25, 25)
        Me.btnBuildBSP.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBuildBSP, "Rebuild BSP")
        Me.btnBuildBSP.UseVisualStyleBackColor = True
        '
        'btnBrMusic
        '
        Me.btnBrMusic.Image = My.Resources.Resources.Bitmap_22
        Me.btnBrMusic.Location = New System.Drawing.Point(216, 3)
        Me.btnBrMusic.Name = "btnBrMusic"
        Me.btnBrMusic.Size = New System.Drawing.Size(25, 25)
        Me.btnBrMusic.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrMusic, "Music browser")
        Me.btnBrMusic.UseVisualStyleBackColor = True
        '
        'btnRedo
        '
        Me.btnRedo.Image = My.Resources.Resources.Bitmap_34
        Me.btnRedo.Location = New System.Drawing.Point(110, 3)
        Me.btnRedo.Name = "btnRedo"
        Me.btnRedo.Size = New System.Drawing.Size(25, 25)
        Me.btnRedo.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnRedo, "Redo")
        Me.btnRedo.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.Image = My.Resources.Resources.Bitmap_17
        Me.btnOpen.Location = New System.Drawing.Point(29, 3)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(25, 25)
        Me.btnOpen.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnOpen, "Open map")
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnBuildGeom
        '
        Me.btnBuildGeom.Image = My.Resources.Resources.Bitmap_28
        Me.btnBuildGeom.Location = New System.Drawing.Point(484, 3)
        Me.btnBuildGeom.Name = "btnBuildGeom"
        Me.btnBuildGeom.Size = New System.Drawing.Size(25, 25)
        Me.btnBuildGeom.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBuildGeom, "Rebuild geometry")
        Me.btnBuildGeom.UseVisualStyleBackColor = True
        '
        'btnBrClass
        '
        Me.btnBrClass.Image = My.Resources.Resources.Bitmap_21
        Me.btnBrClass.Location = New System.Drawing.Point(191, 3)
        Me.btnBrClass.Name = "btnBrClass"
        Me.btnBrClass.Size = New System.Drawing.Size(25, 25)
        Me.btnBrClass.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnBrClass, "Class browser")
        Me.btnBrClass.UseVisualStyleBackColor = True
        '
        'btnUndo
        '
        Me.btnUndo.Image = My.Resources.Resources.Bitmap_33
        Me.btnUndo.Location = New System.Drawing.Point(85, 3)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(25, 25)
        Me.btnUndo.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnUndo, "Undo")
        Me.btnUndo.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.Bitmap_4
        Me.btnNew.Location = New System.Drawing.Point(4, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(25, 25)
        Me.btnNew.TabIndex = 0
        Me.MainToolTip.SetToolTip(Me.btnNew, "New map")
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'MainToolTip
        '
        Me.MainToolTip.AutoPopDelay = 30000
        Me.MainToolTip.InitialDelay = 500
        Me.MainToolTip.ReshowDelay = 100
        '
        'SingleWindowInterface
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(762, 534)
        Me.Menu = Me.MainMenu1
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SingleWindowInterface"
        Me.Text = "Alternative UnrealEd"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.nuScaleZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuScaleY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuScaleX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.LevelContextMenu.ResumeLayout(False)
        Me.ActorContextMenu.ResumeLayout(False)
        Me.SurfaceContextMenu.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.pStuffBelowBBs.ResumeLayout(False)
        CType(Me.pbShowLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
