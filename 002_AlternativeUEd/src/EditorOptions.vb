''' <summary>
''' Binds the form's controls to editor settings through their Tag values, written as "setting:name"
''' or, for radio buttons, "setting:name=value". On load, every leaf control is filled from
''' EdSettings.Settings. On closing, the same walk writes the values back, and the backup options
''' and the U95 syntax flag are then pushed to Backups and BrushBuilder. The backup interval sits in
''' a numeric box that is handled apart from the tag scheme.
''' </summary>
Public Class EditorOptions


    Private Sub EditorOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        GetSettings()
    End Sub

    ''' <summary>
    ''' Returns only leaf controls: a container with children is replaced by its descendants, so a
    ''' tagged container is never bound itself.
    ''' </summary>
    Function GetControlsRecursively(ByVal baseControl As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For i As Integer = 0 To baseControl.Controls.Count - 1
            If baseControl.Controls(i).Controls.Count = 0 Then
                l.Add(baseControl.Controls(i))
            Else
                l.AddRange(GetControlsRecursively(baseControl.Controls(i)))
            End If
        Next
        Return l
    End Function

    Sub SetSettings()
        Dim cl As List(Of Control) = GetControlsRecursively(Me)
        For i As Integer = 0 To cl.Count - 1
            Dim tag As String = Utils.ObjToString(cl(i).Tag)
            If tag.StartsWith("setting:") Then
                ' Substring(8) drops the eight-character "setting:" prefix, so "setting:backups"
                ' gives "backups".
                Dim settingName As String = tag.Substring(8)
                If TypeOf cl(i) Is CheckBox Then
                    EdSettings.Settings.SetBool(settingName, CType(cl(i), CheckBox).Checked)
                ElseIf TypeOf cl(i) Is RadioButton Then
                    ' Only the checked button of a group writes, so the chosen option's value is
                    ' stored. For "mode=fast" the name is "mode" and the value is "fast".
                    If CType(cl(i), RadioButton).Checked Then
                        Dim settingValue As String = settingName.Substring(settingName.IndexOf("=") + 1)
                        settingName = settingName.Substring(0, settingName.IndexOf("="))
                        EdSettings.Settings.SetProp(settingName, settingValue)
                    End If
                ElseIf TypeOf cl(i) Is TextBox Then
                    EdSettings.Settings.SetProp(settingName, CType(cl(i), TextBox).Text)
                End If
            End If
        Next

        EdSettings.Settings.SetProp("backups timeminutes", nuBackupTimeMinutes.Value)

        ' The interval is the value just stored above, converted with CInt.
        Backups.SetSettings(EdSettings.Settings.GetBool("backups"), CInt(EdSettings.Settings.GetProp("backups timeminutes", "")))

        BrushBuilderBase.BrushBuilder.UseU95Syntax = EdSettings.Settings.GetBool("compat u95")
    End Sub

    Sub GetSettings()
        Dim cl As List(Of Control) = GetControlsRecursively(Me)
        For i As Integer = 0 To cl.Count - 1
            Dim tag As String = Utils.ObjToString(cl(i).Tag)
            If tag.StartsWith("setting:") Then
                Dim settingName As String = tag.Substring(8)
                Dim settingValue As String = ""
                If settingName.Contains("=") Then
                    settingValue = settingName.Substring(settingName.IndexOf("=") + 1)
                    settingName = settingName.Substring(0, settingName.IndexOf("="))
                End If
                If TypeOf cl(i) Is CheckBox Then
                    CType(cl(i), CheckBox).Checked = EdSettings.Settings.GetBool(settingName)
                ElseIf TypeOf cl(i) Is RadioButton Then
                    ' A matching button is set checked but others are never cleared here.
                    If settingValue = EdSettings.Settings.GetProp(settingName, "") Then
                        CType(cl(i), RadioButton).Checked = True
                    End If
                ElseIf TypeOf cl(i) Is TextBox Then
                    CType(cl(i), TextBox).Text = EdSettings.Settings.GetProp(settingName, "")
                End If
            End If
        Next
        ' 5 is used when no interval is stored.
        nuBackupTimeMinutes.Value = EdSettings.Settings.GetProp("backups timeminutes", 5)

    End Sub

    Private Sub EditorOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SetSettings()
    End Sub
End Class
