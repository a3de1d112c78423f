Imports System.Reflection, System.IO, BrushBuilderBase

Module BrushBuilderLoader
    Public BrushBuilders As New List(Of BrushBuilderBase.BrushBuilder)

    Private Sub AddFile(ByVal file As String)
        Dim asmbl = Assembly.LoadFrom(file)
        Dim t As Type, bb As BrushBuilder
        For Each t In asmbl.GetExportedTypes
            ' Only types whose direct base is named BrushBuilder qualify; deeper subclasses and
            ' interfaces (which have no base type) are skipped.
            If t.BaseType Is Nothing OrElse t.BaseType.Name <> "BrushBuilder" Then Continue For
            bb = Activator.CreateInstance(t)
            AddHandler bb.Built, AddressOf EdModule.BrushWasBuilt
            BrushBuilders.Add(bb)
        Next
    End Sub

    Public Sub LoadBuilders()
        BrushBuilders.Clear()
        Dim d As String, base As String, f As String, files() As String
        d = InMyDir("BrushBuilders")
        base = Path.Combine(d, "StandardBuilders.dll")
        f = Path.Combine(d, "BrushBuilderBase.dll")
        ' Added first so its builders lead the list; the loop below skips it and the base library.
        AddFile(base)
        files = Directory.GetFiles(d, "*.dll")
        Dim o As String
        For Each o In files
            If o <> base And o <> f Then AddFile(o)
        Next
    End Sub
End Module
