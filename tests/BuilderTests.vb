Imports System.Globalization
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' Reads the brushes the program sends to the engine, and clicks controls as the program wires them.
''' </summary>
Friend Module T3DLog
    ''' <summary>
    ''' The polygons of the last BRUSH SET in the log, each a list of (x, y, z); Nothing if none was sent.
    ''' </summary>
    Function LastBrush(ByVal log As String) As List(Of List(Of Double()))
        ' LastIndexOf means only the most recent BRUSH SET in the log is read; brushes sent
        ' earlier in the same log are ignored.
        Dim at = log.LastIndexOf("BRUSH SET", StringComparison.OrdinalIgnoreCase)
        If at < 0 Then Return Nothing
        Dim polys As New List(Of List(Of Double()))
        ' Blank lines and CRLF pairs drop out, and Skip(1) leaves out the BRUSH SET line itself.
        For Each line In log.Substring(at).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Skip(1)
            If line.StartsWith("Begin Polygon") Then
                polys.Add(New List(Of Double()))
            ElseIf line.StartsWith("Vertex ") Then
                ' Every number on the line is taken in order, whatever the syntax, so both vertex
                ' forms parse; for example Vertex X=1.5 Y=-2 Z=3E+2 gives 1.5, -2 and 300.
                polys.Last.Add(Regex.Matches(line, "-?\d+(\.\d+)?(E[-+]?\d+)?").Cast(Of Match).Select(Function(m) Double.Parse(m.Value, NumberStyles.Float, CultureInfo.InvariantCulture)).ToArray())
            ElseIf line <> "End Polygon" Then
                ' The first line that is none of Begin Polygon, Vertex or End Polygon ends the
                ' brush, so later log output is not read as polygons.
                Exit For
            End If
        Next
        ' When the header is found but no polygon follows, this is an empty list rather than
        ' Nothing.
        Return polys
    End Function

    ''' <summary>
    ''' Signed area of a polygon's projection on the XY plane.
    ''' </summary>
    Function Area(ByVal poly As List(Of Double())) As Double
        ' Shoelace sum over consecutive vertex pairs, with Mod wrapping the last vertex back to
        ' the first and Z ignored; for the square (0,0),(1,0),(1,1),(0,1) the terms are 0, 1, 1,
        ' 0, giving 2 / 2 = 1, positive because that order runs counter-clockwise seen from +Z. An
        ' empty polygon gives 0.
        Return Enumerable.Range(0, poly.Count).Sum(Function(i) poly(i)(0) * poly((i + 1) Mod poly.Count)(1) - poly((i + 1) Mod poly.Count)(0) * poly(i)(1)) / 2
    End Function

End Module

Public Class BuilderTests
    ''' <summary>
    ''' Left-clicks the builder's button in the main window's builder panel.
    ''' </summary>
    Private Shared Sub ClickButton(ByVal name As String)
        ' Each panel button holds its builder's index in the loader's list as its Tag, so the
        ' button is found by that index.
        Dim idx = BrushBuilderLoader.BrushBuilders.IndexOf(Builder(name))
        Press(Ui.Main.flpBrushBuilders.Controls.Cast(Of Control).First(Function(c) CInt(c.Tag) = idx))
    End Sub

    Private Shared Function VertexKey(ByVal v As Double()) As String
        ' Rounding to two places gives a vertex shared by two polygons one key despite tiny float
        ' differences, and adding 0.0 turns negative zero into positive zero, so -0.001 and 0.004
        ' both give 0.00.
        Return String.Join(" ", v.Select(Function(x) (Math.Round(x, 2) + 0.0).ToString("F2", CultureInfo.InvariantCulture)))
    End Function

    Private Shared Function OpenProps(ByVal b As BrushBuilder) As PropWindow
        b.ShowProperties()
        ' Single throws unless exactly one PropWindow is open, so a window left open by another
        ' test makes this fail.
        Return Application.OpenForms.OfType(Of PropWindow).Single()
    End Function

    Private Shared Function Row(ByVal w As PropWindow, ByVal field As String) As TextBox
        ' Labels and text boxes are paired by position: the index of the label reading the field
        ' name plus a colon picks the text box at the same index.
        Dim i = w.Panel1.Controls.OfType(Of Label).ToList().FindIndex(Function(l) l.Text = field & ":")
        Return w.Panel1.Controls.OfType(Of TextBox)().ElementAt(i)
    End Function

    <Theory>
    <InlineData("LinearStairBuilder", False)>
    <InlineData("CubeBuilder", True)>
    <InlineData("CylinderBuilder", True)>
    <InlineData("ConeBuilder", True)>
    <InlineData("SheetBuilder", False)>
    <InlineData("VolumetricBuilder", False)>
    <InlineData("CurvedStairBuilder", True)>
    <InlineData("SpiralStairBuilder", True)>
    <InlineData("TetrahedronBuilder", True)>
    Public Sub ButtonSendsTheBuiltBrushToTheEngine(ByVal name As String, ByVal closed As Boolean)
        Ui.Run(Sub()
                   Ui.TakeLog()
                   ClickButton(name)
                   Dim log = Ui.TakeLog()
                   ' The log must hold the header, an empty line and then the builder's own
                   ' BuildT3D text with CRLF turned into LF, so the button sends exactly what the
                   ' builder builds.
                   Assert.Contains("BRUSH SET" & vbLf & vbLf & Builder(name).BuildT3D().Replace(vbCrLf, vbLf), log, StringComparison.OrdinalIgnoreCase)
                   Dim polys = LastBrush(log)
                   Assert.NotEmpty(polys)
                   If Not closed Then Return
                   ' A closed brush: every edge is shared by exactly two polygons.
                   Dim edges = polys.SelectMany(Function(p) p.Select(Function(v, i) {VertexKey(v), VertexKey(p((i + 1) Mod p.Count))}.OrderBy(Function(k) k, StringComparer.Ordinal)))
                   ' A group whose count is not two is listed with its count, so a failure names
                   ' the edges at fault.
                   Assert.Empty(edges.GroupBy(Function(e) String.Join(" / ", e)).Where(Function(g) g.Count() <> 2).Select(Function(g) g.Key & " x" & g.Count()))
               End Sub)
    End Sub

    <Theory>
    <InlineData("LinearStairBuilder", "NumSteps", 1)>
    <InlineData("CubeBuilder", "Height", 0)>
    <InlineData("CylinderBuilder", "Sides", 2)>
    <InlineData("ConeBuilder", "CapHeight", 256)>
    <InlineData("SheetBuilder", "Width", -1)>
    <InlineData("VolumetricBuilder", "NumSheets", 1)>
    <InlineData("CurvedStairBuilder", "AngleOfCurve", 360)>
    <InlineData("SpiralStairBuilder", "NumStepsPer360", 2)>
    <InlineData("TetrahedronBuilder", "SphereExtrapolation", 6)>
    Public Sub ButtonWarnsOfABadValueAndSendsNothing(ByVal name As String, ByVal field As String, ByVal value As Integer)
        Ui.Run(Sub()
                   ' The field is read by reflection and its value kept, because the same builder
                   ' object is used again by later tests.
                   Dim b = Builder(name), f = b.GetType().GetField(field), old = f.GetValue(b)
                   ' Built once with good values, so the old brush is there to be sent again.
                   Assert.NotEqual("", b.BuildT3D())
                   f.SetValue(b, value)
                   Try
                       Ui.TakeLog()
                       Assert.StartsWith("Warning", Ui.WithDialogs(Sub() ClickButton(name)))
                       Assert.DoesNotContain("BRUSH SET", Ui.TakeLog(), StringComparison.OrdinalIgnoreCase)
                       Dim t3d As String = Nothing
                       ' Run inside WithDialogs so any dialog it shows is handled; it must return
                       ' an empty string rather than the brush built earlier.
                       Ui.WithDialogs(Sub() t3d = b.BuildT3D())
                       Assert.Equal("", t3d)
                   Finally
                       f.SetValue(b, old)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' A library of interfaces beside the builders (they have no base type) is passed over.
    ''' </summary>
    <Fact>
    Public Sub LoaderPassesOverALibraryOfInterfaces()
        Ui.Run(Sub()
                   Dim names = BrushBuilderLoader.BrushBuilders.Select(Function(b) b.Name).ToList()
                   Dim extra = Path.Combine(InMyDir("BrushBuilders"), "Interfaces.dll")
                   ' The xUnit abstractions assembly serves as the library of interfaces;
                   ' overwrite is True so a copy left by an interrupted run does not stop the
                   ' test.
                   File.Copy(GetType(Xunit.Abstractions.ITest).Assembly.Location, extra, True)
                   Try
                       BrushBuilderLoader.LoadBuilders()
                       Assert.Equal(names, BrushBuilderLoader.BrushBuilders.Select(Function(b) b.Name))
                   Finally
                       File.Delete(extra)
                       ' Reloading after the delete rebuilds the list without the extra file for
                       ' the tests that follow.
                       BrushBuilderLoader.LoadBuilders()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub PropertiesWindowEditsTheBuildersFieldsAndBuilds()
        Ui.Run(Sub()
                   ' Held As Object so Height can be reached later by late binding without naming
                   ' the concrete builder type.
                   Dim cube As Object = Builder("CubeBuilder")
                   Dim w = OpenProps(cube)
                   Dim fields = CType(cube, BrushBuilder).GetType().GetFields().Where(Function(f) f.IsDefined(GetType(EditableBBPropertyAttribute), True))
                   Assert.Equal(fields.Select(Function(f) f.Name & ":"), w.Panel1.Controls.OfType(Of Label).Select(Function(l) l.Text))
                   Try
                       Ui.TakeLog()
                       Row(w, "Height").Text = "512"
                       Press(w.btnBuild)
                       ' The Z values of every vertex in the brush sent by Build; their spread
                       ' must equal the typed height, showing the text reached the field before
                       ' building.
                       Dim zs = LastBrush(Ui.TakeLog()).SelectMany(Function(p) p).Select(Function(v) v(2)).ToList()
                       Assert.Equal(512.0, zs.Max() - zs.Min())
                   Finally
                       cube.Height = 256
                   End Try
                   w.Close()
                   Dim again = OpenProps(cube)
                   Assert.True(again.Visible)
                   again.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub LeftAndRightToggleABooleanRow()
        Ui.Run(Sub()
                   Dim cube As Object = Builder("CubeBuilder")
                   Dim tb = Row(OpenProps(cube), "Hollow")
                   ' OnKeyDown is protected, so it is invoked by reflection to run the text box's
                   ' key handling as a real key press would.
                   Dim press = Sub(k As Keys) GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tb, {New KeyEventArgs(k)})
                   Try
                       press(Keys.Left)
                       Assert.True(CBool(cube.Hollow))
                       press(Keys.Right)
                       Assert.False(CBool(cube.Hollow))
                   Finally
                       cube.Hollow = False
                       tb.FindForm().Close()
                   End Try
               End Sub)
    End Sub

    <Theory>
    <InlineData(True, "^Vertex X=\S+ Y=\S+ Z=\S+$")>
    <InlineData(False, "^Vertex \S+, \S+, \S+$")>
    Public Sub VertexSyntaxFollowsUseU95Syntax(ByVal u95 As Boolean, ByVal pattern As String)
        Ui.Run(Sub()
                   Dim old = BrushBuilder.UseU95Syntax
                   BrushBuilder.UseU95Syntax = u95
                   Try
                       Ui.TakeLog()
                       ClickButton("CubeBuilder")
                       Dim verts = Ui.TakeLog().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.StartsWith("Vertex")).ToList()
                       ' A cube has six faces of four vertices each, so 24 Vertex lines.
                       Assert.Equal(24, verts.Count)
                       Assert.All(verts, Sub(l) Assert.Matches(pattern, l))
                   Finally
                       BrushBuilder.UseU95Syntax = old
                   End Try
               End Sub)
    End Sub
End Class
