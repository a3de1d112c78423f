<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextureNew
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbName = New System.Windows.Forms.TextBox
        Me.lbPackage = New System.Windows.Forms.Label
        Me.cmbPackage = New System.Windows.Forms.ComboBox
        Me.lbGroup = New System.Windows.Forms.Label
        Me.cmbGroup = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.nuWidth = New System.Windows.Forms.NumericUpDown
        Me.nuHeight = New System.Windows.Forms.NumericUpDown
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        CType(Me.nuWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nuHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Name:"
        '
        'tbName
        '
        Me.tbName.Location = New System.Drawing.Point(70, 9)
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(160, 20)
        Me.tbName.TabIndex = 0
        '
        'lbPackage
        '
        Me.lbPackage.AutoSize = True
        Me.lbPackage.Location = New System.Drawing.Point(10, 39)
        Me.lbPackage.Name = "lbPackage"
        Me.lbPackage.Text = "Package:"
        '
        'cmbPackage
        '
        Me.cmbPackage.Location = New System.Drawing.Point(70, 36)
        Me.cmbPackage.Name = "cmbPackage"
        Me.cmbPackage.Size = New System.Drawing.Size(160, 21)
        Me.cmbPackage.TabIndex = 1
        '
        'lbGroup
        '
        Me.lbGroup.AutoSize = True
        Me.lbGroup.Location = New System.Drawing.Point(10, 66)
        Me.lbGroup.Name = "lbGroup"
        Me.lbGroup.Text = "Group:"
        '
        'cmbGroup
        '
        Me.cmbGroup.Location = New System.Drawing.Point(70, 63)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(160, 21)
        Me.cmbGroup.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Size:"
        '
        'nuWidth
        '
        Me.nuWidth.Location = New System.Drawing.Point(70, 91)
        Me.nuWidth.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.nuWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nuWidth.Name = "nuWidth"
        Me.nuWidth.Size = New System.Drawing.Size(75, 20)
        Me.nuWidth.TabIndex = 3
        Me.nuWidth.Value = New Decimal(New Integer() {256, 0, 0, 0})
        '
        'nuHeight
        '
        Me.nuHeight.Location = New System.Drawing.Point(155, 91)
        Me.nuHeight.Maximum = New Decimal(New Integer() {2048, 0, 0, 0})
        Me.nuHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nuHeight.Name = "nuHeight"
        Me.nuHeight.Size = New System.Drawing.Size(75, 20)
        Me.nuHeight.TabIndex = 4
        Me.nuHeight.Value = New Decimal(New Integer() {256, 0, 0, 0})
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(74, 122)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.TabIndex = 5
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Location = New System.Drawing.Point(155, 122)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "Cancel"
        '
        'TextureNew
        '
        Me.AcceptButton = Me.OK_Button
        Me.CancelButton = Me.Cancel_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 155)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.nuHeight)
        Me.Controls.Add(Me.nuWidth)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbGroup)
        Me.Controls.Add(Me.lbGroup)
        Me.Controls.Add(Me.cmbPackage)
        Me.Controls.Add(Me.lbPackage)
        Me.Controls.Add(Me.tbName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TextureNew"
        Me.Text = "New texture"
        CType(Me.nuWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nuHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents lbPackage As System.Windows.Forms.Label
    Friend WithEvents cmbPackage As System.Windows.Forms.ComboBox
    Friend WithEvents lbGroup As System.Windows.Forms.Label
    Friend WithEvents cmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nuWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
End Class
