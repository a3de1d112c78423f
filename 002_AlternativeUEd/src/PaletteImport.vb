' Opens a file dialog when the form loads and closes the form at once if no path comes back.
' Otherwise it fills in the file and a default name.
Imports System.IO

Public Class PaletteImport
    Private Sub PaletteImport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim file As String = Utils.ShowOpenDialog("", "Import palette", "")

        If file = "" Then
            Close()
        Else
            tbFile.Text = file
            tbName.Text = Path.GetFileNameWithoutExtension(file)
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The path, the name and the smoothing checkbox are combined into one PALETTE IMPORT
        ' command string.
        UnDllLoader.Exec("PALETTE IMPORT FILE=" & Quotes(tbFile.Text) & " NAME=" & Quotes(tbName.Text) & " SMOOTH=" & OnOff(cbSmooth.Checked))
        Close()
    End Sub
End Class
