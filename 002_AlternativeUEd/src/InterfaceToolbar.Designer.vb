<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceToolbar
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
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.tbCommand = New System.Windows.Forms.TextBox
        Me.btnSetProp = New System.Windows.Forms.Button
        Me.btnGetProp = New System.Windows.Forms.Button
        Me.tbGetPropResult = New System.Windows.Forms.TextBox
        Me.tbGetPropItem = New System.Windows.Forms.TextBox
        Me.tbGetPropTopic = New System.Windows.Forms.TextBox
        Me.btnGetUntilReturnsNothing = New System.Windows.Forms.Button
        Me.btnExecute = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 84)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Command"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(202, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Value"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 13)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "Item"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "Topic"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(57, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "Get/SetProp"
        '
        'tbCommand
        '
        Me.tbCommand.Location = New System.Drawing.Point(3, 103)
        Me.tbCommand.Multiline = True
        Me.tbCommand.Name = "tbCommand"
        Me.tbCommand.Size = New System.Drawing.Size(352, 65)
        Me.tbCommand.TabIndex = 23
        '
        'btnSetProp
        '
        Me.btnSetProp.Location = New System.Drawing.Point(146, 45)
        Me.btnSetProp.Name = "btnSetProp"
        Me.btnSetProp.Size = New System.Drawing.Size(34, 23)
        Me.btnSetProp.TabIndex = 21
        Me.btnSetProp.Text = "Set"
        Me.btnSetProp.UseVisualStyleBackColor = True
        '
        'btnGetProp
        '
        Me.btnGetProp.Location = New System.Drawing.Point(146, 21)
        Me.btnGetProp.Name = "btnGetProp"
        Me.btnGetProp.Size = New System.Drawing.Size(34, 23)
        Me.btnGetProp.TabIndex = 11
        Me.btnGetProp.Text = "Get"
        Me.btnGetProp.UseVisualStyleBackColor = True
        '
        'tbGetPropResult
        '
        Me.tbGetPropResult.Location = New System.Drawing.Point(186, 21)
        Me.tbGetPropResult.Multiline = True
        Me.tbGetPropResult.Name = "tbGetPropResult"
        Me.tbGetPropResult.Size = New System.Drawing.Size(169, 47)
        Me.tbGetPropResult.TabIndex = 12
        '
        'tbGetPropItem
        '
        Me.tbGetPropItem.Location = New System.Drawing.Point(40, 47)
        Me.tbGetPropItem.Name = "tbGetPropItem"
        Me.tbGetPropItem.Size = New System.Drawing.Size(100, 20)
        Me.tbGetPropItem.TabIndex = 10
        '
        'tbGetPropTopic
        '
        Me.tbGetPropTopic.Location = New System.Drawing.Point(40, 21)
        Me.tbGetPropTopic.Name = "tbGetPropTopic"
        Me.tbGetPropTopic.Size = New System.Drawing.Size(100, 20)
        Me.tbGetPropTopic.TabIndex = 9
        '
        'btnGetUntilReturnsNothing
        '
        Me.btnGetUntilReturnsNothing.Location = New System.Drawing.Point(223, 74)
        Me.btnGetUntilReturnsNothing.Name = "btnGetUntilReturnsNothing"
        Me.btnGetUntilReturnsNothing.Size = New System.Drawing.Size(132, 23)
        Me.btnGetUntilReturnsNothing.TabIndex = 24
        Me.btnGetUntilReturnsNothing.Text = "Get until returns nothing"
        Me.btnGetUntilReturnsNothing.UseVisualStyleBackColor = True
        '
        'btnExecute
        '
        Me.btnExecute.Location = New System.Drawing.Point(280, 174)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(75, 23)
        Me.btnExecute.TabIndex = 25
        Me.btnExecute.Text = "Execute"
        Me.btnExecute.UseVisualStyleBackColor = True
        '
        'InterfaceToolbar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 202)
        Me.Controls.Add(Me.btnExecute)
        Me.Controls.Add(Me.btnGetUntilReturnsNothing)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.tbCommand)
        Me.Controls.Add(Me.btnSetProp)
        Me.Controls.Add(Me.btnGetProp)
        Me.Controls.Add(Me.tbGetPropResult)
        Me.Controls.Add(Me.tbGetPropItem)
        Me.Controls.Add(Me.tbGetPropTopic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "InterfaceToolbar"
        Me.ShowInTaskbar = False
        Me.Text = "Unreal interface"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents tbCommand As System.Windows.Forms.TextBox
    Friend WithEvents btnSetProp As System.Windows.Forms.Button
    Friend WithEvents btnGetProp As System.Windows.Forms.Button
    Friend WithEvents tbGetPropResult As System.Windows.Forms.TextBox
    Friend WithEvents tbGetPropItem As System.Windows.Forms.TextBox
    Friend WithEvents tbGetPropTopic As System.Windows.Forms.TextBox
    Friend WithEvents btnGetUntilReturnsNothing As System.Windows.Forms.Button
    Friend WithEvents btnExecute As System.Windows.Forms.Button
End Class
