<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PolyWindow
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
        Me.rbFlagNamesU95 = New System.Windows.Forms.RadioButton
        Me.rbFlagNames226f = New System.Windows.Forms.RadioButton
        Me.rbFlagNames082 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.clbFlags = New System.Windows.Forms.CheckedListBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnSkewSet = New System.Windows.Forms.Button
        Me.nuSkewVU = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.nuSkewUV = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnMirrorV = New System.Windows.Forms.Button
        Me.btnMirrorU = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.nuWallColumnTexels = New System.Windows.Forms.NumericUpDown
        Me.btnUnalign = New System.Windows.Forms.Button
        Me.btnResetPan = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnOneTile = New System.Windows.Forms.Button
        Me.btnWallPan = New System.Windows.Forms.Button
        Me.btnWallColumn = New System.Windows.Forms.Button
        Me.btnWallDirection = New System.Windows.Forms.Button
        Me.btnAlignToFloor = New System.Windows.Forms.Button
        Me.btnResetAll = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnRotBigDiagonal = New System.Windows.Forms.Button
        Me.btnRotSmallDiagonal = New System.Windows.Forms.Button
        Me.btnRotMinus45 = New System.Windows.Forms.Button
        Me.btnRotPlus45 = New System.Windows.Forms.Button
        Me.btnRotMinus90 = New System.Windows.Forms.Button
        Me.btnRotPlus90 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnSizeSetAdvanced = New System.Windows.Forms.Button
        Me.btnSizeSetSimple = New System.Windows.Forms.Button
        Me.cbSizeRelative = New System.Windows.Forms.CheckBox
        Me.cmbSize = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.nuSizeV = New System.Windows.Forms.NumericUpDown
        Me.nuSizeU = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.lbMeshSize = New System.Windows.Forms.Label
        Me.lbMeshels = New System.Windows.Forms.Label
        Me.lbStaticLights = New System.Windows.Forms.Label
        Me.lbDynamicLights = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.btnCutawayShowSelected = New System.Windows.Forms.Button
        Me.btnCutawayHideSelected = New System.Windows.Forms.Button
        Me.btnCutawayShowAll = New System.Windows.Forms.Button
        Me.btnCutawayHideAll = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.btnItemSet = New System.Windows.Forms.Button
        Me.tbItemName = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnTexApplyCurrent = New System.Windows.Forms.Button
        Me.tbTexApply = New System.Windows.Forms.TextBox
        Me.btnTexApply = New System.Windows.Forms.Button
        Me.btnTexReset = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuSkewVU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuSkewUV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.nuWallColumnTexels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nuSizeV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuSizeU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(412, 252)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.rbFlagNamesU95)
        Me.TabPage1.Controls.Add(Me.rbFlagNames226f)
        Me.TabPage1.Controls.Add(Me.rbFlagNames082)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.clbFlags)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(404, 226)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Flags"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'rbFlagNamesU95
        '
        Me.rbFlagNamesU95.AutoSize = True
        Me.rbFlagNamesU95.Location = New System.Drawing.Point(69, 208)
        Me.rbFlagNamesU95.Name = "rbFlagNamesU95"
        Me.rbFlagNamesU95.Size = New System.Drawing.Size(64, 17)
        Me.rbFlagNamesU95.TabIndex = 3
        Me.rbFlagNamesU95.TabStop = True
        Me.rbFlagNamesU95.Text = "1995.12"
        Me.rbFlagNamesU95.UseVisualStyleBackColor = True
        '
        'rbFlagNames226f
        '
        Me.rbFlagNames226f.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbFlagNames226f.AutoSize = True
        Me.rbFlagNames226f.Checked = True
        Me.rbFlagNames226f.Location = New System.Drawing.Point(184, 208)
        Me.rbFlagNames226f.Name = "rbFlagNames226f"
        Me.rbFlagNames226f.Size = New System.Drawing.Size(46, 17)
        Me.rbFlagNames226f.TabIndex = 2
        Me.rbFlagNames226f.TabStop = True
        Me.rbFlagNames226f.Text = "226f"
        Me.rbFlagNames226f.UseVisualStyleBackColor = True
        '
        'rbFlagNames082
        '
        Me.rbFlagNames082.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbFlagNames082.AutoSize = True
        Me.rbFlagNames082.Location = New System.Drawing.Point(136, 208)
        Me.rbFlagNames082.Name = "rbFlagNames082"
        Me.rbFlagNames082.Size = New System.Drawing.Size(46, 17)
        Me.rbFlagNames082.TabIndex = 2
        Me.rbFlagNames082.Text = "0.82"
        Me.rbFlagNames082.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 210)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Names from:"
        '
        'clbFlags
        '
        Me.clbFlags.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clbFlags.CheckOnClick = True
        Me.clbFlags.FormattingEnabled = True
        Me.clbFlags.IntegralHeight = False
        Me.clbFlags.Items.AddRange(New Object() {"0 Invisible", "1", "2", "3", "4 Sky", "5", "6", "7 Sky", "8 Two sided", "9 U-move", "10 V-move", "11 No smooth", "12 Big waves", "13 Waves", "14 Waves", "15 Low shad. detail", "16", "17", "18", "19", "20 Special lit", "21", "22 No lightning", "23 High shad. detail", "24", "25 Selected", "26 Portal", "27 Mirror"})
        Me.clbFlags.Location = New System.Drawing.Point(3, 3)
        Me.clbFlags.MultiColumn = True
        Me.clbFlags.Name = "clbFlags"
        Me.clbFlags.Size = New System.Drawing.Size(398, 204)
        Me.clbFlags.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(404, 226)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Alignment"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PictureBox2)
        Me.GroupBox7.Controls.Add(Me.PictureBox1)
        Me.GroupBox7.Controls.Add(Me.btnSkewSet)
        Me.GroupBox7.Controls.Add(Me.nuSkewVU)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.nuSkewUV)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Location = New System.Drawing.Point(168, 108)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(130, 111)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Skew"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.skewvu
        Me.PictureBox2.Location = New System.Drawing.Point(99, 39)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.skewuv
        Me.PictureBox1.Location = New System.Drawing.Point(99, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 20)
        Me.PictureBox1.TabIndex = 18
        Me.PictureBox1.TabStop = False
        '
        'btnSkewSet
        '
        Me.btnSkewSet.Location = New System.Drawing.Point(29, 61)
        Me.btnSkewSet.Name = "btnSkewSet"
        Me.btnSkewSet.Size = New System.Drawing.Size(66, 23)
        Me.btnSkewSet.TabIndex = 17
        Me.btnSkewSet.Text = "Set"
        Me.btnSkewSet.UseVisualStyleBackColor = True
        '
        'nuSkewVU
        '
        Me.nuSkewVU.DecimalPlaces = 6
        Me.nuSkewVU.Location = New System.Drawing.Point(29, 39)
        Me.nuSkewVU.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuSkewVU.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuSkewVU.Name = "nuSkewVU"
        Me.nuSkewVU.Size = New System.Drawing.Size(66, 20)
        Me.nuSkewVU.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "VU:"
        '
        'nuSkewUV
        '
        Me.nuSkewUV.DecimalPlaces = 6
        Me.nuSkewUV.Location = New System.Drawing.Point(29, 19)
        Me.nuSkewUV.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuSkewUV.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuSkewUV.Name = "nuSkewUV"
        Me.nuSkewUV.Size = New System.Drawing.Size(66, 20)
        Me.nuSkewUV.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "UV:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnMirrorV)
        Me.GroupBox6.Controls.Add(Me.btnMirrorU)
        Me.GroupBox6.Location = New System.Drawing.Point(124, 64)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(66, 43)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Flip"
        '
        'btnMirrorV
        '
        Me.btnMirrorV.Location = New System.Drawing.Point(33, 13)
        Me.btnMirrorV.Name = "btnMirrorV"
        Me.btnMirrorV.Size = New System.Drawing.Size(27, 23)
        Me.btnMirrorV.TabIndex = 0
        Me.btnMirrorV.Text = "V"
        Me.btnMirrorV.UseVisualStyleBackColor = True
        '
        'btnMirrorU
        '
        Me.btnMirrorU.Location = New System.Drawing.Point(6, 13)
        Me.btnMirrorU.Name = "btnMirrorU"
        Me.btnMirrorU.Size = New System.Drawing.Size(27, 23)
        Me.btnMirrorU.TabIndex = 0
        Me.btnMirrorU.Text = "U"
        Me.btnMirrorU.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.nuWallColumnTexels)
        Me.GroupBox5.Controls.Add(Me.btnUnalign)
        Me.GroupBox5.Controls.Add(Me.btnResetPan)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.btnOneTile)
        Me.GroupBox5.Controls.Add(Me.btnWallPan)
        Me.GroupBox5.Controls.Add(Me.btnWallColumn)
        Me.GroupBox5.Controls.Add(Me.btnWallDirection)
        Me.GroupBox5.Controls.Add(Me.btnAlignToFloor)
        Me.GroupBox5.Controls.Add(Me.btnResetAll)
        Me.GroupBox5.Location = New System.Drawing.Point(301, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(98, 219)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Align"
        '
        'nuWallColumnTexels
        '
        Me.nuWallColumnTexels.Location = New System.Drawing.Point(41, 105)
        Me.nuWallColumnTexels.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
        Me.nuWallColumnTexels.Name = "nuWallColumnTexels"
        Me.nuWallColumnTexels.Size = New System.Drawing.Size(53, 20)
        Me.nuWallColumnTexels.TabIndex = 8
        Me.nuWallColumnTexels.Value = New Decimal(New Integer() {128, 0, 0, 0})
        '
        'btnUnalign
        '
        Me.btnUnalign.Location = New System.Drawing.Point(6, 192)
        Me.btnUnalign.Name = "btnUnalign"
        Me.btnUnalign.Size = New System.Drawing.Size(86, 21)
        Me.btnUnalign.TabIndex = 5
        Me.btnUnalign.Text = "Unalign"
        Me.btnUnalign.UseVisualStyleBackColor = True
        '
        'btnResetPan
        '
        Me.btnResetPan.Location = New System.Drawing.Point(6, 148)
        Me.btnResetPan.Name = "btnResetPan"
        Me.btnResetPan.Size = New System.Drawing.Size(86, 21)
        Me.btnResetPan.TabIndex = 4
        Me.btnResetPan.Text = "Reset pan"
        Me.btnResetPan.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Texels:"
        '
        'btnOneTile
        '
        Me.btnOneTile.Location = New System.Drawing.Point(6, 126)
        Me.btnOneTile.Name = "btnOneTile"
        Me.btnOneTile.Size = New System.Drawing.Size(86, 21)
        Me.btnOneTile.TabIndex = 4
        Me.btnOneTile.Text = "One tile"
        Me.btnOneTile.UseVisualStyleBackColor = True
        '
        'btnWallPan
        '
        Me.btnWallPan.Location = New System.Drawing.Point(6, 59)
        Me.btnWallPan.Name = "btnWallPan"
        Me.btnWallPan.Size = New System.Drawing.Size(86, 21)
        Me.btnWallPan.TabIndex = 4
        Me.btnWallPan.Text = "Wall pan"
        Me.btnWallPan.UseVisualStyleBackColor = True
        '
        'btnWallColumn
        '
        Me.btnWallColumn.Location = New System.Drawing.Point(6, 81)
        Me.btnWallColumn.Name = "btnWallColumn"
        Me.btnWallColumn.Size = New System.Drawing.Size(86, 21)
        Me.btnWallColumn.TabIndex = 6
        Me.btnWallColumn.Text = "Wall column"
        Me.btnWallColumn.UseVisualStyleBackColor = True
        '
        'btnWallDirection
        '
        Me.btnWallDirection.Location = New System.Drawing.Point(6, 37)
        Me.btnWallDirection.Name = "btnWallDirection"
        Me.btnWallDirection.Size = New System.Drawing.Size(86, 21)
        Me.btnWallDirection.TabIndex = 4
        Me.btnWallDirection.Text = "Wall direction"
        Me.btnWallDirection.UseVisualStyleBackColor = True
        '
        'btnAlignToFloor
        '
        Me.btnAlignToFloor.Location = New System.Drawing.Point(6, 15)
        Me.btnAlignToFloor.Name = "btnAlignToFloor"
        Me.btnAlignToFloor.Size = New System.Drawing.Size(86, 21)
        Me.btnAlignToFloor.TabIndex = 3
        Me.btnAlignToFloor.Text = "Floor/ceiling"
        Me.btnAlignToFloor.UseVisualStyleBackColor = True
        '
        'btnResetAll
        '
        Me.btnResetAll.Location = New System.Drawing.Point(6, 170)
        Me.btnResetAll.Name = "btnResetAll"
        Me.btnResetAll.Size = New System.Drawing.Size(86, 21)
        Me.btnResetAll.TabIndex = 2
        Me.btnResetAll.Text = "Reset all"
        Me.btnResetAll.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnRotBigDiagonal)
        Me.GroupBox3.Controls.Add(Me.btnRotSmallDiagonal)
        Me.GroupBox3.Controls.Add(Me.btnRotMinus45)
        Me.GroupBox3.Controls.Add(Me.btnRotPlus45)
        Me.GroupBox3.Controls.Add(Me.btnRotMinus90)
        Me.GroupBox3.Controls.Add(Me.btnRotPlus90)
        Me.GroupBox3.Location = New System.Drawing.Point(124, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(174, 63)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Rotation"
        '
        'btnRotBigDiagonal
        '
        Me.btnRotBigDiagonal.Location = New System.Drawing.Point(82, 36)
        Me.btnRotBigDiagonal.Name = "btnRotBigDiagonal"
        Me.btnRotBigDiagonal.Size = New System.Drawing.Size(87, 23)
        Me.btnRotBigDiagonal.TabIndex = 1
        Me.btnRotBigDiagonal.Text = "Big diagonal"
        Me.btnRotBigDiagonal.UseVisualStyleBackColor = True
        '
        'btnRotSmallDiagonal
        '
        Me.btnRotSmallDiagonal.Location = New System.Drawing.Point(82, 13)
        Me.btnRotSmallDiagonal.Name = "btnRotSmallDiagonal"
        Me.btnRotSmallDiagonal.Size = New System.Drawing.Size(87, 23)
        Me.btnRotSmallDiagonal.TabIndex = 1
        Me.btnRotSmallDiagonal.Text = "Small diagonal"
        Me.btnRotSmallDiagonal.UseVisualStyleBackColor = True
        '
        'btnRotMinus45
        '
        Me.btnRotMinus45.Location = New System.Drawing.Point(6, 36)
        Me.btnRotMinus45.Name = "btnRotMinus45"
        Me.btnRotMinus45.Size = New System.Drawing.Size(38, 23)
        Me.btnRotMinus45.TabIndex = 0
        Me.btnRotMinus45.Text = "-45"
        Me.btnRotMinus45.UseVisualStyleBackColor = True
        '
        'btnRotPlus45
        '
        Me.btnRotPlus45.Location = New System.Drawing.Point(44, 36)
        Me.btnRotPlus45.Name = "btnRotPlus45"
        Me.btnRotPlus45.Size = New System.Drawing.Size(38, 23)
        Me.btnRotPlus45.TabIndex = 0
        Me.btnRotPlus45.Text = "+45"
        Me.btnRotPlus45.UseVisualStyleBackColor = True
        '
        'btnRotMinus90
        '
        Me.btnRotMinus90.Location = New System.Drawing.Point(6, 13)
        Me.btnRotMinus90.Name = "btnRotMinus90"
        Me.btnRotMinus90.Size = New System.Drawing.Size(38, 23)
        Me.btnRotMinus90.TabIndex = 0
        Me.btnRotMinus90.Text = "-90"
        Me.btnRotMinus90.UseVisualStyleBackColor = True
        '
        'btnRotPlus90
        '
        Me.btnRotPlus90.Location = New System.Drawing.Point(44, 13)
        Me.btnRotPlus90.Name = "btnRotPlus90"
        Me.btnRotPlus90.Size = New System.Drawing.Size(38, 23)
        Me.btnRotPlus90.TabIndex = 0
        Me.btnRotPlus90.Text = "+90"
        Me.btnRotPlus90.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnSizeSetAdvanced)
        Me.GroupBox2.Controls.Add(Me.btnSizeSetSimple)
        Me.GroupBox2.Controls.Add(Me.cbSizeRelative)
        Me.GroupBox2.Controls.Add(Me.cmbSize)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.nuSizeV)
        Me.GroupBox2.Controls.Add(Me.nuSizeU)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 108)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(161, 111)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Size"
        '
        'btnSizeSetAdvanced
        '
        Me.btnSizeSetAdvanced.Location = New System.Drawing.Point(89, 75)
        Me.btnSizeSetAdvanced.Name = "btnSizeSetAdvanced"
        Me.btnSizeSetAdvanced.Size = New System.Drawing.Size(67, 23)
        Me.btnSizeSetAdvanced.TabIndex = 19
        Me.btnSizeSetAdvanced.Text = "Set"
        Me.btnSizeSetAdvanced.UseVisualStyleBackColor = True
        '
        'btnSizeSetSimple
        '
        Me.btnSizeSetSimple.Location = New System.Drawing.Point(6, 56)
        Me.btnSizeSetSimple.Name = "btnSizeSetSimple"
        Me.btnSizeSetSimple.Size = New System.Drawing.Size(62, 23)
        Me.btnSizeSetSimple.TabIndex = 19
        Me.btnSizeSetSimple.Text = "Set"
        Me.btnSizeSetSimple.UseVisualStyleBackColor = True
        '
        'cbSizeRelative
        '
        Me.cbSizeRelative.AutoSize = True
        Me.cbSizeRelative.Location = New System.Drawing.Point(6, 82)
        Me.cbSizeRelative.Name = "cbSizeRelative"
        Me.cbSizeRelative.Size = New System.Drawing.Size(65, 17)
        Me.cbSizeRelative.TabIndex = 18
        Me.cbSizeRelative.Text = "Relative"
        Me.cbSizeRelative.UseVisualStyleBackColor = True
        '
        'cmbSize
        '
        Me.cmbSize.FormattingEnabled = True
        Me.cmbSize.Items.AddRange(New Object() {"0.0625", "0.125", "0.25", "0.5", "1", "2", "4", "8", "16"})
        Me.cmbSize.Location = New System.Drawing.Point(6, 31)
        Me.cmbSize.Name = "cmbSize"
        Me.cmbSize.Size = New System.Drawing.Size(62, 21)
        Me.cmbSize.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(92, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Advanced:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Simple:"
        '
        'nuSizeV
        '
        Me.nuSizeV.DecimalPlaces = 6
        Me.nuSizeV.Location = New System.Drawing.Point(90, 50)
        Me.nuSizeV.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuSizeV.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuSizeV.Name = "nuSizeV"
        Me.nuSizeV.Size = New System.Drawing.Size(66, 20)
        Me.nuSizeV.TabIndex = 15
        Me.nuSizeV.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nuSizeU
        '
        Me.nuSizeU.DecimalPlaces = 6
        Me.nuSizeU.Location = New System.Drawing.Point(90, 30)
        Me.nuSizeU.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuSizeU.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuSizeU.Name = "nuSizeU"
        Me.nuSizeU.Size = New System.Drawing.Size(66, 20)
        Me.nuSizeU.TabIndex = 15
        Me.nuSizeU.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "V:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(73, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "U:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(114, 106)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Position"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(72, 76)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(37, 17)
        Me.RadioButton4.TabIndex = 7
        Me.RadioButton4.Text = "64"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(72, 56)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(37, 17)
        Me.RadioButton3.TabIndex = 6
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "16"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(72, 36)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(31, 17)
        Me.RadioButton2.TabIndex = 5
        Me.RadioButton2.Text = "4"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(72, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(31, 17)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.Text = "1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(4, 45)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(31, 23)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "U-"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(35, 45)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(31, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "U+"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(19, 68)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(31, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "V-"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(20, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "V+"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(404, 226)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Misc"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lbMeshSize)
        Me.GroupBox10.Controls.Add(Me.lbMeshels)
        Me.GroupBox10.Controls.Add(Me.lbStaticLights)
        Me.GroupBox10.Controls.Add(Me.lbDynamicLights)
        Me.GroupBox10.Controls.Add(Me.Label12)
        Me.GroupBox10.Controls.Add(Me.Label11)
        Me.GroupBox10.Controls.Add(Me.Label10)
        Me.GroupBox10.Controls.Add(Me.Label9)
        Me.GroupBox10.Location = New System.Drawing.Point(198, 62)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(151, 87)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Stats"
        '
        'lbMeshSize
        '
        Me.lbMeshSize.AutoSize = True
        Me.lbMeshSize.Location = New System.Drawing.Point(82, 59)
        Me.lbMeshSize.Name = "lbMeshSize"
        Me.lbMeshSize.Size = New System.Drawing.Size(16, 13)
        Me.lbMeshSize.TabIndex = 2
        Me.lbMeshSize.Text = "---"
        '
        'lbMeshels
        '
        Me.lbMeshels.AutoSize = True
        Me.lbMeshels.Location = New System.Drawing.Point(82, 46)
        Me.lbMeshels.Name = "lbMeshels"
        Me.lbMeshels.Size = New System.Drawing.Size(16, 13)
        Me.lbMeshels.TabIndex = 2
        Me.lbMeshels.Text = "---"
        '
        'lbStaticLights
        '
        Me.lbStaticLights.AutoSize = True
        Me.lbStaticLights.Location = New System.Drawing.Point(82, 32)
        Me.lbStaticLights.Name = "lbStaticLights"
        Me.lbStaticLights.Size = New System.Drawing.Size(16, 13)
        Me.lbStaticLights.TabIndex = 2
        Me.lbStaticLights.Text = "---"
        '
        'lbDynamicLights
        '
        Me.lbDynamicLights.AutoSize = True
        Me.lbDynamicLights.Location = New System.Drawing.Point(82, 19)
        Me.lbDynamicLights.Name = "lbDynamicLights"
        Me.lbDynamicLights.Size = New System.Drawing.Size(16, 13)
        Me.lbDynamicLights.TabIndex = 2
        Me.lbDynamicLights.Text = "---"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Static lights:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(28, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Mesh size:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(36, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Meshels:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Dynamic lights:"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.btnCutawayShowSelected)
        Me.GroupBox9.Controls.Add(Me.btnCutawayHideSelected)
        Me.GroupBox9.Controls.Add(Me.btnCutawayShowAll)
        Me.GroupBox9.Controls.Add(Me.btnCutawayHideAll)
        Me.GroupBox9.Location = New System.Drawing.Point(3, 90)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(189, 72)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Cutaway zones"
        '
        'btnCutawayShowSelected
        '
        Me.btnCutawayShowSelected.Location = New System.Drawing.Point(93, 41)
        Me.btnCutawayShowSelected.Name = "btnCutawayShowSelected"
        Me.btnCutawayShowSelected.Size = New System.Drawing.Size(86, 21)
        Me.btnCutawayShowSelected.TabIndex = 0
        Me.btnCutawayShowSelected.Text = "Show selected"
        Me.btnCutawayShowSelected.UseVisualStyleBackColor = True
        '
        'btnCutawayHideSelected
        '
        Me.btnCutawayHideSelected.Location = New System.Drawing.Point(6, 41)
        Me.btnCutawayHideSelected.Name = "btnCutawayHideSelected"
        Me.btnCutawayHideSelected.Size = New System.Drawing.Size(86, 21)
        Me.btnCutawayHideSelected.TabIndex = 0
        Me.btnCutawayHideSelected.Text = "Hide selected"
        Me.btnCutawayHideSelected.UseVisualStyleBackColor = True
        '
        'btnCutawayShowAll
        '
        Me.btnCutawayShowAll.Location = New System.Drawing.Point(93, 19)
        Me.btnCutawayShowAll.Name = "btnCutawayShowAll"
        Me.btnCutawayShowAll.Size = New System.Drawing.Size(86, 21)
        Me.btnCutawayShowAll.TabIndex = 0
        Me.btnCutawayShowAll.Text = "Show all"
        Me.btnCutawayShowAll.UseVisualStyleBackColor = True
        '
        'btnCutawayHideAll
        '
        Me.btnCutawayHideAll.Location = New System.Drawing.Point(6, 19)
        Me.btnCutawayHideAll.Name = "btnCutawayHideAll"
        Me.btnCutawayHideAll.Size = New System.Drawing.Size(86, 21)
        Me.btnCutawayHideAll.TabIndex = 0
        Me.btnCutawayHideAll.Text = "Hide all"
        Me.btnCutawayHideAll.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.btnItemSet)
        Me.GroupBox8.Controls.Add(Me.tbItemName)
        Me.GroupBox8.Location = New System.Drawing.Point(192, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(157, 50)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Item name"
        '
        'btnItemSet
        '
        Me.btnItemSet.Location = New System.Drawing.Point(112, 19)
        Me.btnItemSet.Name = "btnItemSet"
        Me.btnItemSet.Size = New System.Drawing.Size(37, 23)
        Me.btnItemSet.TabIndex = 1
        Me.btnItemSet.Text = "Set"
        Me.btnItemSet.UseVisualStyleBackColor = True
        '
        'tbItemName
        '
        Me.tbItemName.Location = New System.Drawing.Point(6, 21)
        Me.tbItemName.Name = "tbItemName"
        Me.tbItemName.Size = New System.Drawing.Size(100, 20)
        Me.tbItemName.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnTexApplyCurrent)
        Me.GroupBox4.Controls.Add(Me.tbTexApply)
        Me.GroupBox4.Controls.Add(Me.btnTexApply)
        Me.GroupBox4.Controls.Add(Me.btnTexReset)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(181, 78)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Apply texture"
        '
        'btnTexApplyCurrent
        '
        Me.btnTexApplyCurrent.Location = New System.Drawing.Point(6, 19)
        Me.btnTexApplyCurrent.Name = "btnTexApplyCurrent"
        Me.btnTexApplyCurrent.Size = New System.Drawing.Size(63, 23)
        Me.btnTexApplyCurrent.TabIndex = 0
        Me.btnTexApplyCurrent.Text = "Current"
        Me.btnTexApplyCurrent.UseVisualStyleBackColor = True
        '
        'tbTexApply
        '
        Me.tbTexApply.Location = New System.Drawing.Point(61, 50)
        Me.tbTexApply.Name = "tbTexApply"
        Me.tbTexApply.Size = New System.Drawing.Size(100, 20)
        Me.tbTexApply.TabIndex = 1
        '
        'btnTexApply
        '
        Me.btnTexApply.Location = New System.Drawing.Point(6, 48)
        Me.btnTexApply.Name = "btnTexApply"
        Me.btnTexApply.Size = New System.Drawing.Size(47, 23)
        Me.btnTexApply.TabIndex = 0
        Me.btnTexApply.Text = "Other:"
        Me.btnTexApply.UseVisualStyleBackColor = True
        '
        'btnTexReset
        '
        Me.btnTexReset.Location = New System.Drawing.Point(75, 19)
        Me.btnTexReset.Name = "btnTexReset"
        Me.btnTexReset.Size = New System.Drawing.Size(63, 23)
        Me.btnTexReset.TabIndex = 0
        Me.btnTexReset.Text = "None"
        Me.btnTexReset.UseVisualStyleBackColor = True
        '
        'PolyWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 252)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "PolyWindow"
        Me.Text = "Surface properties"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuSkewVU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuSkewUV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.nuWallColumnTexels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nuSizeV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuSizeU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents clbFlags As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnResetAll As System.Windows.Forms.Button
    Friend WithEvents btnAlignToFloor As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents tbTexApply As System.Windows.Forms.TextBox
    Friend WithEvents btnTexApply As System.Windows.Forms.Button
    Friend WithEvents btnTexReset As System.Windows.Forms.Button
    Friend WithEvents btnTexApplyCurrent As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbFlagNames226f As System.Windows.Forms.RadioButton
    Friend WithEvents rbFlagNames082 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRotMinus45 As System.Windows.Forms.Button
    Friend WithEvents btnRotPlus45 As System.Windows.Forms.Button
    Friend WithEvents btnRotMinus90 As System.Windows.Forms.Button
    Friend WithEvents btnRotPlus90 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btnMirrorV As System.Windows.Forms.Button
    Friend WithEvents btnMirrorU As System.Windows.Forms.Button
    Friend WithEvents btnSizeSetAdvanced As System.Windows.Forms.Button
    Friend WithEvents btnSizeSetSimple As System.Windows.Forms.Button
    Friend WithEvents cbSizeRelative As System.Windows.Forms.CheckBox
    Friend WithEvents cmbSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nuSizeV As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuSizeU As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnSkewSet As System.Windows.Forms.Button
    Friend WithEvents nuSkewVU As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents nuSkewUV As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnItemSet As System.Windows.Forms.Button
    Friend WithEvents tbItemName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCutawayShowSelected As System.Windows.Forms.Button
    Friend WithEvents btnCutawayHideSelected As System.Windows.Forms.Button
    Friend WithEvents btnCutawayShowAll As System.Windows.Forms.Button
    Friend WithEvents btnCutawayHideAll As System.Windows.Forms.Button
    Friend WithEvents btnRotBigDiagonal As System.Windows.Forms.Button
    Friend WithEvents btnRotSmallDiagonal As System.Windows.Forms.Button
    Friend WithEvents btnResetPan As System.Windows.Forms.Button
    Friend WithEvents btnOneTile As System.Windows.Forms.Button
    Friend WithEvents btnWallPan As System.Windows.Forms.Button
    Friend WithEvents btnWallDirection As System.Windows.Forms.Button
    Friend WithEvents btnUnalign As System.Windows.Forms.Button
    Friend WithEvents btnWallColumn As System.Windows.Forms.Button
    Friend WithEvents nuWallColumnTexels As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbFlagNamesU95 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents lbMeshSize As System.Windows.Forms.Label
    Friend WithEvents lbMeshels As System.Windows.Forms.Label
    Friend WithEvents lbStaticLights As System.Windows.Forms.Label
    Friend WithEvents lbDynamicLights As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label

End Class
