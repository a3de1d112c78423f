<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddSpecialWindow
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbSemisolid = New System.Windows.Forms.RadioButton()
        Me.rbNonsolid = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbGhost1 = New System.Windows.Forms.RadioButton()
        Me.rbGhost2 = New System.Windows.Forms.RadioButton()
        Me.rbTransparent1 = New System.Windows.Forms.RadioButton()
        Me.rbTransparent2 = New System.Windows.Forms.RadioButton()
        Me.rbMasked = New System.Windows.Forms.RadioButton()
        Me.rbNoCut = New System.Windows.Forms.RadioButton()
        Me.rbCutFirst = New System.Windows.Forms.RadioButton()
        Me.rbSlice = New System.Windows.Forms.RadioButton()
        Me.rbAmbient = New System.Windows.Forms.RadioButton()
        Me.rbNonExistant = New System.Windows.Forms.RadioButton()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Standard Unreal:"
        '
        'rbSemisolid
        '
        Me.rbSemisolid.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbSemisolid.Checked = True
        Me.rbSemisolid.Location = New System.Drawing.Point(12, 27)
        Me.rbSemisolid.Name = "rbSemisolid"
        Me.rbSemisolid.Size = New System.Drawing.Size(87, 23)
        Me.rbSemisolid.TabIndex = 1
        Me.rbSemisolid.TabStop = True
        Me.rbSemisolid.Text = "Semisolid"
        Me.rbSemisolid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbSemisolid.UseVisualStyleBackColor = True
        '
        'rbNonsolid
        '
        Me.rbNonsolid.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbNonsolid.Location = New System.Drawing.Point(104, 27)
        Me.rbNonsolid.Name = "rbNonsolid"
        Me.rbNonsolid.Size = New System.Drawing.Size(87, 23)
        Me.rbNonsolid.TabIndex = 1
        Me.rbNonsolid.Text = "Nonsolid"
        Me.rbNonsolid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbNonsolid.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Unreal 95-specific:"
        '
        'rbGhost1
        '
        Me.rbGhost1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbGhost1.Location = New System.Drawing.Point(13, 72)
        Me.rbGhost1.Name = "rbGhost1"
        Me.rbGhost1.Size = New System.Drawing.Size(86, 23)
        Me.rbGhost1.TabIndex = 3
        Me.rbGhost1.Text = "Ghost1"
        Me.rbGhost1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbGhost1.UseVisualStyleBackColor = True
        '
        'rbGhost2
        '
        Me.rbGhost2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbGhost2.Location = New System.Drawing.Point(13, 95)
        Me.rbGhost2.Name = "rbGhost2"
        Me.rbGhost2.Size = New System.Drawing.Size(86, 23)
        Me.rbGhost2.TabIndex = 3
        Me.rbGhost2.Text = "Ghost2"
        Me.rbGhost2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbGhost2.UseVisualStyleBackColor = True
        '
        'rbTransparent1
        '
        Me.rbTransparent1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTransparent1.Location = New System.Drawing.Point(13, 118)
        Me.rbTransparent1.Name = "rbTransparent1"
        Me.rbTransparent1.Size = New System.Drawing.Size(86, 23)
        Me.rbTransparent1.TabIndex = 3
        Me.rbTransparent1.Text = "Transparent1"
        Me.rbTransparent1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbTransparent1.UseVisualStyleBackColor = True
        '
        'rbTransparent2
        '
        Me.rbTransparent2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTransparent2.Location = New System.Drawing.Point(13, 141)
        Me.rbTransparent2.Name = "rbTransparent2"
        Me.rbTransparent2.Size = New System.Drawing.Size(86, 23)
        Me.rbTransparent2.TabIndex = 3
        Me.rbTransparent2.Text = "Transparent2"
        Me.rbTransparent2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbTransparent2.UseVisualStyleBackColor = True
        '
        'rbMasked
        '
        Me.rbMasked.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbMasked.Location = New System.Drawing.Point(13, 164)
        Me.rbMasked.Name = "rbMasked"
        Me.rbMasked.Size = New System.Drawing.Size(86, 23)
        Me.rbMasked.TabIndex = 3
        Me.rbMasked.Text = "Masked"
        Me.rbMasked.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbMasked.UseVisualStyleBackColor = True
        '
        'rbNoCut
        '
        Me.rbNoCut.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbNoCut.Location = New System.Drawing.Point(104, 95)
        Me.rbNoCut.Name = "rbNoCut"
        Me.rbNoCut.Size = New System.Drawing.Size(87, 23)
        Me.rbNoCut.TabIndex = 3
        Me.rbNoCut.Text = "NoCut"
        Me.rbNoCut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbNoCut.UseVisualStyleBackColor = True
        '
        'rbCutFirst
        '
        Me.rbCutFirst.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCutFirst.Location = New System.Drawing.Point(104, 72)
        Me.rbCutFirst.Name = "rbCutFirst"
        Me.rbCutFirst.Size = New System.Drawing.Size(87, 23)
        Me.rbCutFirst.TabIndex = 3
        Me.rbCutFirst.Text = "CutFirst"
        Me.rbCutFirst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCutFirst.UseVisualStyleBackColor = True
        '
        'rbSlice
        '
        Me.rbSlice.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbSlice.Location = New System.Drawing.Point(104, 118)
        Me.rbSlice.Name = "rbSlice"
        Me.rbSlice.Size = New System.Drawing.Size(87, 23)
        Me.rbSlice.TabIndex = 3
        Me.rbSlice.Text = "Slice"
        Me.rbSlice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbSlice.UseVisualStyleBackColor = True
        '
        'rbAmbient
        '
        Me.rbAmbient.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAmbient.Location = New System.Drawing.Point(104, 141)
        Me.rbAmbient.Name = "rbAmbient"
        Me.rbAmbient.Size = New System.Drawing.Size(87, 23)
        Me.rbAmbient.TabIndex = 3
        Me.rbAmbient.Text = "Ambient"
        Me.rbAmbient.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbAmbient.UseVisualStyleBackColor = True
        '
        'rbNonExistant
        '
        Me.rbNonExistant.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbNonExistant.Location = New System.Drawing.Point(104, 164)
        Me.rbNonExistant.Name = "rbNonExistant"
        Me.rbNonExistant.Size = New System.Drawing.Size(87, 23)
        Me.rbNonExistant.TabIndex = 3
        Me.rbNonExistant.Text = "NonExistant"
        Me.rbNonExistant.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbNonExistant.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(12, 193)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'AddSpecialWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(202, 228)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.rbNonExistant)
        Me.Controls.Add(Me.rbSlice)
        Me.Controls.Add(Me.rbTransparent2)
        Me.Controls.Add(Me.rbCutFirst)
        Me.Controls.Add(Me.rbGhost2)
        Me.Controls.Add(Me.rbAmbient)
        Me.Controls.Add(Me.rbNoCut)
        Me.Controls.Add(Me.rbTransparent1)
        Me.Controls.Add(Me.rbMasked)
        Me.Controls.Add(Me.rbGhost1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.rbNonsolid)
        Me.Controls.Add(Me.rbSemisolid)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddSpecialWindow"
        Me.Text = "Add special brush"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbSemisolid As System.Windows.Forms.RadioButton
    Friend WithEvents rbNonsolid As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbGhost1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbGhost2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbTransparent1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbTransparent2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbMasked As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoCut As System.Windows.Forms.RadioButton
    Friend WithEvents rbCutFirst As System.Windows.Forms.RadioButton
    Friend WithEvents rbSlice As System.Windows.Forms.RadioButton
    Friend WithEvents rbAmbient As System.Windows.Forms.RadioButton
    Friend WithEvents rbNonExistant As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
