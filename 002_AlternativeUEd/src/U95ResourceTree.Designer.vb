<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class U95ResourceTree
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
		Me.btnQueryTree = New System.Windows.Forms.Button
		Me.tvMain = New System.Windows.Forms.TreeView
		Me.btnQueryAll = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'btnQueryTree
		'
		Me.btnQueryTree.Location = New System.Drawing.Point(9, 9)
		Me.btnQueryTree.Name = "btnQueryTree"
		Me.btnQueryTree.Size = New System.Drawing.Size(75, 23)
		Me.btnQueryTree.TabIndex = 0
		Me.btnQueryTree.Text = "Query tree"
		Me.btnQueryTree.UseVisualStyleBackColor = True
		'
		'tvMain
		'
		Me.tvMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.tvMain.Location = New System.Drawing.Point(0, 41)
		Me.tvMain.Name = "tvMain"
		Me.tvMain.Size = New System.Drawing.Size(292, 233)
		Me.tvMain.TabIndex = 1
		'
		'btnQueryAll
		'
		Me.btnQueryAll.Location = New System.Drawing.Point(90, 9)
		Me.btnQueryAll.Name = "btnQueryAll"
		Me.btnQueryAll.Size = New System.Drawing.Size(75, 23)
		Me.btnQueryAll.TabIndex = 2
		Me.btnQueryAll.Text = "Query all"
		Me.btnQueryAll.UseVisualStyleBackColor = True
		'
		'U95ResourceTree
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(292, 273)
		Me.Controls.Add(Me.btnQueryAll)
		Me.Controls.Add(Me.tvMain)
		Me.Controls.Add(Me.btnQueryTree)
		Me.Name = "U95ResourceTree"
		Me.Text = "U95 resource tree"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents btnQueryTree As System.Windows.Forms.Button
	Friend WithEvents tvMain As System.Windows.Forms.TreeView
	Friend WithEvents btnQueryAll As System.Windows.Forms.Button
End Class
