<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PropertiesWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PropertiesWindow))
        Me.PropertiesListView = New System.Windows.Forms.ListView
        Me.colProperty = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colValue = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colType = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cmbValueList = New System.Windows.Forms.ComboBox
        Me.tbValue = New System.Windows.Forms.TextBox
        Me.tbProperty = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbCategory = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'PropertiesListView
        '
        Me.PropertiesListView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PropertiesListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colProperty, Me.colValue, Me.colType})
        Me.PropertiesListView.FullRowSelect = True
        Me.PropertiesListView.GridLines = True
        Me.PropertiesListView.HideSelection = False
        Me.PropertiesListView.Location = New System.Drawing.Point(1, 57)
        Me.PropertiesListView.Name = "PropertiesListView"
        Me.PropertiesListView.Size = New System.Drawing.Size(322, 399)
        Me.PropertiesListView.TabIndex = 1
        Me.PropertiesListView.UseCompatibleStateImageBehavior = False
        Me.PropertiesListView.View = System.Windows.Forms.View.Details
        '
        'colProperty
        '
        Me.colProperty.Text = "Property"
        Me.colProperty.Width = 122
        '
        'colValue
        '
        Me.colValue.Text = "Value"
        Me.colValue.Width = 87
        '
        'colType
        '
        Me.colType.Text = "Type"
        Me.colType.Width = 73
        '
        'cmbValueList
        '
        Me.cmbValueList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbValueList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbValueList.FormattingEnabled = True
        Me.cmbValueList.Location = New System.Drawing.Point(143, 30)
        Me.cmbValueList.Name = "cmbValueList"
        Me.cmbValueList.Size = New System.Drawing.Size(179, 21)
        Me.cmbValueList.TabIndex = 5
        Me.cmbValueList.Visible = False
        '
        'tbValue
        '
        Me.tbValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbValue.Location = New System.Drawing.Point(143, 30)
        Me.tbValue.Name = "tbValue"
        Me.tbValue.Size = New System.Drawing.Size(179, 20)
        Me.tbValue.TabIndex = 3
        '
        'tbProperty
        '
        Me.tbProperty.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbProperty.Location = New System.Drawing.Point(13, 33)
        Me.tbProperty.Name = "tbProperty"
        Me.tbProperty.ReadOnly = True
        Me.tbProperty.Size = New System.Drawing.Size(117, 13)
        Me.tbProperty.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(130, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "="
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Category:"
        '
        'cmbCategory
        '
        Me.cmbCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategory.FormattingEnabled = True
        Me.cmbCategory.Location = New System.Drawing.Point(57, 3)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(265, 21)
        Me.cmbCategory.TabIndex = 7
        '
        'PropertiesWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(324, 457)
        Me.Controls.Add(Me.cmbCategory)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbValueList)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbValue)
        Me.Controls.Add(Me.PropertiesListView)
        Me.Controls.Add(Me.tbProperty)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PropertiesWindow"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Actor properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PropertiesListView As System.Windows.Forms.ListView
    Friend WithEvents colProperty As System.Windows.Forms.ColumnHeader
    Friend WithEvents colValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents colType As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbProperty As System.Windows.Forms.TextBox
    Friend WithEvents tbValue As System.Windows.Forms.TextBox
    Friend WithEvents cmbValueList As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
End Class
