<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClassBrowser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClassBrowser))
        Me.MainTreeView = New System.Windows.Forms.TreeView
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbCurrentClass = New System.Windows.Forms.TextBox
        Me.btnShowScript = New System.Windows.Forms.Button
        Me.btnShowDefaultProps = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadPackageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SavePackageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveClassBelowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.LoadPackageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SavePackageToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportAllScriptsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewBelowSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SetByNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenClassDlg = New System.Windows.Forms.OpenFileDialog
        Me.SaveClassDlg = New System.Windows.Forms.SaveFileDialog
        Me.cbActorClassesOnly = New System.Windows.Forms.CheckBox
        Me.btnSetPlayerStart = New System.Windows.Forms.Button
        Me.btnSetPathNode = New System.Windows.Forms.Button
        Me.btnSetLight = New System.Windows.Forms.Button
        Me.FolderDlg = New System.Windows.Forms.FolderBrowserDialog
        Me.ShowDiffDefaultPropsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTreeView
        '
        Me.MainTreeView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTreeView.Location = New System.Drawing.Point(2, 80)
        Me.MainTreeView.Name = "MainTreeView"
        Me.MainTreeView.Size = New System.Drawing.Size(208, 330)
        Me.MainTreeView.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(-1, 415)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Current:"
        '
        'tbCurrentClass
        '
        Me.tbCurrentClass.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbCurrentClass.Location = New System.Drawing.Point(41, 412)
        Me.tbCurrentClass.Name = "tbCurrentClass"
        Me.tbCurrentClass.ReadOnly = True
        Me.tbCurrentClass.Size = New System.Drawing.Size(169, 20)
        Me.tbCurrentClass.TabIndex = 7
        '
        'btnShowScript
        '
        Me.btnShowScript.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnShowScript.Location = New System.Drawing.Point(2, 435)
        Me.btnShowScript.Name = "btnShowScript"
        Me.btnShowScript.Size = New System.Drawing.Size(46, 23)
        Me.btnShowScript.TabIndex = 8
        Me.btnShowScript.Text = "Script"
        Me.btnShowScript.UseVisualStyleBackColor = True
        '
        'btnShowDefaultProps
        '
        Me.btnShowDefaultProps.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnShowDefaultProps.Location = New System.Drawing.Point(49, 435)
        Me.btnShowDefaultProps.Name = "btnShowDefaultProps"
        Me.btnShowDefaultProps.Size = New System.Drawing.Size(82, 23)
        Me.btnShowDefaultProps.TabIndex = 11
        Me.btnShowDefaultProps.Text = "Default props"
        Me.btnShowDefaultProps.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ClassToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(213, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadPackageToolStripMenuItem, Me.SavePackageToolStripMenuItem, Me.SaveClassBelowToolStripMenuItem, Me.ToolStripSeparator1, Me.LoadPackageToolStripMenuItem1, Me.SavePackageToolStripMenuItem1, Me.ExportAllScriptsToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadPackageToolStripMenuItem
        '
        Me.LoadPackageToolStripMenuItem.Name = "LoadPackageToolStripMenuItem"
        Me.LoadPackageToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.LoadPackageToolStripMenuItem.Text = "Load classes"
        '
        'SavePackageToolStripMenuItem
        '
        Me.SavePackageToolStripMenuItem.Name = "SavePackageToolStripMenuItem"
        Me.SavePackageToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.SavePackageToolStripMenuItem.Text = "Save class"
        '
        'SaveClassBelowToolStripMenuItem
        '
        Me.SaveClassBelowToolStripMenuItem.Name = "SaveClassBelowToolStripMenuItem"
        Me.SaveClassBelowToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.SaveClassBelowToolStripMenuItem.Text = "Save class with subclasses"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(206, 6)
        '
        'LoadPackageToolStripMenuItem1
        '
        Me.LoadPackageToolStripMenuItem1.Name = "LoadPackageToolStripMenuItem1"
        Me.LoadPackageToolStripMenuItem1.Size = New System.Drawing.Size(209, 22)
        Me.LoadPackageToolStripMenuItem1.Text = "Load package"
        '
        'SavePackageToolStripMenuItem1
        '
        Me.SavePackageToolStripMenuItem1.Name = "SavePackageToolStripMenuItem1"
        Me.SavePackageToolStripMenuItem1.Size = New System.Drawing.Size(209, 22)
        Me.SavePackageToolStripMenuItem1.Text = "Save package"
        '
        'ExportAllScriptsToolStripMenuItem
        '
        Me.ExportAllScriptsToolStripMenuItem.Name = "ExportAllScriptsToolStripMenuItem"
        Me.ExportAllScriptsToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.ExportAllScriptsToolStripMenuItem.Text = "Export class with subclasses"
        '
        'ClassToolStripMenuItem
        '
        Me.ClassToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewBelowSelectedToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.ToolStripSeparator2, Me.SetByNameToolStripMenuItem, Me.ToolStripSeparator3, Me.ShowDiffDefaultPropsToolStripMenuItem})
        Me.ClassToolStripMenuItem.Name = "ClassToolStripMenuItem"
        Me.ClassToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ClassToolStripMenuItem.Text = "Class"
        '
        'NewBelowSelectedToolStripMenuItem
        '
        Me.NewBelowSelectedToolStripMenuItem.Name = "NewBelowSelectedToolStripMenuItem"
        Me.NewBelowSelectedToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.NewBelowSelectedToolStripMenuItem.Text = "New below selected"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(186, 6)
        '
        'SetByNameToolStripMenuItem
        '
        Me.SetByNameToolStripMenuItem.Name = "SetByNameToolStripMenuItem"
        Me.SetByNameToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.SetByNameToolStripMenuItem.Text = "Set by name"
        '
        'OpenClassDlg
        '
        Me.OpenClassDlg.Filter = "Unreal Actor Class (*.ucx)|*.ucx|Actor class text files (*.tcx)|*.tcx|All Files (" & _
            "*.*)|*.*"
        '
        'SaveClassDlg
        '
        Me.SaveClassDlg.Filter = "Unreal Actor Class (*.ucx)|*.ucx|Actor class text file (*.tcx)|*.tcx|C++ header (*" & _
            ".h)|*.h"
        '
        'cbActorClassesOnly
        '
        Me.cbActorClassesOnly.AutoSize = True
        Me.cbActorClassesOnly.Checked = True
        Me.cbActorClassesOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbActorClassesOnly.Location = New System.Drawing.Point(2, 27)
        Me.cbActorClassesOnly.Name = "cbActorClassesOnly"
        Me.cbActorClassesOnly.Size = New System.Drawing.Size(111, 17)
        Me.cbActorClassesOnly.TabIndex = 13
        Me.cbActorClassesOnly.Text = "Actor classes only"
        Me.cbActorClassesOnly.UseVisualStyleBackColor = True
        '
        'btnSetPlayerStart
        '
        Me.btnSetPlayerStart.Image = My.Resources.Resources.S_Player16
        Me.btnSetPlayerStart.Location = New System.Drawing.Point(80, 44)
        Me.btnSetPlayerStart.Name = "btnSetPlayerStart"
        Me.btnSetPlayerStart.Size = New System.Drawing.Size(40, 35)
        Me.btnSetPlayerStart.TabIndex = 10
        Me.btnSetPlayerStart.UseVisualStyleBackColor = True
        '
        'btnSetPathNode
        '
        Me.btnSetPathNode.Image = My.Resources.Resources.S_Pickup16
        Me.btnSetPathNode.Location = New System.Drawing.Point(40, 44)
        Me.btnSetPathNode.Name = "btnSetPathNode"
        Me.btnSetPathNode.Size = New System.Drawing.Size(40, 35)
        Me.btnSetPathNode.TabIndex = 10
        Me.btnSetPathNode.UseVisualStyleBackColor = True
        '
        'btnSetLight
        '
        Me.btnSetLight.Image = My.Resources.Resources.S_Light
        Me.btnSetLight.Location = New System.Drawing.Point(0, 44)
        Me.btnSetLight.Name = "btnSetLight"
        Me.btnSetLight.Size = New System.Drawing.Size(40, 35)
        Me.btnSetLight.TabIndex = 10
        Me.btnSetLight.UseVisualStyleBackColor = True
        '
        'FolderDlg
        '
        Me.FolderDlg.Description = "Export all scripts"
        '
        'ShowDiffDefaultPropsToolStripMenuItem
        '
        Me.ShowDiffDefaultPropsToolStripMenuItem.Name = "ShowDiffDefaultPropsToolStripMenuItem"
        Me.ShowDiffDefaultPropsToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ShowDiffDefaultPropsToolStripMenuItem.Text = "Show default properties"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(186, 6)
        '
        'ClassBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(213, 459)
        Me.Controls.Add(Me.cbActorClassesOnly)
        Me.Controls.Add(Me.btnShowDefaultProps)
        Me.Controls.Add(Me.btnSetPlayerStart)
        Me.Controls.Add(Me.btnSetPathNode)
        Me.Controls.Add(Me.btnSetLight)
        Me.Controls.Add(Me.btnShowScript)
        Me.Controls.Add(Me.tbCurrentClass)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MainTreeView)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(5, 405)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "ClassBrowser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Class browser"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainTreeView As System.Windows.Forms.TreeView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbCurrentClass As System.Windows.Forms.TextBox
    Friend WithEvents btnShowScript As System.Windows.Forms.Button
    Friend WithEvents btnSetLight As System.Windows.Forms.Button
    Friend WithEvents btnSetPathNode As System.Windows.Forms.Button
    Friend WithEvents btnSetPlayerStart As System.Windows.Forms.Button
    Friend WithEvents btnShowDefaultProps As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadPackageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavePackageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewBelowSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenClassDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveClassDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveClassBelowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetByNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbActorClassesOnly As System.Windows.Forms.CheckBox
    Friend WithEvents SavePackageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoadPackageToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportAllScriptsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderDlg As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowDiffDefaultPropsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
