' Imports a font through the editor's command interface. On load it asks for a source file and
' prefills the name and the package list. Cancelling that prompt closes the dialog with Cancel. On
' OK it builds a FONT IMPORT command and runs it.
Imports System.IO

Public Class FontImport

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim cmd As String = "FONT IMPORT"
        ' PACKAGE is omitted entirely when no package is picked or typed.
        If cmbPackage.Text <> "" Then cmd += " PACKAGE=" + Utils.Quotes(cmbPackage.Text)
        cmd += " NAME=" + Utils.Quotes(tbName.Text) + " FILE=" + Utils.Quotes(tbFile.Text)
        UnDllLoader.Exec(cmd)
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FontImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim file As String
        file = Utils.ShowOpenDialog("", "Import font", "")
        If file <> "" Then
            ' The default font name is the file name without its directory or extension, so
            ' C:\fonts\Arial.bmp gives Arial.
            tbFile.Text = file : tbName.Text = Path.GetFileNameWithoutExtension(file)
            cmbPackage.BeginUpdate()
            cmbPackage.Items.Clear()
            cmbPackage.Items.AddRange(EdModule.UnrW.GetTexturePackages088())
            cmbPackage.EndUpdate()
        Else
            DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub
End Class
