<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditorOptions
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
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbPlayArgPostfix = New System.Windows.Forms.TextBox
        Me.tbPlayArgPrefix = New System.Windows.Forms.TextBox
        Me.tbPlayPath = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbU95Mode = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cbAskSave = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbCheckBrushBuilders = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.nuBackupTimeMinutes = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbBackups = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbStartupLogHide = New System.Windows.Forms.RadioButton
        Me.rbStartupLogMinimize = New System.Windows.Forms.RadioButton
        Me.rbStartupLogShow = New System.Windows.Forms.RadioButton
        Me.cbStartupLastMap = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.cbEditRtClickMenu = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbEditActorCameraMoveOnActorSelect = New System.Windows.Forms.CheckBox
        Me.cbEditCameraMoveOnBrushBuild = New System.Windows.Forms.CheckBox
        Me.cbEditActorAddOnClassSelect = New System.Windows.Forms.CheckBox
        Me.cbEditDeselectActorsOnSurfSelect = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.nuBackupTimeMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(411, 254)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.cbU95Mode)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(403, 228)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Compatibility"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton10)
        Me.GroupBox6.Controls.Add(Me.RadioButton9)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 81)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(140, 46)
        Me.GroupBox6.TabIndex = 9
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Music browser mode"
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(64, 19)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(37, 17)
        Me.RadioButton10.TabIndex = 0
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Tag = "setting:musicbr=99"
        Me.RadioButton10.Text = "99"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton9.TabIndex = 0
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Tag = "setting:musicbr=0.867"
        Me.RadioButton9.Text = "0.867"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton8)
        Me.GroupBox5.Controls.Add(Me.RadioButton7)
        Me.GroupBox5.Controls.Add(Me.RadioButton6)
        Me.GroupBox5.Location = New System.Drawing.Point(174, 29)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(223, 46)
        Me.GroupBox5.TabIndex = 8
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Texture browser mode"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(126, 19)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(73, 17)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Tag = "setting:texbr=packages"
        Me.RadioButton8.Text = "Packages"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(74, 19)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton7.TabIndex = 0
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Tag = "setting:texbr=sets"
        Me.RadioButton7.Text = "Sets"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton6.TabIndex = 0
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Tag = "setting:texbr=families"
        Me.RadioButton6.Text = "Families"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton5)
        Me.GroupBox4.Controls.Add(Me.RadioButton4)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(162, 46)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sound browser mode"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(74, 19)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(73, 17)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Tag = "setting:soundbr=packages"
        Me.RadioButton5.Text = "Packages"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(62, 17)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Tag = "setting:soundbr=families"
        Me.RadioButton4.Text = "Families"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.tbPlayArgPostfix)
        Me.GroupBox3.Controls.Add(Me.tbPlayArgPrefix)
        Me.GroupBox3.Controls.Add(Me.tbPlayPath)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 133)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(391, 91)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Playing map"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Argument postfix:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Argument prefix:"
        '
        'tbPlayArgPostfix
        '
        Me.tbPlayArgPostfix.Location = New System.Drawing.Point(97, 64)
        Me.tbPlayArgPostfix.Name = "tbPlayArgPostfix"
        Me.tbPlayArgPostfix.Size = New System.Drawing.Size(288, 20)
        Me.tbPlayArgPostfix.TabIndex = 1
        Me.tbPlayArgPostfix.Tag = "setting:playmap postarg"
        '
        'tbPlayArgPrefix
        '
        Me.tbPlayArgPrefix.Location = New System.Drawing.Point(97, 41)
        Me.tbPlayArgPrefix.Name = "tbPlayArgPrefix"
        Me.tbPlayArgPrefix.Size = New System.Drawing.Size(288, 20)
        Me.tbPlayArgPrefix.TabIndex = 1
        Me.tbPlayArgPrefix.Tag = "setting:playmap prearg"
        '
        'tbPlayPath
        '
        Me.tbPlayPath.Location = New System.Drawing.Point(97, 19)
        Me.tbPlayPath.Name = "tbPlayPath"
        Me.tbPlayPath.Size = New System.Drawing.Size(288, 20)
        Me.tbPlayPath.TabIndex = 1
        Me.tbPlayPath.Tag = "setting:playmap path"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Unreal.exe path:"
        '
        'cbU95Mode
        '
        Me.cbU95Mode.AutoSize = True
        Me.cbU95Mode.Location = New System.Drawing.Point(6, 6)
        Me.cbU95Mode.Name = "cbU95Mode"
        Me.cbU95Mode.Size = New System.Drawing.Size(101, 17)
        Me.cbU95Mode.TabIndex = 5
        Me.cbU95Mode.Tag = "setting:compat u95"
        Me.cbU95Mode.Text = "Unreal 95 mode"
        Me.ToolTip1.SetToolTip(Me.cbU95Mode, "- Changes CAMERA OPEN to CAMERA NEW" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Uses U95 T3D syntax in brushbuilders" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Replaces texture browser with a primitive U95 " & _
                "texture browser" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Enables U95-specific tools")
        Me.cbU95Mode.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cbAskSave)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.cbCheckBrushBuilders)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.nuBackupTimeMinutes)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.cbBackups)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(403, 228)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Safety"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cbAskSave
        '
        Me.cbAskSave.AutoSize = True
        Me.cbAskSave.Location = New System.Drawing.Point(6, 78)
        Me.cbAskSave.Name = "cbAskSave"
        Me.cbAskSave.Size = New System.Drawing.Size(166, 17)
        Me.cbAskSave.TabIndex = 6
        Me.cbAskSave.Tag = "setting:asksave"
        Me.cbAskSave.Text = "Show ""Save changes"" dialog"
        Me.cbAskSave.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(161, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "These options prevent data loss."
        '
        'cbCheckBrushBuilders
        '
        Me.cbCheckBrushBuilders.AutoSize = True
        Me.cbCheckBrushBuilders.Checked = True
        Me.cbCheckBrushBuilders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbCheckBrushBuilders.Location = New System.Drawing.Point(6, 55)
        Me.cbCheckBrushBuilders.Name = "cbCheckBrushBuilders"
        Me.cbCheckBrushBuilders.Size = New System.Drawing.Size(206, 17)
        Me.cbCheckBrushBuilders.TabIndex = 4
        Me.cbCheckBrushBuilders.Tag = "setting:checkbrush"
        Me.cbCheckBrushBuilders.Text = "Check BrushBuilders for (simple) errors"
        Me.cbCheckBrushBuilders.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(92, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "minutes"
        '
        'nuBackupTimeMinutes
        '
        Me.nuBackupTimeMinutes.Location = New System.Drawing.Point(43, 29)
        Me.nuBackupTimeMinutes.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nuBackupTimeMinutes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nuBackupTimeMinutes.Name = "nuBackupTimeMinutes"
        Me.nuBackupTimeMinutes.Size = New System.Drawing.Size(43, 20)
        Me.nuBackupTimeMinutes.TabIndex = 2
        Me.nuBackupTimeMinutes.Tag = "setting:backups timeminutes"
        Me.nuBackupTimeMinutes.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Every"
        '
        'cbBackups
        '
        Me.cbBackups.AutoSize = True
        Me.cbBackups.Location = New System.Drawing.Point(6, 6)
        Me.cbBackups.Name = "cbBackups"
        Me.cbBackups.Size = New System.Drawing.Size(97, 17)
        Me.cbBackups.TabIndex = 0
        Me.cbBackups.Tag = "setting:backups"
        Me.cbBackups.Text = "Make backups"
        Me.cbBackups.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.cbStartupLastMap)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(403, 228)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Startup"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 78)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(191, 48)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Viewports"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(115, 19)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Tag = "setting:viewports=four"
        Me.RadioButton3.Text = "Four"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(64, 19)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Tag = "setting:viewports=one"
        Me.RadioButton2.Text = "One"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(51, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Tag = "setting:viewports=none"
        Me.RadioButton1.Text = "None"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(314, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "These settings control actions which will be performed on startup."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbStartupLogHide)
        Me.GroupBox1.Controls.Add(Me.rbStartupLogMinimize)
        Me.GroupBox1.Controls.Add(Me.rbStartupLogShow)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(191, 43)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Log window"
        '
        'rbStartupLogHide
        '
        Me.rbStartupLogHide.AutoSize = True
        Me.rbStartupLogHide.Location = New System.Drawing.Point(135, 19)
        Me.rbStartupLogHide.Name = "rbStartupLogHide"
        Me.rbStartupLogHide.Size = New System.Drawing.Size(47, 17)
        Me.rbStartupLogHide.TabIndex = 0
        Me.rbStartupLogHide.Tag = "setting:startup log=hide"
        Me.rbStartupLogHide.Text = "Hide"
        Me.rbStartupLogHide.UseVisualStyleBackColor = True
        '
        'rbStartupLogMinimize
        '
        Me.rbStartupLogMinimize.AutoSize = True
        Me.rbStartupLogMinimize.Checked = True
        Me.rbStartupLogMinimize.Location = New System.Drawing.Point(64, 19)
        Me.rbStartupLogMinimize.Name = "rbStartupLogMinimize"
        Me.rbStartupLogMinimize.Size = New System.Drawing.Size(65, 17)
        Me.rbStartupLogMinimize.TabIndex = 0
        Me.rbStartupLogMinimize.TabStop = True
        Me.rbStartupLogMinimize.Tag = "setting:startup log=minimize"
        Me.rbStartupLogMinimize.Text = "Minimize"
        Me.rbStartupLogMinimize.UseVisualStyleBackColor = True
        '
        'rbStartupLogShow
        '
        Me.rbStartupLogShow.AutoSize = True
        Me.rbStartupLogShow.Location = New System.Drawing.Point(6, 19)
        Me.rbStartupLogShow.Name = "rbStartupLogShow"
        Me.rbStartupLogShow.Size = New System.Drawing.Size(52, 17)
        Me.rbStartupLogShow.TabIndex = 0
        Me.rbStartupLogShow.Tag = "setting:startup log=show"
        Me.rbStartupLogShow.Text = "Show"
        Me.rbStartupLogShow.UseVisualStyleBackColor = True
        '
        'cbStartupLastMap
        '
        Me.cbStartupLastMap.AutoSize = True
        Me.cbStartupLastMap.Location = New System.Drawing.Point(6, 6)
        Me.cbStartupLastMap.Name = "cbStartupLastMap"
        Me.cbStartupLastMap.Size = New System.Drawing.Size(92, 17)
        Me.cbStartupLastMap.TabIndex = 0
        Me.cbStartupLastMap.Tag = "setting:startup lastmap"
        Me.cbStartupLastMap.Text = "Load last map"
        Me.ToolTip1.SetToolTip(Me.cbStartupLastMap, "Disable before changing registered Unreal version. Otherwise it will crash," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "because different Unreal versions" & _
                " use different map file formats.")
        Me.cbStartupLastMap.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cbEditRtClickMenu)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Controls.Add(Me.cbEditActorCameraMoveOnActorSelect)
        Me.TabPage4.Controls.Add(Me.cbEditCameraMoveOnBrushBuild)
        Me.TabPage4.Controls.Add(Me.cbEditActorAddOnClassSelect)
        Me.TabPage4.Controls.Add(Me.cbEditDeselectActorsOnSurfSelect)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(403, 228)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Editing"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cbEditRtClickMenu
        '
        Me.cbEditRtClickMenu.AutoSize = True
        Me.cbEditRtClickMenu.Location = New System.Drawing.Point(6, 6)
        Me.cbEditRtClickMenu.Name = "cbEditRtClickMenu"
        Me.cbEditRtClickMenu.Size = New System.Drawing.Size(136, 17)
        Me.cbEditRtClickMenu.TabIndex = 5
        Me.cbEditRtClickMenu.Tag = "setting:editing rtclick menu"
        Me.cbEditRtClickMenu.Text = "Enable right-click menu"
        Me.ToolTip1.SetToolTip(Me.cbEditRtClickMenu, "There is one problem: to close menu, you must click on Main Window, not Camera Win" & _
                "dow.")
        Me.cbEditRtClickMenu.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(391, 30)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "These options are intended to make editing faster by auto switching modes when ne" & _
            "cessary."
        '
        'cbEditActorCameraMoveOnActorSelect
        '
        Me.cbEditActorCameraMoveOnActorSelect.AutoSize = True
        Me.cbEditActorCameraMoveOnActorSelect.Location = New System.Drawing.Point(6, 98)
        Me.cbEditActorCameraMoveOnActorSelect.Name = "cbEditActorCameraMoveOnActorSelect"
        Me.cbEditActorCameraMoveOnActorSelect.Size = New System.Drawing.Size(258, 30)
        Me.cbEditActorCameraMoveOnActorSelect.TabIndex = 3
        Me.cbEditActorCameraMoveOnActorSelect.Tag = "setting:editing actormove cameramove on actorselection"
        Me.cbEditActorCameraMoveOnActorSelect.Text = "MODE ACTORMOVE when actor is selected," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MODE CAMERAMOVE when actor is deselected"
        Me.cbEditActorCameraMoveOnActorSelect.UseVisualStyleBackColor = True
        '
        'cbEditCameraMoveOnBrushBuild
        '
        Me.cbEditCameraMoveOnBrushBuild.AutoSize = True
        Me.cbEditCameraMoveOnBrushBuild.Location = New System.Drawing.Point(6, 75)
        Me.cbEditCameraMoveOnBrushBuild.Name = "cbEditCameraMoveOnBrushBuild"
        Me.cbEditCameraMoveOnBrushBuild.Size = New System.Drawing.Size(206, 17)
        Me.cbEditCameraMoveOnBrushBuild.TabIndex = 2
        Me.cbEditCameraMoveOnBrushBuild.Tag = "setting:editing cameramove on brushbuild"
        Me.cbEditCameraMoveOnBrushBuild.Text = "MODE CAMERAMOVE on brush build"
        Me.cbEditCameraMoveOnBrushBuild.UseVisualStyleBackColor = True
        '
        'cbEditActorAddOnClassSelect
        '
        Me.cbEditActorAddOnClassSelect.AutoSize = True
        Me.cbEditActorAddOnClassSelect.Location = New System.Drawing.Point(6, 52)
        Me.cbEditActorAddOnClassSelect.Name = "cbEditActorAddOnClassSelect"
        Me.cbEditActorAddOnClassSelect.Size = New System.Drawing.Size(208, 17)
        Me.cbEditActorAddOnClassSelect.TabIndex = 1
        Me.cbEditActorAddOnClassSelect.Tag = "setting:editing actoradd on classselection"
        Me.cbEditActorAddOnClassSelect.Text = "MODE ACTORADD on class selection"
        Me.cbEditActorAddOnClassSelect.UseVisualStyleBackColor = True
        '
        'cbEditDeselectActorsOnSurfSelect
        '
        Me.cbEditDeselectActorsOnSurfSelect.AutoSize = True
        Me.cbEditDeselectActorsOnSurfSelect.Location = New System.Drawing.Point(6, 29)
        Me.cbEditDeselectActorsOnSurfSelect.Name = "cbEditDeselectActorsOnSurfSelect"
        Me.cbEditDeselectActorsOnSurfSelect.Size = New System.Drawing.Size(198, 17)
        Me.cbEditDeselectActorsOnSurfSelect.TabIndex = 0
        Me.cbEditDeselectActorsOnSurfSelect.Tag = "setting:editing deselect actors on polyselect"
        Me.cbEditDeselectActorsOnSurfSelect.Text = "Deselect actors on surface selection"
        Me.cbEditDeselectActorsOnSurfSelect.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton13)
        Me.GroupBox7.Controls.Add(Me.RadioButton12)
        Me.GroupBox7.Controls.Add(Me.RadioButton11)
        Me.GroupBox7.Location = New System.Drawing.Point(151, 81)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(246, 46)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Resource browser mode"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(6, 19)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton11.TabIndex = 0
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Tag = "setting:resbr=u95"
        Me.RadioButton11.Text = "U95"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(57, 19)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Tag = "setting:resbr=0.86"
        Me.RadioButton12.Text = "0.86"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(109, 19)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton13.TabIndex = 0
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Tag = "setting:resbr=u98"
        Me.RadioButton13.Text = "U98"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'EditorOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 260)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EditorOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Editor options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.nuBackupTimeMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cbStartupLastMap As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbStartupLogShow As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nuBackupTimeMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbBackups As System.Windows.Forms.CheckBox
    Friend WithEvents rbStartupLogHide As System.Windows.Forms.RadioButton
    Friend WithEvents rbStartupLogMinimize As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents cbEditDeselectActorsOnSurfSelect As System.Windows.Forms.CheckBox
    Friend WithEvents cbEditCameraMoveOnBrushBuild As System.Windows.Forms.CheckBox
    Friend WithEvents cbEditActorAddOnClassSelect As System.Windows.Forms.CheckBox
    Friend WithEvents cbEditActorCameraMoveOnActorSelect As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbCheckBrushBuilders As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cbEditRtClickMenu As System.Windows.Forms.CheckBox
    Friend WithEvents cbU95Mode As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbPlayArgPostfix As System.Windows.Forms.TextBox
    Friend WithEvents tbPlayArgPrefix As System.Windows.Forms.TextBox
    Friend WithEvents tbPlayPath As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbAskSave As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
End Class
