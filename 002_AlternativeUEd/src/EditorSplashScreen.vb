''' <summary>
''' Splash screen class with no members of its own.
''' </summary>
Public NotInheritable Class EditorSplashScreen


End Class
