''' <summary>
''' Stateless helpers for invariant-culture number conversion, small string builders, file dialogs
''' that return an empty string on cancel, and window placement, including moving a form into a
''' container control and back out. FreeForm reverses the border, parent, top-level and dock changes
''' PutFormInside makes.
''' </summary>
Friend Module Utils
#Region "Converters"
    ''' <summary>Returns a string formatted with culture-independent crap.</summary>
    Public Function NumToStr(ByVal val As Double) As String
        ' Rounds to six decimals, then formats with a dot separator in any locale: 1.23456789
        ' becomes 1234567.89, rounds to 1234568 and scales back to about 1.234568. Math.Round
        ' rounds halves to even.
        Return (Math.Round(val * 1000000.0) * 0.000001).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function
    Public Function StrToNum(ByVal str As String) As Double
        Dim out As Double = Nothing
        ' Float style accepts sign, decimal point, exponent and surrounding whitespace but no
        ' thousands separators; unparseable text gives NaN instead of an exception.
        If Double.TryParse(str, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, out) Then
            Return out
        Else
            Return Double.NaN
        End If
    End Function
    Public Function ObjToString(ByVal obj As Object) As String
        If obj Is Nothing Then Return ""
        Return obj.ToString
    End Function
#End Region

#Region "Math"
    ''' <summary>Protects for zeros, returns 1 if received 0.</summary>
    Function no0(ByVal val As Decimal) As Decimal
        ' Lets callers divide by the result without a zero divisor; any non-zero value, negative
        ' included, passes through unchanged.
        If val = 0 Then Return 1
        Return val
    End Function
#End Region

#Region "String manipulation"
    Function Quotes(ByVal str As String) As String
        Return """" & str & """"
    End Function
    Function OnOff(ByVal value As Boolean) As String
        If value Then
            Return "ON"
        Else
            Return "OFF"
        End If
    End Function
#End Region

#Region "Dialogs"
    Public Function ShowOpenDialog(ByVal filter As String, Optional ByVal title As String = "", Optional ByVal initialDir As String = "") As String
        Dim f As OpenFileDialog = New OpenFileDialog
        f.Filter = filter
        f.Multiselect = False
        f.DereferenceLinks = True
        f.CheckFileExists = True
        If title <> "" Then f.Title = title
        If initialDir <> "" Then f.InitialDirectory = initialDir
        ' Only a single existing file can be picked, with shortcuts resolved to their targets; an
        ' empty string means the user cancelled.
        If f.ShowDialog = DialogResult.OK Then Return f.FileName Else Return ""
    End Function
    Public Function ShowSaveDialog(ByVal filter As String, Optional ByVal title As String = "", Optional ByVal initialDir As String = "", Optional ByVal fileName As String = "") As String
        Dim f As SaveFileDialog = New SaveFileDialog
        f.Filter = filter
        If fileName <> "" Then f.FileName = fileName
        If title <> "" Then f.Title = title
        If initialDir <> "" Then f.InitialDirectory = initialDir
        If f.ShowDialog = DialogResult.OK Then Return f.FileName Else Return ""
    End Function
#End Region

#Region "Forms"
    Public Sub ShowOrFocusForm(ByVal frm As Form)
        If frm.Visible Then frm.Focus() Else frm.Show()
    End Sub
    Public Sub PlaceWindowBelowCursor(ByVal window As Form)
        Dim pnt As Point = Control.MousePosition
        ' Centres the window on the cursor, then clamps it into the primary screen's working area;
        ' the Max calls come last, so an oversized window is pinned at 0. Cursor (100,50) with a
        ' 400x300 window gives (-100,-100), clamped to (0,0).
        pnt.X = CInt(pnt.X - window.Width / 2.0)
        pnt.Y = CInt(pnt.Y - window.Height / 2.0)
        pnt.X = Math.Min(My.Computer.Screen.WorkingArea.Right - window.Width, pnt.X)
        pnt.Y = Math.Min(My.Computer.Screen.WorkingArea.Bottom - window.Height, pnt.Y)
        pnt.X = Math.Max(0, pnt.X)
        pnt.Y = Math.Max(0, pnt.Y)
        window.Location = pnt
    End Sub
    Public Sub PutFormInside(ByVal form As Form, ByVal container As Control)
        ' TopLevel must be False before Parent is set, since a top-level form cannot become a
        ' child control; Dock Fill then keeps it sized with the container.
        form.FormBorderStyle = FormBorderStyle.None
        form.TopLevel = False
        form.Size = container.Size
        form.Location = Point.Empty
        form.Parent = container
        form.Dock = DockStyle.Fill
        form.Show()
    End Sub
    Public Sub FreeForm(ByVal form As Form)
        form.Dock = DockStyle.None
        form.Parent = Nothing
        form.TopLevel = True
        form.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        ' Mono keeps the freed form's window under its hidden parent, where it can't be seen; a
        ' new window handle makes it a top-level window again.
        GetType(Control).GetMethod("RecreateHandle", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, Nothing)
    End Sub
#End Region

    Public Function InMyDir(ByVal file As String) As String
        ' Resolves against the executable's folder, not the current directory.
        Return IO.Path.Combine(IO.Path.GetDirectoryName(Application.ExecutablePath), file)
    End Function

    Public Sub ShowList(Of T)(ByVal l As IList(Of T))
        Dim b As New System.Text.StringBuilder
        For n As Integer = 0 To l.Count - 1
            b.Append(l(n).ToString & " ")
        Next
        MessageBox.Show(b.ToString)
    End Sub
End Module
