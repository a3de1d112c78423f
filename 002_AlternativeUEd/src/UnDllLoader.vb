' Loads a helper assembly from the executable's folder by reflection and exposes four of its
' methods as ordinary calls. LoadDLL looks up the exported type by full name and caches MethodInfo
' objects for Exec, Init, GetProp and SetProp; the wrappers invoke these with no instance, so
' LoadDLL must run before any of them.
Imports System.Reflection

''' <summary>Wrapper around UnInterfaceWrapper.dll.</summary>
Module UnDllLoader
    'wrapper to wrapper
    Private DllAssembly As Assembly
    Private DllType As Type
    Private DllExec As MethodInfo
    Private DllInit As MethodInfo
    Private DllGetProp As MethodInfo
    Private DllSetProp As MethodInfo

    ''' <summary>Loads and prepares UnInterfaceWrapper.dll</summary>
    Sub LoadDLL()
        'Load the dll from directory dll is in
        DllAssembly = Assembly.LoadFrom(InMyDir("UnInterfaceWrapper.dll"))

        'Get the type we need
        For Each t As Type In DllAssembly.GetExportedTypes()
            If t.FullName = "UnInterfaceWrapper.UnInterfaceWrapper" Then DllType = t
        Next

        'Get the functions we need
        DllExec = DllType.GetMethod("Exec")
        DllInit = DllType.GetMethod("Init")
        DllGetProp = DllType.GetMethod("GetProp")
        DllSetProp = DllType.GetMethod("SetProp")
    End Sub

    Sub Exec(ByVal cmd As String)
        ' A Nothing target means the wrapped methods are called as static; errors they throw
        ' arrive wrapped in a TargetInvocationException.
        DllExec.Invoke(Nothing, New Object() {cmd})
    End Sub

    Sub Init(ByVal hwndMain As Integer, ByVal hwndEdCallback As Integer)
        DllInit.Invoke(Nothing, New Object() {hwndMain, hwndEdCallback})
    End Sub

    Function GetProp(ByVal topic As String, ByVal item As String) As String
        Return CStr(DllGetProp.Invoke(Nothing, New Object() {topic, item}))
    End Function

    Sub SetProp(ByVal topic As String, ByVal item As String, ByVal value As String)
        DllSetProp.Invoke(Nothing, New Object() {topic, item, value})
    End Sub
End Module
