' Keeps the program's settings as one shared in-memory list of name/value pairs, stored as one
' name=value line each in a file next to the program. Load replaces the list with the file's
' contents, SetProp, GetProp and the bool helpers change and read the list, and Save overwrites
' the file. Changes are written to disk only when Save is called. Names are matched without regard
' to case.
Imports System.IO

Module EdSettings
    Public Class Settings
        Private Const settingsFile As String = "alternativeUedSettings.ini"
        ''' <summary>
        ''' Shared by all callers and kept in insertion order, which is the order Save writes the
        ''' lines in.
        ''' </summary>
        Private Shared settingsList As New List(Of Setting)

        Public Structure Setting
            Dim settingName, settingValue As String
        End Structure

        Public Shared Sub SetProp(ByVal propName As String, ByVal propValue As String)
            For i = 0 To settingsList.Count - 1
                If settingsList(i).settingName.ToLower = propName.ToLower Then
                    ' Setting is a structure, so the list indexer returns a copy; the copy is
                    ' changed and written back, or the change would be lost.
                    Dim tempStruct As Setting = settingsList(i)
                    tempStruct.settingValue = propValue
                    settingsList(i) = tempStruct
                    Return
                End If
            Next i
            ' Load splits each line at its first equals sign, so a name like "a=b" with value "c"
            ' would reload as name "a" and value "b=c".
            If propName.Contains("=") Then
                Throw New Exception("Settings.SetProp: Equals sign is forbidden in property name because it breaks config file structure.")
            End If
            Dim s As New Setting
            s.settingName = propName
            s.settingValue = propValue
            settingsList.Add(s)
        End Sub


        Public Shared Function GetProp(ByVal propName As String, Optional ByVal defaultValue As String = "") As String
            For i = 0 To settingsList.Count - 1
                If settingsList(i).settingName.ToLower = propName.ToLower Then
                    Return settingsList(i).settingValue
                End If
            Next i
            Debug.WriteLine("GetProp: Property not found: " & propName)
            Return defaultValue
        End Function
        Public Shared Function GetBool(ByVal propName As String) As Boolean
            ' A missing property returns the empty default, which gives False below.
            Dim value As String = GetProp(propName).ToLower
            Select Case value
                Case "on", "true", "1"
                    Return True
                Case "off", "false", "0", ""
                    Return False
                Case Else
                    Throw New Exception("Settings.GetBool failed: not a bool: " & propName & "=" & value)
            End Select
        End Function
        Public Shared Sub SetBool(ByVal propName As String, ByVal value As Boolean)
            SetProp(propName, If(value, "on", "off"))
        End Sub

        Public Shared Function GetAllProperties() As List(Of Setting)
            ' Returns the shared list itself, so a caller's changes alter the live settings.
            Return settingsList
        End Function

        Public Shared Function GetSettingsFile() As String
            Return Utils.InMyDir(settingsFile)
        End Function

        Public Shared Sub Save()
            ' FileMode.Create empties any existing file before writing.
            Dim sw As New StreamWriter(New FileStream(GetSettingsFile, FileMode.Create, FileAccess.ReadWrite))
            For i = 0 To settingsList.Count - 1
                sw.WriteLine(settingsList(i).settingName & "=" & settingsList(i).settingValue)
            Next i
            sw.Close()
        End Sub

        Public Shared Sub Load()
            ' The list is cleared before the existence check, so a missing file leaves no settings
            ' and GetProp falls back to defaults.
            settingsList.Clear()
            If Not File.Exists(GetSettingsFile) Then Return

            Dim sr As StreamReader = New StreamReader(New FileStream(GetSettingsFile, FileMode.Open, FileAccess.Read))
            Dim line As String
            Do
                line = sr.ReadLine
                ' In an empty file the first ReadLine returns Nothing, which VB treats as equal to
                ' "", so no setting is added. Lines without an equals sign are skipped.
                If line <> "" AndAlso line.Contains("=") Then
                    Dim indexOfEquals As Integer = line.IndexOf("=")
                    Dim propName, propVal As String
                    propName = line.Substring(0, indexOfEquals)
                    propVal = line.Substring(indexOfEquals + 1)
                    Dim s As New Setting
                    s.settingName = propName
                    s.settingValue = propVal
                    settingsList.Add(s)
                End If
            Loop Until sr.EndOfStream
            sr.Close()
        End Sub
    End Class
End Module
