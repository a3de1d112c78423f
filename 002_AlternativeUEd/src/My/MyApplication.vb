Imports Microsoft.VisualBasic.ApplicationServices

Namespace My
    Partial Friend Class MyApplication

#Region "Properties"

#End Region

#Region "Methods"

        ''' <summary>
        ''' Shutting down...
        ''' </summary>
        ''' <remarks>Executed before the application is shut down.</remarks>
        Public Sub OnExit() Handles Me.Shutdown

            ' Any failure from the engine exit call is swallowed, so the settings save below
            ' always runs.
            Try
                UnDllLoader.Exec("EXIT")
            Catch 'Exception occurs when trying to unload a stopped process
            End Try

            EdSettings.Settings.Save()
        End Sub

#End Region

    End Class
End Namespace
