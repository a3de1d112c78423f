<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LevelProperties082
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbLevelName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbCreator = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbRelease = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbDesignNotes = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbProject = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Level name:"
        '
        'tbLevelName
        '
        Me.tbLevelName.Location = New System.Drawing.Point(86, 7)
        Me.tbLevelName.Name = "tbLevelName"
        Me.tbLevelName.Size = New System.Drawing.Size(184, 20)
        Me.tbLevelName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Creator:"
        '
        'tbCreator
        '
        Me.tbCreator.Location = New System.Drawing.Point(86, 33)
        Me.tbCreator.Name = "tbCreator"
        Me.tbCreator.Size = New System.Drawing.Size(184, 20)
        Me.tbCreator.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Release:"
        '
        'tbRelease
        '
        Me.tbRelease.Location = New System.Drawing.Point(86, 59)
        Me.tbRelease.Name = "tbRelease"
        Me.tbRelease.Size = New System.Drawing.Size(184, 20)
        Me.tbRelease.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Design notes:"
        '
        'tbDesignNotes
        '
        Me.tbDesignNotes.Location = New System.Drawing.Point(86, 85)
        Me.tbDesignNotes.Name = "tbDesignNotes"
        Me.tbDesignNotes.Size = New System.Drawing.Size(184, 20)
        Me.tbDesignNotes.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(37, 114)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Project:"
        '
        'tbProject
        '
        Me.tbProject.Location = New System.Drawing.Point(86, 111)
        Me.tbProject.Name = "tbProject"
        Me.tbProject.Size = New System.Drawing.Size(184, 20)
        Me.tbProject.TabIndex = 1
        '
        'LevelProperties082
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(278, 138)
        Me.Controls.Add(Me.tbProject)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbDesignNotes)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbRelease)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbCreator)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbLevelName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "LevelProperties082"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Level properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbLevelName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbCreator As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbRelease As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbDesignNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbProject As System.Windows.Forms.TextBox
End Class
