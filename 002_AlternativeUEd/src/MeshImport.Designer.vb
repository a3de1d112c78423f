<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MeshImport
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbAnivfile = New System.Windows.Forms.TextBox
        Me.tbDatafile = New System.Windows.Forms.TextBox
        Me.btnAnivfile = New System.Windows.Forms.Button
        Me.btnDatafile = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbMeshName = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.nuRoll = New System.Windows.Forms.NumericUpDown
        Me.nuOriginZ = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.nuYaw = New System.Windows.Forms.NumericUpDown
        Me.nuOriginY = New System.Windows.Forms.NumericUpDown
        Me.nuPitch = New System.Windows.Forms.NumericUpDown
        Me.nuOriginX = New System.Windows.Forms.NumericUpDown
        Me.dgvAnimations = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvTextures = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.nuOr = New System.Windows.Forms.NumericUpDown
        Me.Label18 = New System.Windows.Forms.Label
        Me.nuAnd = New System.Windows.Forms.NumericUpDown
        Me.nuScaleZ = New System.Windows.Forms.NumericUpDown
        Me.nuScaleY = New System.Windows.Forms.NumericUpDown
        Me.Label14 = New System.Windows.Forms.Label
        Me.nuScaleX = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.tbMeshspriteName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.dgvNotifies = New System.Windows.Forms.DataGridView
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1.SuspendLayout()
        CType(Me.nuRoll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuOriginZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuYaw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuOriginY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuPitch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuOriginX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAnimations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTextures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nuOr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuAnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuScaleZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuScaleY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuScaleX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgvNotifies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Anivfile:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Datafile:"
        '
        'tbAnivfile
        '
        Me.tbAnivfile.Location = New System.Drawing.Point(68, 45)
        Me.tbAnivfile.Name = "tbAnivfile"
        Me.tbAnivfile.Size = New System.Drawing.Size(229, 20)
        Me.tbAnivfile.TabIndex = 1
        '
        'tbDatafile
        '
        Me.tbDatafile.Location = New System.Drawing.Point(68, 71)
        Me.tbDatafile.Name = "tbDatafile"
        Me.tbDatafile.Size = New System.Drawing.Size(229, 20)
        Me.tbDatafile.TabIndex = 1
        '
        'btnAnivfile
        '
        Me.btnAnivfile.Location = New System.Drawing.Point(303, 43)
        Me.btnAnivfile.Name = "btnAnivfile"
        Me.btnAnivfile.Size = New System.Drawing.Size(26, 23)
        Me.btnAnivfile.TabIndex = 2
        Me.btnAnivfile.Text = "..."
        Me.btnAnivfile.UseVisualStyleBackColor = True
        '
        'btnDatafile
        '
        Me.btnDatafile.Location = New System.Drawing.Point(303, 69)
        Me.btnDatafile.Name = "btnDatafile"
        Me.btnDatafile.Size = New System.Drawing.Size(26, 23)
        Me.btnDatafile.TabIndex = 2
        Me.btnDatafile.Text = "..."
        Me.btnDatafile.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(24, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Name:"
        '
        'tbMeshName
        '
        Me.tbMeshName.Location = New System.Drawing.Point(68, 19)
        Me.tbMeshName.Name = "tbMeshName"
        Me.tbMeshName.Size = New System.Drawing.Size(107, 20)
        Me.tbMeshName.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.nuRoll)
        Me.GroupBox1.Controls.Add(Me.nuOriginZ)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.nuYaw)
        Me.GroupBox1.Controls.Add(Me.nuOriginY)
        Me.GroupBox1.Controls.Add(Me.tbAnivfile)
        Me.GroupBox1.Controls.Add(Me.nuPitch)
        Me.GroupBox1.Controls.Add(Me.nuOriginX)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnDatafile)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.btnAnivfile)
        Me.GroupBox1.Controls.Add(Me.tbDatafile)
        Me.GroupBox1.Controls.Add(Me.tbMeshName)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(342, 176)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mesh"
        '
        'nuRoll
        '
        Me.nuRoll.DecimalPlaces = 6
        Me.nuRoll.Location = New System.Drawing.Point(218, 143)
        Me.nuRoll.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuRoll.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuRoll.Name = "nuRoll"
        Me.nuRoll.Size = New System.Drawing.Size(79, 20)
        Me.nuRoll.TabIndex = 5
        '
        'nuOriginZ
        '
        Me.nuOriginZ.DecimalPlaces = 6
        Me.nuOriginZ.Location = New System.Drawing.Point(87, 143)
        Me.nuOriginZ.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuOriginZ.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuOriginZ.Name = "nuOriginZ"
        Me.nuOriginZ.Size = New System.Drawing.Size(79, 20)
        Me.nuOriginZ.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(21, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Origin:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(184, 145)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 13)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Roll:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(65, 145)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Z:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(181, 126)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Yaw:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(64, 126)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Y:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(178, 107)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Pitch:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(64, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "X:"
        '
        'nuYaw
        '
        Me.nuYaw.DecimalPlaces = 6
        Me.nuYaw.Location = New System.Drawing.Point(218, 124)
        Me.nuYaw.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuYaw.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuYaw.Name = "nuYaw"
        Me.nuYaw.Size = New System.Drawing.Size(79, 20)
        Me.nuYaw.TabIndex = 5
        '
        'nuOriginY
        '
        Me.nuOriginY.DecimalPlaces = 6
        Me.nuOriginY.Location = New System.Drawing.Point(87, 124)
        Me.nuOriginY.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuOriginY.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuOriginY.Name = "nuOriginY"
        Me.nuOriginY.Size = New System.Drawing.Size(79, 20)
        Me.nuOriginY.TabIndex = 5
        '
        'nuPitch
        '
        Me.nuPitch.DecimalPlaces = 6
        Me.nuPitch.Location = New System.Drawing.Point(218, 105)
        Me.nuPitch.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuPitch.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuPitch.Name = "nuPitch"
        Me.nuPitch.Size = New System.Drawing.Size(79, 20)
        Me.nuPitch.TabIndex = 5
        '
        'nuOriginX
        '
        Me.nuOriginX.DecimalPlaces = 6
        Me.nuOriginX.Location = New System.Drawing.Point(87, 105)
        Me.nuOriginX.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuOriginX.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuOriginX.Name = "nuOriginX"
        Me.nuOriginX.Size = New System.Drawing.Size(79, 20)
        Me.nuOriginX.TabIndex = 5
        '
        'dgvAnimations
        '
        Me.dgvAnimations.AllowUserToResizeRows = False
        Me.dgvAnimations.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvAnimations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAnimations.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.dgvAnimations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAnimations.Location = New System.Drawing.Point(3, 3)
        Me.dgvAnimations.MultiSelect = False
        Me.dgvAnimations.Name = "dgvAnimations"
        Me.dgvAnimations.RowHeadersWidth = 25
        Me.dgvAnimations.Size = New System.Drawing.Size(328, 163)
        Me.dgvAnimations.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.HeaderText = "Name"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Start frame"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 90
        '
        'Column3
        '
        Me.Column3.HeaderText = "Num frames"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 90
        '
        'dgvTextures
        '
        Me.dgvTextures.AllowUserToResizeRows = False
        Me.dgvTextures.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvTextures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTextures.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
        Me.dgvTextures.Location = New System.Drawing.Point(5, 153)
        Me.dgvTextures.MultiSelect = False
        Me.dgvTextures.Name = "dgvTextures"
        Me.dgvTextures.Size = New System.Drawing.Size(202, 189)
        Me.dgvTextures.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Slot"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 90
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Textures:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.nuOr)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.nuAnd)
        Me.GroupBox2.Controls.Add(Me.nuScaleZ)
        Me.GroupBox2.Controls.Add(Me.nuScaleY)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.nuScaleX)
        Me.GroupBox2.Controls.Add(Me.dgvTextures)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.tbMeshspriteName)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(360, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(212, 348)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Meshmap/sprite"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(107, 111)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Or:"
        '
        'nuOr
        '
        Me.nuOr.Location = New System.Drawing.Point(134, 109)
        Me.nuOr.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nuOr.Name = "nuOr"
        Me.nuOr.Size = New System.Drawing.Size(55, 20)
        Me.nuOr.TabIndex = 8
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 111)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "And:"
        '
        'nuAnd
        '
        Me.nuAnd.Location = New System.Drawing.Point(47, 109)
        Me.nuAnd.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nuAnd.Name = "nuAnd"
        Me.nuAnd.Size = New System.Drawing.Size(55, 20)
        Me.nuAnd.TabIndex = 6
        Me.nuAnd.Value = New Decimal(New Integer() {65535, 0, 0, 0})
        '
        'nuScaleZ
        '
        Me.nuScaleZ.DecimalPlaces = 6
        Me.nuScaleZ.Location = New System.Drawing.Point(77, 84)
        Me.nuScaleZ.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuScaleZ.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuScaleZ.Name = "nuScaleZ"
        Me.nuScaleZ.Size = New System.Drawing.Size(79, 20)
        Me.nuScaleZ.TabIndex = 5
        Me.nuScaleZ.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'nuScaleY
        '
        Me.nuScaleY.DecimalPlaces = 6
        Me.nuScaleY.Location = New System.Drawing.Point(77, 65)
        Me.nuScaleY.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuScaleY.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuScaleY.Name = "nuScaleY"
        Me.nuScaleY.Size = New System.Drawing.Size(79, 20)
        Me.nuScaleY.TabIndex = 5
        Me.nuScaleY.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(55, 86)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Z:"
        '
        'nuScaleX
        '
        Me.nuScaleX.DecimalPlaces = 6
        Me.nuScaleX.Location = New System.Drawing.Point(77, 46)
        Me.nuScaleX.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nuScaleX.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.nuScaleX.Name = "nuScaleX"
        Me.nuScaleX.Size = New System.Drawing.Size(79, 20)
        Me.nuScaleX.TabIndex = 5
        Me.nuScaleX.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(54, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Y:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Scale:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(54, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(17, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "X:"
        '
        'tbMeshspriteName
        '
        Me.tbMeshspriteName.Location = New System.Drawing.Point(56, 19)
        Me.tbMeshspriteName.Name = "tbMeshspriteName"
        Me.tbMeshspriteName.Size = New System.Drawing.Size(107, 20)
        Me.tbMeshspriteName.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Name:"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(489, 366)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(9, 194)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(342, 195)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgvAnimations)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(334, 169)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Animations"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dgvNotifies)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(334, 169)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Notifies"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dgvNotifies
        '
        Me.dgvNotifies.AllowUserToResizeRows = False
        Me.dgvNotifies.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvNotifies.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvNotifies.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column4, Me.Column5, Me.Column6})
        Me.dgvNotifies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvNotifies.Location = New System.Drawing.Point(3, 3)
        Me.dgvNotifies.MultiSelect = False
        Me.dgvNotifies.Name = "dgvNotifies"
        Me.dgvNotifies.RowHeadersWidth = 25
        Me.dgvNotifies.Size = New System.Drawing.Size(328, 163)
        Me.dgvNotifies.TabIndex = 1
        '
        'Column4
        '
        Me.Column4.HeaderText = "Sequence"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Time"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 50
        '
        'Column6
        '
        Me.Column6.HeaderText = "Function"
        Me.Column6.Name = "Column6"
        '
        'MeshImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 398)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MeshImport"
        Me.Text = "Mesh import"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nuRoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuOriginZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuYaw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuOriginY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuPitch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuOriginX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAnimations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTextures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nuOr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuAnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuScaleZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuScaleY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuScaleX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgvNotifies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbAnivfile As System.Windows.Forms.TextBox
    Friend WithEvents tbDatafile As System.Windows.Forms.TextBox
    Friend WithEvents btnAnivfile As System.Windows.Forms.Button
    Friend WithEvents btnDatafile As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbMeshName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents nuRoll As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuOriginZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents nuYaw As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuOriginY As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuPitch As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuOriginX As System.Windows.Forms.NumericUpDown
    Friend WithEvents dgvAnimations As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvTextures As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents nuScaleZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuScaleY As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents nuScaleX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents tbMeshspriteName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents nuAnd As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents nuOr As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgvNotifies As System.Windows.Forms.DataGridView
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
