Imports System.Drawing
Imports System.Reflection

Public Class TwoDFormTests
    ''' <summary>
    ''' The 2D shape editor as the main window's 2D button opens it, started over with one square.
    ''' </summary>
    Private Shared Function OpenEditor() As TwoDForm
        Press(Ui.Main.btn2DS)
        Dim f = Global.AlternativeUEd.My.MyProject.Forms.TwoDForm
        f.ResetShapes()
        Return f
    End Function

    Private Shared Function Shapes(ByVal f As TwoDForm) As List(Of TwoDForm.Polygon)
        Return CType(GetType(TwoDForm).GetField("Shapes", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), List(Of TwoDForm.Polygon))
    End Function

    ''' <summary>
    ''' Clicks a build button, pressing OK in the build dialog if it opens; returns the dialogs shown.
    ''' </summary>
    Private Shared Function Build(ByVal f As TwoDForm, ByVal button As String) As String
        Return Ui.WithDialogs(Sub() Press(f.Controls.Find(button, True).Single()),
                              Sub(d)
                                  If TypeOf d Is TwoDBuildProps Then CType(d, TwoDBuildProps).btnOK.PerformClick() Else d.Close()
                              End Sub)
    End Function

    <Theory>
    <InlineData("btnBuildFlat", 0, 1)>
    <InlineData("btnBuildExtrude", 0, 6)>
    <InlineData("btnBuildPoint", 0, 5)>
    <InlineData("btnBuildRevolve", 0, 0)>
    <InlineData("btnBuildRevolve", 256, 18)>
    <InlineData("btnBuildBevel", 0, 6)>
    Public Sub BuildButtonsSendTheSquaresBrush(ByVal button As String, ByVal shiftX As Integer, ByVal polygons As Integer)
        Ui.Run(Sub()
                   Dim f = OpenEditor()
                   ' As dragging the square's centre does. Revolve (4 of 8 turns by default) needs
                   ' the shape on one side of the origin, so the square about it is refused; moved
                   ' right it gives a front, a back and 4 x 4 sides.
                   Shapes(f)(0).Origin = New PointF(shiftX, 0)
                   Ui.TakeLog()
                   Dim shown = Build(f, button)
                   Dim brush = LastBrush(Ui.TakeLog())
                   If polygons = 0 Then
                       Assert.Null(brush)
                       Assert.Contains("Warning", shown)
                   Else
                       Assert.Equal(polygons, brush.Count)
                   End If
               End Sub)
    End Sub

    <Fact>
    Public Sub BuildDialogClosedWithoutOKAfterAnOKBuildsNothing()
        Ui.Run(Sub()
                   Dim f = OpenEditor()
                   Ui.TakeLog()
                   Build(f, "btnBuildExtrude")
                   Assert.NotNull(LastBrush(Ui.TakeLog()))
                   ' A depth typed and then closed without OK is not kept for the next time.
                   Dim shown As New List(Of String)
                   For i = 1 To 2
                       Ui.WithDialogs(Sub() Press(f.Controls.Find("btnBuildExtrude", True).Single()),
                                      Sub(d)
                                          shown.Add(CType(d, TwoDBuildProps).tbProp1.Text)
                                          CType(d, TwoDBuildProps).tbProp1.Text = "999"
                                          d.Close()
                                      End Sub)
                   Next
                   Assert.Null(LastBrush(Ui.TakeLog()))
                   Assert.Equal({shown(0), shown(0)}, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub RevolveWithANonNumberBuildsNothingAndKeepsItsValues()
        Ui.Run(Sub()
                   Dim f = OpenEditor()
                   Dim shown As New List(Of String)
                   Ui.TakeLog()
                   For i = 1 To 2
                       Ui.WithDialogs(Sub() Press(f.Controls.Find("btnBuildRevolve", True).Single()),
                                      Sub(d)
                                          Dim props = CType(d, TwoDBuildProps)
                                          shown.Add(props.tbProp1.Text)
                                          props.tbProp1.Text = "many"
                                          props.btnOK.PerformClick()
                                      End Sub)
                   Next
                   Assert.Null(LastBrush(Ui.TakeLog()))
                   Assert.Equal({"8", "8"}, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub BrushWithTooManyVerticesIsSetAndWarnedOfWithCheckbrush()
        Ui.Run(Sub()
                   Dim f = OpenEditor()
                   Dim s As New TwoDForm.Polygon
                   For i = 0 To 15
                       s.Verts.Add(New PointF(CSng(128 * Math.Cos(i * Math.PI / 8)), CSng(128 * Math.Sin(i * Math.PI / 8))))
                   Next
                   Shapes(f)(0) = s
                   EdSettings.Settings.SetBool("checkbrush", True)
                   Ui.TakeLog()
                   Assert.Contains("Errors in brush", Build(f, "btnBuildFlat"))
                   Assert.Equal(16, LastBrush(Ui.TakeLog()).Single().Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' A side's new vertex dragged out across the opposite side: the shape crosses itself, and no
    ''' cut can be made.
    ''' </summary>
    <Fact>
    Public Sub ShapeThatCrossesItselfIsReportedInsideOut()
        Ui.Run(Sub()
                   Dim f = OpenEditor()
                   Dim s As New TwoDForm.Polygon
                   For Each p In {New PointF(128, 128), New PointF(-128, 128), New PointF(-128, -128), New PointF(128, -128), New PointF(128, 0), New PointF(-192, 0)}
                       s.Verts.Add(p)
                   Next
                   Shapes(f)(0) = s
                   Assert.Equal("Found inside-out polygon.", Ui.Shown(Sub() Press(f.Controls.Find("btnBuildFlat", True).Single())).Trim())
               End Sub)
    End Sub

    <Fact>
    Public Sub BackgroundFileThatIsNotAPcxIsRefusedAndLeftFree()
        Ui.Run(Sub()
                   Dim f = OpenEditor()
                   Dim file = Path.Combine(TempDir, Unique("Bad") & ".pcx")
                   IO.File.WriteAllBytes(file, {10, 5, 0, 8})
                   Assert.ThrowsAny(Of Exception)(Sub() f.LoadImage(file))
                   IO.File.WriteAllBytes(file, {10})
                   IO.File.Delete(file)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConcaveShapeSplitsIntoConvexPiecesOfTheSameArea()
        Ui.Run(Sub()
                   Dim f = OpenEditor()
                   ' An S: the square with a slot from the left and one from the right, wound as the
                   ' square is. Each slot's floor has two concave corners side by side; taking a
                   ' corner's right neighbour for its left one, the split loops ("Infinite loop in
                   ' outer loop.") and loses the shape.
                   Dim s As New TwoDForm.Polygon
                   For Each p In {New PointF(128, 128), New PointF(-128, 128), New PointF(-128, -32), New PointF(64, -32), New PointF(64, -64), New PointF(-128, -64),
                                  New PointF(-128, -128), New PointF(128, -128), New PointF(128, 32), New PointF(-64, 32), New PointF(-64, 64), New PointF(128, 64)}
                       s.Verts.Add(p)
                   Next
                   Shapes(f)(0) = s
                   Ui.TakeLog()
                   Assert.Equal("", Build(f, "btnBuildFlat"))
                   Dim pieces = LastBrush(Ui.TakeLog())
                   Assert.Equal(256 * 256 - 2 * 192 * 32, pieces.Sum(Function(p) Math.Abs(Area(p))), 3)
                   For Each p In pieces
                       ' Convex: every corner turns the same way (straight corners allowed).
                       Dim turns = Enumerable.Range(0, p.Count).Select(Function(i) Area({p(i), p((i + 1) Mod p.Count), p((i + 2) Mod p.Count)}.ToList()))
                       Assert.True(turns.All(Function(t) t >= -0.001) OrElse turns.All(Function(t) t <= 0.001), "not convex")
                   Next
               End Sub)
    End Sub
End Class
