' Stand-in for the engine's editor DLL (placeholder while being written).
Public Class UnInterfaceWrapper
    Public Shared Sub Exec(ByVal cmd As String)
        Console.WriteLine(cmd)
    End Sub
    Public Shared Sub Init(ByVal hwndMain As Integer, ByVal hwndEdCallback As Integer)
    End Sub
    Public Shared Function GetProp(ByVal topic As String, ByVal item As String) As String
        Return ""
    End Function
    Public Shared Sub SetProp(ByVal topic As String, ByVal item As String, ByVal value As String)
    End Sub
End Class
