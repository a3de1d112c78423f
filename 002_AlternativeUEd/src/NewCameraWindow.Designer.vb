<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewCameraWindow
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.cbSize = New System.Windows.Forms.CheckBox
        Me.nuFlags = New System.Windows.Forms.NumericUpDown
        Me.cbFlags = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.nuMisc1 = New System.Windows.Forms.NumericUpDown
        Me.cbMisc1 = New System.Windows.Forms.CheckBox
        Me.cbMisc2 = New System.Windows.Forms.CheckBox
        Me.nuMisc2 = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbRen = New System.Windows.Forms.CheckBox
        Me.nuRen = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.nuCameraWidth = New System.Windows.Forms.NumericUpDown
        Me.nuCameraHeight = New System.Windows.Forms.NumericUpDown
        Me.cbOtherParams = New System.Windows.Forms.CheckBox
        Me.tbOtherParams = New System.Windows.Forms.TextBox
        Me.btnOpenCamera = New System.Windows.Forms.Button
        Me.btnCloseAllCameras = New System.Windows.Forms.Button
        Me.cbName = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbName = New System.Windows.Forms.TextBox
        Me.btnFlags = New System.Windows.Forms.Button
        Me.btnRen = New System.Windows.Forms.Button
        CType(Me.nuFlags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuMisc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuMisc2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuRen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuCameraWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuCameraHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Size:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(122, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(12, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "x"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Flags:"
        '
        'cbSize
        '
        Me.cbSize.AutoSize = True
        Me.cbSize.Checked = True
        Me.cbSize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSize.Location = New System.Drawing.Point(10, 15)
        Me.cbSize.Name = "cbSize"
        Me.cbSize.Size = New System.Drawing.Size(15, 14)
        Me.cbSize.TabIndex = 4
        Me.cbSize.UseVisualStyleBackColor = True
        '
        'nuFlags
        '
        Me.nuFlags.Location = New System.Drawing.Point(75, 38)
        Me.nuFlags.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.nuFlags.Minimum = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.nuFlags.Name = "nuFlags"
        Me.nuFlags.Size = New System.Drawing.Size(120, 20)
        Me.nuFlags.TabIndex = 5
        '
        'cbFlags
        '
        Me.cbFlags.AutoSize = True
        Me.cbFlags.Location = New System.Drawing.Point(10, 40)
        Me.cbFlags.Name = "cbFlags"
        Me.cbFlags.Size = New System.Drawing.Size(15, 14)
        Me.cbFlags.TabIndex = 4
        Me.cbFlags.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Misc1:"
        '
        'nuMisc1
        '
        Me.nuMisc1.Location = New System.Drawing.Point(75, 64)
        Me.nuMisc1.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.nuMisc1.Minimum = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.nuMisc1.Name = "nuMisc1"
        Me.nuMisc1.Size = New System.Drawing.Size(120, 20)
        Me.nuMisc1.TabIndex = 5
        '
        'cbMisc1
        '
        Me.cbMisc1.AutoSize = True
        Me.cbMisc1.Location = New System.Drawing.Point(10, 66)
        Me.cbMisc1.Name = "cbMisc1"
        Me.cbMisc1.Size = New System.Drawing.Size(15, 14)
        Me.cbMisc1.TabIndex = 4
        Me.cbMisc1.UseVisualStyleBackColor = True
        '
        'cbMisc2
        '
        Me.cbMisc2.AutoSize = True
        Me.cbMisc2.Location = New System.Drawing.Point(10, 92)
        Me.cbMisc2.Name = "cbMisc2"
        Me.cbMisc2.Size = New System.Drawing.Size(15, 14)
        Me.cbMisc2.TabIndex = 4
        Me.cbMisc2.UseVisualStyleBackColor = True
        '
        'nuMisc2
        '
        Me.nuMisc2.Location = New System.Drawing.Point(75, 90)
        Me.nuMisc2.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.nuMisc2.Minimum = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.nuMisc2.Name = "nuMisc2"
        Me.nuMisc2.Size = New System.Drawing.Size(120, 20)
        Me.nuMisc2.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(31, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Misc2:"
        '
        'cbRen
        '
        Me.cbRen.AutoSize = True
        Me.cbRen.Location = New System.Drawing.Point(10, 118)
        Me.cbRen.Name = "cbRen"
        Me.cbRen.Size = New System.Drawing.Size(15, 14)
        Me.cbRen.TabIndex = 4
        Me.cbRen.UseVisualStyleBackColor = True
        '
        'nuRen
        '
        Me.nuRen.Location = New System.Drawing.Point(75, 116)
        Me.nuRen.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.nuRen.Minimum = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.nuRen.Name = "nuRen"
        Me.nuRen.Size = New System.Drawing.Size(120, 20)
        Me.nuRen.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Ren:"
        '
        'nuCameraWidth
        '
        Me.nuCameraWidth.Location = New System.Drawing.Point(60, 12)
        Me.nuCameraWidth.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.nuCameraWidth.Minimum = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.nuCameraWidth.Name = "nuCameraWidth"
        Me.nuCameraWidth.Size = New System.Drawing.Size(60, 20)
        Me.nuCameraWidth.TabIndex = 5
        Me.nuCameraWidth.Value = New Decimal(New Integer() {640, 0, 0, 0})
        '
        'nuCameraHeight
        '
        Me.nuCameraHeight.Location = New System.Drawing.Point(135, 12)
        Me.nuCameraHeight.Maximum = New Decimal(New Integer() {-1, 0, 0, 0})
        Me.nuCameraHeight.Minimum = New Decimal(New Integer() {-2147483648, 0, 0, -2147483648})
        Me.nuCameraHeight.Name = "nuCameraHeight"
        Me.nuCameraHeight.Size = New System.Drawing.Size(60, 20)
        Me.nuCameraHeight.TabIndex = 5
        Me.nuCameraHeight.Value = New Decimal(New Integer() {480, 0, 0, 0})
        '
        'cbOtherParams
        '
        Me.cbOtherParams.AutoSize = True
        Me.cbOtherParams.Location = New System.Drawing.Point(10, 172)
        Me.cbOtherParams.Name = "cbOtherParams"
        Me.cbOtherParams.Size = New System.Drawing.Size(15, 14)
        Me.cbOtherParams.TabIndex = 4
        Me.cbOtherParams.UseVisualStyleBackColor = True
        '
        'tbOtherParams
        '
        Me.tbOtherParams.Location = New System.Drawing.Point(31, 169)
        Me.tbOtherParams.Multiline = True
        Me.tbOtherParams.Name = "tbOtherParams"
        Me.tbOtherParams.Size = New System.Drawing.Size(166, 67)
        Me.tbOtherParams.TabIndex = 7
        '
        'btnOpenCamera
        '
        Me.btnOpenCamera.Location = New System.Drawing.Point(7, 243)
        Me.btnOpenCamera.Name = "btnOpenCamera"
        Me.btnOpenCamera.Size = New System.Drawing.Size(89, 23)
        Me.btnOpenCamera.TabIndex = 8
        Me.btnOpenCamera.Text = "Open camera"
        Me.btnOpenCamera.UseVisualStyleBackColor = True
        '
        'btnCloseAllCameras
        '
        Me.btnCloseAllCameras.Location = New System.Drawing.Point(115, 243)
        Me.btnCloseAllCameras.Name = "btnCloseAllCameras"
        Me.btnCloseAllCameras.Size = New System.Drawing.Size(100, 23)
        Me.btnCloseAllCameras.TabIndex = 8
        Me.btnCloseAllCameras.Text = "Close all cameras"
        Me.btnCloseAllCameras.UseVisualStyleBackColor = True
        '
        'cbName
        '
        Me.cbName.AutoSize = True
        Me.cbName.Location = New System.Drawing.Point(10, 144)
        Me.cbName.Name = "cbName"
        Me.cbName.Size = New System.Drawing.Size(15, 14)
        Me.cbName.TabIndex = 4
        Me.cbName.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(31, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Name:"
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(75, 141)
        Me.tbName.MaxLength = 256
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(120, 20)
        Me.tbName.TabIndex = 7
        '
        'btnFlags
        '
        Me.btnFlags.Location = New System.Drawing.Point(195, 36)
        Me.btnFlags.Name = "btnFlags"
        Me.btnFlags.Size = New System.Drawing.Size(25, 23)
        Me.btnFlags.TabIndex = 9
        Me.btnFlags.Text = "..."
        Me.btnFlags.UseVisualStyleBackColor = True
        '
        'btnRen
        '
        Me.btnRen.Location = New System.Drawing.Point(195, 115)
        Me.btnRen.Name = "btnRen"
        Me.btnRen.Size = New System.Drawing.Size(25, 23)
        Me.btnRen.TabIndex = 10
        Me.btnRen.Text = "..."
        Me.btnRen.UseVisualStyleBackColor = True
        '
        'NewCameraWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(227, 272)
        Me.Controls.Add(Me.btnRen)
        Me.Controls.Add(Me.btnFlags)
        Me.Controls.Add(Me.btnCloseAllCameras)
        Me.Controls.Add(Me.btnOpenCamera)
        Me.Controls.Add(Me.tbName)
        Me.Controls.Add(Me.tbOtherParams)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.nuRen)
        Me.Controls.Add(Me.nuMisc2)
        Me.Controls.Add(Me.cbName)
        Me.Controls.Add(Me.cbOtherParams)
        Me.Controls.Add(Me.cbRen)
        Me.Controls.Add(Me.nuMisc1)
        Me.Controls.Add(Me.cbMisc2)
        Me.Controls.Add(Me.nuCameraHeight)
        Me.Controls.Add(Me.nuCameraWidth)
        Me.Controls.Add(Me.nuFlags)
        Me.Controls.Add(Me.cbMisc1)
        Me.Controls.Add(Me.cbFlags)
        Me.Controls.Add(Me.cbSize)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewCameraWindow"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "New camera options"
        CType(Me.nuFlags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuMisc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuMisc2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuRen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuCameraWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuCameraHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cbSize As System.Windows.Forms.CheckBox
    Friend WithEvents nuFlags As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbFlags As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nuMisc1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbMisc1 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMisc2 As System.Windows.Forms.CheckBox
    Friend WithEvents nuMisc2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbRen As System.Windows.Forms.CheckBox
    Friend WithEvents nuRen As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nuCameraWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuCameraHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbOtherParams As System.Windows.Forms.CheckBox
    Friend WithEvents tbOtherParams As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenCamera As System.Windows.Forms.Button
    Friend WithEvents btnCloseAllCameras As System.Windows.Forms.Button
    Friend WithEvents cbName As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents btnFlags As System.Windows.Forms.Button
    Friend WithEvents btnRen As System.Windows.Forms.Button
End Class
