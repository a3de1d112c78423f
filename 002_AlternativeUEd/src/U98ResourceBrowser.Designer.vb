<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class U98ResourceBrowser
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbClass = New System.Windows.Forms.ComboBox
        Me.lbPackages = New System.Windows.Forms.ListBox
        Me.lbGroups = New System.Windows.Forms.ListBox
        Me.lbObjects = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'cmbClass
        '
        Me.cmbClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbClass.Items.AddRange(New Object() {"Texture", "Sound", "Music", "Mesh", "Class"})
        Me.cmbClass.Location = New System.Drawing.Point(8, 8)
        Me.cmbClass.Name = "cmbClass"
        Me.cmbClass.Size = New System.Drawing.Size(150, 21)
        Me.cmbClass.TabIndex = 0
        '
        'lbPackages
        '
        Me.lbPackages.Location = New System.Drawing.Point(8, 36)
        Me.lbPackages.Name = "lbPackages"
        Me.lbPackages.Size = New System.Drawing.Size(150, 225)
        Me.lbPackages.TabIndex = 1
        '
        'lbGroups
        '
        Me.lbGroups.Location = New System.Drawing.Point(164, 36)
        Me.lbGroups.Name = "lbGroups"
        Me.lbGroups.Size = New System.Drawing.Size(150, 225)
        Me.lbGroups.TabIndex = 2
        '
        'lbObjects
        '
        Me.lbObjects.Location = New System.Drawing.Point(320, 36)
        Me.lbObjects.Name = "lbObjects"
        Me.lbObjects.Size = New System.Drawing.Size(200, 225)
        Me.lbObjects.TabIndex = 3
        '
        'U98ResourceBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 270)
        Me.Controls.Add(Me.lbObjects)
        Me.Controls.Add(Me.lbGroups)
        Me.Controls.Add(Me.lbPackages)
        Me.Controls.Add(Me.cmbClass)
        Me.Name = "U98ResourceBrowser"
        Me.Text = "Resource browser"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbClass As System.Windows.Forms.ComboBox
    Friend WithEvents lbPackages As System.Windows.Forms.ListBox
    Friend WithEvents lbGroups As System.Windows.Forms.ListBox
    Friend WithEvents lbObjects As System.Windows.Forms.ListBox
End Class
