' Loads brush-builder plugins from the BrushBuilders folder next to the program. Each qualifying
' exported type is instantiated and its Built event is wired to EdModule.BrushWasBuilt. The
' instance is then kept in the shared BrushBuilders list, with the standard assembly loaded first
' so its builders lead the list.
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
        ' Clearing first keeps a repeat call from duplicating list entries.
        BrushBuilders.Clear()
        Dim builderDir As String, standardDll As String, baseDll As String, files() As String
        builderDir = InMyDir("BrushBuilders")
        standardDll = Path.Combine(builderDir, "StandardBuilders.dll")
        baseDll = Path.Combine(builderDir, "BrushBuilderBase.dll")
        AddFile(standardDll)
        files = Directory.GetFiles(builderDir, "*.dll")
        Dim dll As String
        For Each dll In files
            ' Skips the standard DLL, which is already loaded, and the base DLL that holds the
            ' parent type. The comparison is an exact string match on paths.
            If dll <> standardDll And dll <> baseDll Then AddFile(dll)
        Next
    End Sub
End Module
