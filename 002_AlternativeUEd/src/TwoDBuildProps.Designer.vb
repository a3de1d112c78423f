<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TwoDBuildProps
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
        Me.labProp1 = New System.Windows.Forms.Label()
        Me.tbProp1 = New System.Windows.Forms.TextBox()
        Me.labProp2 = New System.Windows.Forms.Label()
        Me.tbProp2 = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'labProp1
        '
        Me.labProp1.AutoSize = True
        Me.labProp1.Location = New System.Drawing.Point(12, 15)
        Me.labProp1.Name = "labProp1"
        Me.labProp1.Size = New System.Drawing.Size(58, 13)
        Me.labProp1.TabIndex = 0
        Me.labProp1.Text = "Property 1:"
        '
        'tbProp1
        '
        Me.tbProp1.Location = New System.Drawing.Point(92, 12)
        Me.tbProp1.Name = "tbProp1"
        Me.tbProp1.Size = New System.Drawing.Size(95, 20)
        Me.tbProp1.TabIndex = 1
        '
        'labProp2
        '
        Me.labProp2.AutoSize = True
        Me.labProp2.Location = New System.Drawing.Point(12, 41)
        Me.labProp2.Name = "labProp2"
        Me.labProp2.Size = New System.Drawing.Size(58, 13)
        Me.labProp2.TabIndex = 0
        Me.labProp2.Text = "Property 2:"
        '
        'tbProp2
        '
        Me.tbProp2.Location = New System.Drawing.Point(92, 38)
        Me.tbProp2.Name = "tbProp2"
        Me.tbProp2.Size = New System.Drawing.Size(95, 20)
        Me.tbProp2.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(61, 71)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'TwoDBuildProps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(199, 106)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tbProp2)
        Me.Controls.Add(Me.labProp2)
        Me.Controls.Add(Me.tbProp1)
        Me.Controls.Add(Me.labProp1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TwoDBuildProps"
        Me.Text = "Build properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labProp1 As System.Windows.Forms.Label
    Friend WithEvents tbProp1 As System.Windows.Forms.TextBox
    Friend WithEvents labProp2 As System.Windows.Forms.Label
    Friend WithEvents tbProp2 As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
