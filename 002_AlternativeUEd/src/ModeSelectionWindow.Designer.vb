<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModeSelectionWindow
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 25)
        Me.Button1.TabIndex = 0
        Me.Button1.Tag = "modesetbutton"
        Me.Button1.Text = "CameraMove"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 37)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 25)
        Me.Button2.TabIndex = 0
        Me.Button2.Tag = "modesetbutton"
        Me.Button2.Text = "CameraZoom"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 68)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(92, 25)
        Me.Button3.TabIndex = 0
        Me.Button3.Tag = "modesetbutton"
        Me.Button3.Text = "BrushFree"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 93)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(92, 25)
        Me.Button4.TabIndex = 0
        Me.Button4.Tag = "modesetbutton"
        Me.Button4.Text = "BrushMove"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(12, 118)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(92, 25)
        Me.Button5.TabIndex = 0
        Me.Button5.Tag = "modesetbutton"
        Me.Button5.Text = "BrushRotate"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(12, 168)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(92, 25)
        Me.Button6.TabIndex = 0
        Me.Button6.Tag = "modesetbutton"
        Me.Button6.Text = "BrushScale"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(12, 143)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(92, 25)
        Me.Button7.TabIndex = 0
        Me.Button7.Tag = "modesetbutton"
        Me.Button7.Text = "BrushSheer"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(12, 193)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(92, 25)
        Me.Button8.TabIndex = 0
        Me.Button8.Tag = "modesetbutton"
        Me.Button8.Text = "BrushStretch"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(12, 218)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(92, 25)
        Me.Button9.TabIndex = 0
        Me.Button9.Tag = "modesetbutton"
        Me.Button9.Text = "BrushSnap"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(110, 93)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(92, 25)
        Me.Button10.TabIndex = 0
        Me.Button10.Tag = "modesetbutton"
        Me.Button10.Text = "TextureSet"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(110, 37)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(92, 25)
        Me.Button11.TabIndex = 0
        Me.Button11.Tag = "modesetbutton"
        Me.Button11.Text = "MoveActor"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(110, 143)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(92, 25)
        Me.Button12.TabIndex = 0
        Me.Button12.Tag = "modesetbutton"
        Me.Button12.Text = "TextureScale"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(110, 12)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(92, 25)
        Me.Button13.TabIndex = 0
        Me.Button13.Tag = "modesetbutton"
        Me.Button13.Text = "AddActor"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(110, 118)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(92, 25)
        Me.Button14.TabIndex = 0
        Me.Button14.Tag = "modesetbutton"
        Me.Button14.Text = "TextureRotate"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(110, 68)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(92, 25)
        Me.Button15.TabIndex = 0
        Me.Button15.Tag = "modesetbutton"
        Me.Button15.Text = "TexturePan"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(12, 243)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(92, 25)
        Me.Button16.TabIndex = 0
        Me.Button16.Tag = "modesetbutton"
        Me.Button16.Text = "BrushWarp"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(110, 174)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(92, 25)
        Me.Button17.TabIndex = 0
        Me.Button17.Tag = "modesetbutton"
        Me.Button17.Text = "Terraform"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'ModeSelectionWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(215, 282)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "ModeSelectionWindow"
        Me.Text = "Editor modes"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
End Class
