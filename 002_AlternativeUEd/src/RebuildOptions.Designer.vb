<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RebuildOptions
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnRebuild = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.cbGeometry = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cbLighting = New System.Windows.Forms.CheckBox
        Me.cbSelectedLightsOnly = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lbBalanceValue = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbBSP = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbOptimal = New System.Windows.Forms.RadioButton
        Me.rbGood = New System.Windows.Forms.RadioButton
        Me.rbLame = New System.Windows.Forms.RadioButton
        Me.trbBalance = New System.Windows.Forms.TrackBar
        Me.cbBuildZones = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbOptimizeGeometry = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.lbMaxSize = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lbMeters = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.lbAvgSize = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lbCacheSize = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.lbMeshPts = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.lbMeshes = New System.Windows.Forms.Label
        Me.lbLightCount = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbPlanes = New System.Windows.Forms.Label
        Me.lbSides = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lbZones = New System.Windows.Forms.Label
        Me.lbVectors = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lbTotalPolys = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbBounds = New System.Windows.Forms.Label
        Me.lbPoints = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lbAvgPolys = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lbSpecial = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbSubtract = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.lbAdd = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.lbBrushes = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbLeaves = New System.Windows.Forms.Label
        Me.lbBacks = New System.Windows.Forms.Label
        Me.lbCoplanars = New System.Windows.Forms.Label
        Me.lbFronts = New System.Windows.Forms.Label
        Me.lbBranches = New System.Windows.Forms.Label
        Me.lbAvgDepth = New System.Windows.Forms.Label
        Me.lbMaxDepth = New System.Windows.Forms.Label
        Me.lbNodes = New System.Windows.Forms.Label
        Me.lbPolys = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.cbPaths = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.rbLow = New System.Windows.Forms.RadioButton
        Me.rbMedium = New System.Windows.Forms.RadioButton
        Me.rbHigh = New System.Windows.Forms.RadioButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.trbBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(340, 316)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.btnRebuild)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(332, 290)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Options"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnRebuild
        '
        Me.btnRebuild.Location = New System.Drawing.Point(249, 259)
        Me.btnRebuild.Name = "btnRebuild"
        Me.btnRebuild.Size = New System.Drawing.Size(75, 23)
        Me.btnRebuild.TabIndex = 7
        Me.btnRebuild.Text = "Rebuild"
        Me.btnRebuild.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cbGeometry)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(326, 22)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        '
        'cbGeometry
        '
        Me.cbGeometry.AutoSize = True
        Me.cbGeometry.BackColor = System.Drawing.SystemColors.Control
        Me.cbGeometry.Checked = True
        Me.cbGeometry.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGeometry.Location = New System.Drawing.Point(6, 0)
        Me.cbGeometry.Name = "cbGeometry"
        Me.cbGeometry.Size = New System.Drawing.Size(71, 17)
        Me.cbGeometry.TabIndex = 1
        Me.cbGeometry.Text = "Geometry"
        Me.cbGeometry.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cbLighting)
        Me.GroupBox6.Controls.Add(Me.cbSelectedLightsOnly)
        Me.GroupBox6.Location = New System.Drawing.Point(95, 176)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(235, 45)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        '
        'cbLighting
        '
        Me.cbLighting.AutoSize = True
        Me.cbLighting.BackColor = System.Drawing.SystemColors.Control
        Me.cbLighting.Checked = True
        Me.cbLighting.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbLighting.Location = New System.Drawing.Point(6, 0)
        Me.cbLighting.Name = "cbLighting"
        Me.cbLighting.Size = New System.Drawing.Size(63, 17)
        Me.cbLighting.TabIndex = 1
        Me.cbLighting.Text = "Lighting"
        Me.cbLighting.UseVisualStyleBackColor = False
        '
        'cbSelectedLightsOnly
        '
        Me.cbSelectedLightsOnly.AutoSize = True
        Me.cbSelectedLightsOnly.Location = New System.Drawing.Point(6, 19)
        Me.cbSelectedLightsOnly.Name = "cbSelectedLightsOnly"
        Me.cbSelectedLightsOnly.Size = New System.Drawing.Size(141, 17)
        Me.cbSelectedLightsOnly.TabIndex = 0
        Me.cbSelectedLightsOnly.Text = "Build selected lights only"
        Me.cbSelectedLightsOnly.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbBalanceValue)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.cbBSP)
        Me.GroupBox5.Controls.Add(Me.GroupBox4)
        Me.GroupBox5.Controls.Add(Me.trbBalance)
        Me.GroupBox5.Controls.Add(Me.cbBuildZones)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.cbOptimizeGeometry)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 34)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(326, 136)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'lbBalanceValue
        '
        Me.lbBalanceValue.AutoSize = True
        Me.lbBalanceValue.Location = New System.Drawing.Point(195, 117)
        Me.lbBalanceValue.Name = "lbBalanceValue"
        Me.lbBalanceValue.Size = New System.Drawing.Size(19, 13)
        Me.lbBalanceValue.TabIndex = 6
        Me.lbBalanceValue.Text = "15"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(252, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Balance tree"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(89, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Minimize cuts"
        '
        'cbBSP
        '
        Me.cbBSP.AutoSize = True
        Me.cbBSP.BackColor = System.Drawing.SystemColors.Control
        Me.cbBSP.Checked = True
        Me.cbBSP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbBSP.Location = New System.Drawing.Point(6, 0)
        Me.cbBSP.Name = "cbBSP"
        Me.cbBSP.Size = New System.Drawing.Size(47, 17)
        Me.cbBSP.TabIndex = 1
        Me.cbBSP.Text = "BSP"
        Me.cbBSP.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbOptimal)
        Me.GroupBox4.Controls.Add(Me.rbGood)
        Me.GroupBox4.Controls.Add(Me.rbLame)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(83, 95)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Optimization"
        '
        'rbOptimal
        '
        Me.rbOptimal.AutoSize = True
        Me.rbOptimal.Checked = True
        Me.rbOptimal.Location = New System.Drawing.Point(6, 65)
        Me.rbOptimal.Name = "rbOptimal"
        Me.rbOptimal.Size = New System.Drawing.Size(60, 17)
        Me.rbOptimal.TabIndex = 0
        Me.rbOptimal.TabStop = True
        Me.rbOptimal.Text = "Optimal"
        Me.rbOptimal.UseVisualStyleBackColor = True
        '
        'rbGood
        '
        Me.rbGood.AutoSize = True
        Me.rbGood.Location = New System.Drawing.Point(6, 42)
        Me.rbGood.Name = "rbGood"
        Me.rbGood.Size = New System.Drawing.Size(51, 17)
        Me.rbGood.TabIndex = 0
        Me.rbGood.Text = "Good"
        Me.rbGood.UseVisualStyleBackColor = True
        '
        'rbLame
        '
        Me.rbLame.AutoSize = True
        Me.rbLame.Location = New System.Drawing.Point(6, 19)
        Me.rbLame.Name = "rbLame"
        Me.rbLame.Size = New System.Drawing.Size(51, 17)
        Me.rbLame.TabIndex = 0
        Me.rbLame.Text = "Lame"
        Me.rbLame.UseVisualStyleBackColor = True
        '
        'trbBalance
        '
        Me.trbBalance.AutoSize = False
        Me.trbBalance.BackColor = System.Drawing.SystemColors.Control
        Me.trbBalance.Location = New System.Drawing.Point(92, 84)
        Me.trbBalance.Maximum = 100
        Me.trbBalance.Name = "trbBalance"
        Me.trbBalance.Size = New System.Drawing.Size(227, 30)
        Me.trbBalance.TabIndex = 3
        Me.trbBalance.Value = 15
        '
        'cbBuildZones
        '
        Me.cbBuildZones.AutoSize = True
        Me.cbBuildZones.Checked = True
        Me.cbBuildZones.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbBuildZones.Location = New System.Drawing.Point(92, 19)
        Me.cbBuildZones.Name = "cbBuildZones"
        Me.cbBuildZones.Size = New System.Drawing.Size(118, 17)
        Me.cbBuildZones.TabIndex = 1
        Me.cbBuildZones.Text = "Build visibility zones"
        Me.cbBuildZones.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(89, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Balance:"
        '
        'cbOptimizeGeometry
        '
        Me.cbOptimizeGeometry.AutoSize = True
        Me.cbOptimizeGeometry.Checked = True
        Me.cbOptimizeGeometry.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbOptimizeGeometry.Location = New System.Drawing.Point(92, 42)
        Me.cbOptimizeGeometry.Name = "cbOptimizeGeometry"
        Me.cbOptimizeGeometry.Size = New System.Drawing.Size(112, 17)
        Me.cbOptimizeGeometry.TabIndex = 1
        Me.cbOptimizeGeometry.Text = "Optimize geometry"
        Me.cbOptimizeGeometry.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnRefresh)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(332, 290)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Stats"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(249, 259)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 1
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.lbMaxSize)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.lbMeters)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.lbAvgSize)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.lbCacheSize)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.lbMeshPts)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.lbMeshes)
        Me.GroupBox3.Controls.Add(Me.lbLightCount)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 147)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(155, 118)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Lights"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(39, 16)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(38, 13)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Count:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(30, 29)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(47, 13)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Meshes:"
        '
        'lbMaxSize
        '
        Me.lbMaxSize.AutoSize = True
        Me.lbMaxSize.Location = New System.Drawing.Point(83, 81)
        Me.lbMaxSize.Name = "lbMaxSize"
        Me.lbMaxSize.Size = New System.Drawing.Size(10, 13)
        Me.lbMaxSize.TabIndex = 0
        Me.lbMaxSize.Text = "-"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(24, 42)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(53, 13)
        Me.Label45.TabIndex = 0
        Me.Label45.Text = "Mesh pts:"
        '
        'lbMeters
        '
        Me.lbMeters.AutoSize = True
        Me.lbMeters.Location = New System.Drawing.Point(83, 94)
        Me.lbMeters.Name = "lbMeters"
        Me.lbMeters.Size = New System.Drawing.Size(10, 13)
        Me.lbMeters.TabIndex = 0
        Me.lbMeters.Text = "-"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(15, 55)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(62, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Cache size:"
        '
        'lbAvgSize
        '
        Me.lbAvgSize.AutoSize = True
        Me.lbAvgSize.Location = New System.Drawing.Point(83, 68)
        Me.lbAvgSize.Name = "lbAvgSize"
        Me.lbAvgSize.Size = New System.Drawing.Size(10, 13)
        Me.lbAvgSize.TabIndex = 0
        Me.lbAvgSize.Text = "-"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(27, 68)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(50, 13)
        Me.Label47.TabIndex = 0
        Me.Label47.Text = "Avg size:"
        '
        'lbCacheSize
        '
        Me.lbCacheSize.AutoSize = True
        Me.lbCacheSize.Location = New System.Drawing.Point(83, 55)
        Me.lbCacheSize.Name = "lbCacheSize"
        Me.lbCacheSize.Size = New System.Drawing.Size(10, 13)
        Me.lbCacheSize.TabIndex = 0
        Me.lbCacheSize.Text = "-"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(35, 94)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(42, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Meters:"
        '
        'lbMeshPts
        '
        Me.lbMeshPts.AutoSize = True
        Me.lbMeshPts.Location = New System.Drawing.Point(83, 42)
        Me.lbMeshPts.Name = "lbMeshPts"
        Me.lbMeshPts.Size = New System.Drawing.Size(10, 13)
        Me.lbMeshPts.TabIndex = 0
        Me.lbMeshPts.Text = "-"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(26, 81)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(51, 13)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Max size:"
        '
        'lbMeshes
        '
        Me.lbMeshes.AutoSize = True
        Me.lbMeshes.Location = New System.Drawing.Point(83, 29)
        Me.lbMeshes.Name = "lbMeshes"
        Me.lbMeshes.Size = New System.Drawing.Size(10, 13)
        Me.lbMeshes.TabIndex = 0
        Me.lbMeshes.Text = "-"
        '
        'lbLightCount
        '
        Me.lbLightCount.AutoSize = True
        Me.lbLightCount.Location = New System.Drawing.Point(83, 16)
        Me.lbLightCount.Name = "lbLightCount"
        Me.lbLightCount.Size = New System.Drawing.Size(10, 13)
        Me.lbLightCount.TabIndex = 0
        Me.lbLightCount.Text = "-"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbPlanes)
        Me.GroupBox2.Controls.Add(Me.lbSides)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.lbZones)
        Me.GroupBox2.Controls.Add(Me.lbVectors)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.lbTotalPolys)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.lbBounds)
        Me.GroupBox2.Controls.Add(Me.lbPoints)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.lbAvgPolys)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.lbSpecial)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.lbSubtract)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.lbAdd)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.lbBrushes)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Location = New System.Drawing.Point(169, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(155, 183)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Map"
        '
        'lbPlanes
        '
        Me.lbPlanes.AutoSize = True
        Me.lbPlanes.Location = New System.Drawing.Point(83, 159)
        Me.lbPlanes.Name = "lbPlanes"
        Me.lbPlanes.Size = New System.Drawing.Size(10, 13)
        Me.lbPlanes.TabIndex = 0
        Me.lbPlanes.Text = "-"
        '
        'lbSides
        '
        Me.lbSides.AutoSize = True
        Me.lbSides.Location = New System.Drawing.Point(83, 120)
        Me.lbSides.Name = "lbSides"
        Me.lbSides.Size = New System.Drawing.Size(10, 13)
        Me.lbSides.TabIndex = 0
        Me.lbSides.Text = "-"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(29, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Brushes:"
        '
        'lbZones
        '
        Me.lbZones.AutoSize = True
        Me.lbZones.Location = New System.Drawing.Point(83, 146)
        Me.lbZones.Name = "lbZones"
        Me.lbZones.Size = New System.Drawing.Size(10, 13)
        Me.lbZones.TabIndex = 0
        Me.lbZones.Text = "-"
        '
        'lbVectors
        '
        Me.lbVectors.AutoSize = True
        Me.lbVectors.Location = New System.Drawing.Point(83, 107)
        Me.lbVectors.Name = "lbVectors"
        Me.lbVectors.Size = New System.Drawing.Size(10, 13)
        Me.lbVectors.TabIndex = 0
        Me.lbVectors.Text = "-"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(48, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Add:"
        '
        'lbTotalPolys
        '
        Me.lbTotalPolys.AutoSize = True
        Me.lbTotalPolys.Location = New System.Drawing.Point(83, 81)
        Me.lbTotalPolys.Name = "lbTotalPolys"
        Me.lbTotalPolys.Size = New System.Drawing.Size(10, 13)
        Me.lbTotalPolys.TabIndex = 0
        Me.lbTotalPolys.Text = "-"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(27, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Subtract:"
        '
        'lbBounds
        '
        Me.lbBounds.AutoSize = True
        Me.lbBounds.Location = New System.Drawing.Point(83, 133)
        Me.lbBounds.Name = "lbBounds"
        Me.lbBounds.Size = New System.Drawing.Size(10, 13)
        Me.lbBounds.TabIndex = 0
        Me.lbBounds.Text = "-"
        '
        'lbPoints
        '
        Me.lbPoints.AutoSize = True
        Me.lbPoints.Location = New System.Drawing.Point(83, 94)
        Me.lbPoints.Name = "lbPoints"
        Me.lbPoints.Size = New System.Drawing.Size(10, 13)
        Me.lbPoints.TabIndex = 0
        Me.lbPoints.Text = "-"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(32, 55)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Special:"
        '
        'lbAvgPolys
        '
        Me.lbAvgPolys.AutoSize = True
        Me.lbAvgPolys.Location = New System.Drawing.Point(83, 68)
        Me.lbAvgPolys.Name = "lbAvgPolys"
        Me.lbAvgPolys.Size = New System.Drawing.Size(10, 13)
        Me.lbAvgPolys.TabIndex = 0
        Me.lbAvgPolys.Text = "-"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(21, 68)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Avg polys:"
        '
        'lbSpecial
        '
        Me.lbSpecial.AutoSize = True
        Me.lbSpecial.Location = New System.Drawing.Point(83, 55)
        Me.lbSpecial.Name = "lbSpecial"
        Me.lbSpecial.Size = New System.Drawing.Size(10, 13)
        Me.lbSpecial.TabIndex = 0
        Me.lbSpecial.Text = "-"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(31, 133)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(46, 13)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Bounds:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(38, 94)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Points:"
        '
        'lbSubtract
        '
        Me.lbSubtract.AutoSize = True
        Me.lbSubtract.Location = New System.Drawing.Point(83, 42)
        Me.lbSubtract.Name = "lbSubtract"
        Me.lbSubtract.Size = New System.Drawing.Size(10, 13)
        Me.lbSubtract.TabIndex = 0
        Me.lbSubtract.Text = "-"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 81)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Total polys:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(37, 146)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Zones:"
        '
        'lbAdd
        '
        Me.lbAdd.AutoSize = True
        Me.lbAdd.Location = New System.Drawing.Point(83, 29)
        Me.lbAdd.Name = "lbAdd"
        Me.lbAdd.Size = New System.Drawing.Size(10, 13)
        Me.lbAdd.TabIndex = 0
        Me.lbAdd.Text = "-"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(31, 107)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Vectors:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(35, 159)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(42, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Planes:"
        '
        'lbBrushes
        '
        Me.lbBrushes.AutoSize = True
        Me.lbBrushes.Location = New System.Drawing.Point(83, 16)
        Me.lbBrushes.Name = "lbBrushes"
        Me.lbBrushes.Size = New System.Drawing.Size(10, 13)
        Me.lbBrushes.TabIndex = 0
        Me.lbBrushes.Text = "-"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(41, 120)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(36, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Sides:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbLeaves)
        Me.GroupBox1.Controls.Add(Me.lbBacks)
        Me.GroupBox1.Controls.Add(Me.lbCoplanars)
        Me.GroupBox1.Controls.Add(Me.lbFronts)
        Me.GroupBox1.Controls.Add(Me.lbBranches)
        Me.GroupBox1.Controls.Add(Me.lbAvgDepth)
        Me.GroupBox1.Controls.Add(Me.lbMaxDepth)
        Me.GroupBox1.Controls.Add(Me.lbNodes)
        Me.GroupBox1.Controls.Add(Me.lbPolys)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(155, 140)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "BSP"
        '
        'lbLeaves
        '
        Me.lbLeaves.AutoSize = True
        Me.lbLeaves.Location = New System.Drawing.Point(83, 120)
        Me.lbLeaves.Name = "lbLeaves"
        Me.lbLeaves.Size = New System.Drawing.Size(10, 13)
        Me.lbLeaves.TabIndex = 0
        Me.lbLeaves.Text = "-"
        '
        'lbBacks
        '
        Me.lbBacks.AutoSize = True
        Me.lbBacks.Location = New System.Drawing.Point(83, 107)
        Me.lbBacks.Name = "lbBacks"
        Me.lbBacks.Size = New System.Drawing.Size(10, 13)
        Me.lbBacks.TabIndex = 0
        Me.lbBacks.Text = "-"
        '
        'lbCoplanars
        '
        Me.lbCoplanars.AutoSize = True
        Me.lbCoplanars.Location = New System.Drawing.Point(83, 81)
        Me.lbCoplanars.Name = "lbCoplanars"
        Me.lbCoplanars.Size = New System.Drawing.Size(10, 13)
        Me.lbCoplanars.TabIndex = 0
        Me.lbCoplanars.Text = "-"
        '
        'lbFronts
        '
        Me.lbFronts.AutoSize = True
        Me.lbFronts.Location = New System.Drawing.Point(83, 94)
        Me.lbFronts.Name = "lbFronts"
        Me.lbFronts.Size = New System.Drawing.Size(10, 13)
        Me.lbFronts.TabIndex = 0
        Me.lbFronts.Text = "-"
        '
        'lbBranches
        '
        Me.lbBranches.AutoSize = True
        Me.lbBranches.Location = New System.Drawing.Point(83, 68)
        Me.lbBranches.Name = "lbBranches"
        Me.lbBranches.Size = New System.Drawing.Size(10, 13)
        Me.lbBranches.TabIndex = 0
        Me.lbBranches.Text = "-"
        '
        'lbAvgDepth
        '
        Me.lbAvgDepth.AutoSize = True
        Me.lbAvgDepth.Location = New System.Drawing.Point(83, 55)
        Me.lbAvgDepth.Name = "lbAvgDepth"
        Me.lbAvgDepth.Size = New System.Drawing.Size(10, 13)
        Me.lbAvgDepth.TabIndex = 0
        Me.lbAvgDepth.Text = "-"
        '
        'lbMaxDepth
        '
        Me.lbMaxDepth.AutoSize = True
        Me.lbMaxDepth.Location = New System.Drawing.Point(83, 42)
        Me.lbMaxDepth.Name = "lbMaxDepth"
        Me.lbMaxDepth.Size = New System.Drawing.Size(10, 13)
        Me.lbMaxDepth.TabIndex = 0
        Me.lbMaxDepth.Text = "-"
        '
        'lbNodes
        '
        Me.lbNodes.AutoSize = True
        Me.lbNodes.Location = New System.Drawing.Point(83, 29)
        Me.lbNodes.Name = "lbNodes"
        Me.lbNodes.Size = New System.Drawing.Size(10, 13)
        Me.lbNodes.TabIndex = 0
        Me.lbNodes.Text = "-"
        '
        'lbPolys
        '
        Me.lbPolys.AutoSize = True
        Me.lbPolys.Location = New System.Drawing.Point(83, 16)
        Me.lbPolys.Name = "lbPolys"
        Me.lbPolys.Size = New System.Drawing.Size(10, 13)
        Me.lbPolys.TabIndex = 0
        Me.lbPolys.Text = "-"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(32, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Leaves:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(37, 107)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Backs:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Coplanars:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(38, 94)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Fronts:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(22, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Branches:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Avg depth:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Max depth:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Nodes:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(42, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Polys:"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rbHigh)
        Me.GroupBox8.Controls.Add(Me.rbMedium)
        Me.GroupBox8.Controls.Add(Me.rbLow)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Controls.Add(Me.cbPaths)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 176)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(86, 108)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        '
        'cbPaths
        '
        Me.cbPaths.AutoSize = True
        Me.cbPaths.BackColor = System.Drawing.SystemColors.Control
        Me.cbPaths.Checked = True
        Me.cbPaths.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPaths.Location = New System.Drawing.Point(6, 0)
        Me.cbPaths.Name = "cbPaths"
        Me.cbPaths.Size = New System.Drawing.Size(53, 17)
        Me.cbPaths.TabIndex = 1
        Me.cbPaths.Text = "Paths"
        Me.cbPaths.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Optimization:"
        '
        'rbLow
        '
        Me.rbLow.AutoSize = True
        Me.rbLow.Location = New System.Drawing.Point(9, 36)
        Me.rbLow.Name = "rbLow"
        Me.rbLow.Size = New System.Drawing.Size(45, 17)
        Me.rbLow.TabIndex = 3
        Me.rbLow.Text = "Low"
        Me.rbLow.UseVisualStyleBackColor = True
        '
        'rbMedium
        '
        Me.rbMedium.AutoSize = True
        Me.rbMedium.Checked = True
        Me.rbMedium.Location = New System.Drawing.Point(9, 59)
        Me.rbMedium.Name = "rbMedium"
        Me.rbMedium.Size = New System.Drawing.Size(62, 17)
        Me.rbMedium.TabIndex = 3
        Me.rbMedium.TabStop = True
        Me.rbMedium.Text = "Medium"
        Me.rbMedium.UseVisualStyleBackColor = True
        '
        'rbHigh
        '
        Me.rbHigh.AutoSize = True
        Me.rbHigh.Location = New System.Drawing.Point(9, 82)
        Me.rbHigh.Name = "rbHigh"
        Me.rbHigh.Size = New System.Drawing.Size(47, 17)
        Me.rbHigh.TabIndex = 3
        Me.rbHigh.Text = "High"
        Me.rbHigh.UseVisualStyleBackColor = True
        '
        'RebuildOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 316)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RebuildOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Rebuild options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.trbBalance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbPlanes As System.Windows.Forms.Label
    Friend WithEvents lbSides As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbZones As System.Windows.Forms.Label
    Friend WithEvents lbVectors As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPolys As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbBounds As System.Windows.Forms.Label
    Friend WithEvents lbPoints As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lbAvgPolys As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbSpecial As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lbSubtract As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lbAdd As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lbBrushes As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbLeaves As System.Windows.Forms.Label
    Friend WithEvents lbBacks As System.Windows.Forms.Label
    Friend WithEvents lbCoplanars As System.Windows.Forms.Label
    Friend WithEvents lbFronts As System.Windows.Forms.Label
    Friend WithEvents lbBranches As System.Windows.Forms.Label
    Friend WithEvents lbAvgDepth As System.Windows.Forms.Label
    Friend WithEvents lbMaxDepth As System.Windows.Forms.Label
    Friend WithEvents lbNodes As System.Windows.Forms.Label
    Friend WithEvents lbPolys As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lbMaxSize As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lbMeters As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents lbAvgSize As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lbCacheSize As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lbMeshPts As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents lbMeshes As System.Windows.Forms.Label
    Friend WithEvents lbLightCount As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbLame As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbOptimal As System.Windows.Forms.RadioButton
    Friend WithEvents rbGood As System.Windows.Forms.RadioButton
    Friend WithEvents trbBalance As System.Windows.Forms.TrackBar
    Friend WithEvents cbBuildZones As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbOptimizeGeometry As System.Windows.Forms.CheckBox
    Friend WithEvents btnRebuild As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents cbGeometry As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cbLighting As System.Windows.Forms.CheckBox
    Friend WithEvents cbSelectedLightsOnly As System.Windows.Forms.CheckBox
    Friend WithEvents cbBSP As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbBalanceValue As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents rbHigh As System.Windows.Forms.RadioButton
    Friend WithEvents rbMedium As System.Windows.Forms.RadioButton
    Friend WithEvents rbLow As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbPaths As System.Windows.Forms.CheckBox
End Class
