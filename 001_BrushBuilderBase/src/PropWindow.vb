' Builds an editing form for a BrushBuilder: reflection picks out the brush's public fields that
' carry an EditableBBPropertyAttribute, and each one gets a label and a textbox on Panel1.
' EditProps is the entry point: it collects the fields and their help texts, rebuilds the
' controls, then shows the window. Edits are written back to the brush field as they happen. The
' properties, descriptions and textboxes lists are kept in step by index, and every event handler
' finds its field through the textbox's position.
Imports System.Reflection
Imports System.ComponentModel


Class PropWindow

    Dim labels As New List(Of Label)
    Dim textboxes As New List(Of TextBox)
    Dim properties As List(Of System.Reflection.FieldInfo)
    Dim descriptions As New List(Of String)
    Dim theBrush As BrushBuilder
    Dim CanChangeValue As Boolean = True

#Region "Brush and properties"

    ''' <summary>
    ''' Only attributes whose type is exactly EditableBBPropertyAttribute count. Each match adds its
    ''' Help text to descriptions, which is cleared first, so descriptions(i) lines up with the
    ''' returned field i.
    ''' </summary>
    Private Function GetBrushProperties(ByVal brush As BrushBuilder, Optional ByVal descriptions As List(Of String) = Nothing) As List(Of System.Reflection.FieldInfo)
        Dim fields() As FieldInfo
        fields = brush.GetType.GetFields()
        Dim res As New List(Of FieldInfo)
        If descriptions IsNot Nothing Then
            descriptions.Clear()
        End If
        For Each item As FieldInfo In fields

            'Add single property only if its custom attribute is a EditableBBProperty.
            Dim isEBBP As Boolean = False
            For Each attrib In item.GetCustomAttributes(True)
                If attrib.GetType Is GetType(EditableBBPropertyAttribute) Then
                    isEBBP = True
                    If descriptions IsNot Nothing Then
                        descriptions.Add(DirectCast(attrib, EditableBBPropertyAttribute).Help)
                    End If
                End If
            Next
            If isEBBP Then
                res.Add(item)
            End If
        Next

        Return res

    End Function


    ''' <summary>
    ''' Old controls are disposed before the rows are rebuilt, so calling EditProps again for
    ''' another brush replaces the rows rather than adding to them.
    ''' </summary>
    Private Sub CreatePropertyControls()

        Me.Text = theBrush.GetType.Name & " properties"
        'Remove existing controls
        For i As Integer = 0 To labels.Count - 1
            labels(i).Dispose()
            textboxes(i).Dispose()
        Next
        labels.Clear()
        textboxes.Clear()


        For i As Integer = 0 To properties.Count - 1
            Dim lab As New Label
            lab.Parent = Panel1
            lab.AutoSize = True
            lab.Text = properties(i).Name & ":"
            ' Rows are spaced 21 pixels apart, so row 3 sits at y = 5 + 3*21 = 68.
            lab.Location = New Point(5, 5 + i * 21)
            MainToolTip.SetToolTip(lab, descriptions(i))
            labels.Add(lab)

            Dim val As New TextBox
            val.Parent = Panel1
            val.Location = New Point(Panel1.Width / 2, 5 + i * 21)
            val.Size = New Size(CInt(Panel1.Width / 2 - 5), 20)
            ' An enum shows its name by using the field's value as an index into the declared
            ' names. This relies on the enum's values running 0, 1, 2 and so on.
            val.Text = CStr(If(properties(i).FieldType.IsEnum, System.Enum.GetNames(properties(i).FieldType)(CInt(properties(i).GetValue(theBrush))), properties(i).GetValue(theBrush)))
            MainToolTip.SetToolTip(val, descriptions(i))

            ' Booleans and enums can't be typed into. They change only by double-click, and
            ' booleans also by Left/Right.
            If properties(i).FieldType Is GetType(Boolean) Or properties(i).FieldType.IsEnum Then

                'This gives the textbox less flicker due to window select bar.
                val.ReadOnly = True

                'Attach method to doubleclick event
                AddHandler val.MouseDoubleClick, AddressOf BoolTextBox_MouseDoubleClick
            End If

            'Add TextChanged method to changed event
            AddHandler val.TextChanged, AddressOf TextBox_TextChanged
            'Add got focus method.
            AddHandler val.GotFocus, AddressOf TextBox_GotFocus

            AddHandler val.KeyDown, AddressOf TextBox_KeyDown
            textboxes.Add(val)
        Next
    End Sub

    'From Brush
    Public Sub EditProps(ByVal brush As BrushBuilder)

        theBrush = brush
        properties = GetBrushProperties(theBrush, descriptions)
        CreatePropertyControls()

        If Me.Visible Then
            Me.Focus()
        Else
            Me.Show()
        End If


    End Sub

    'Method for changing and flipping boolean values on doubleclick
    Private Sub BoolTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim tb As TextBox = CType(sender, TextBox)
        ' After an enum cycles, SwitchTextBoxBool still runs, but it changes nothing because an
        ' enum name is never "true" or "false".
        If properties(textboxes.IndexOf(tb)).FieldType.IsEnum Then
            SwitchTextBoxEnum(tb, textboxes.IndexOf(tb))

        End If

        SwitchTextBoxBool(tb)
    End Sub


    'Switch textbox value one up unless it is at max. In that case, roll the item.
    'NOTE WORKS FOR ENUM ONLY!
    Private Sub SwitchTextBoxEnum(ByVal tb As TextBox, ByVal propIndex As Integer)
        ' Steps the value up and wraps it. With three names, value 2 becomes (2+1) Mod 3 = 0.
        properties(propIndex).SetValue(theBrush, (properties(propIndex).GetValue(theBrush) + 1) Mod System.Enum.GetNames(properties(propIndex).FieldType).GetLength(0))
        ' The field is already set here, so TextChanged is blocked while the name is written. That
        ' keeps the handler from trying to parse the name back into the enum.
        CanChangeValue = False
        tb.Text = System.Enum.GetNames(properties(propIndex).FieldType)(properties(propIndex).GetValue(theBrush))
        CanChangeValue = True
    End Sub


    'Switch textbox value BETWEEN TRUE and FALSE.
    Private Sub SwitchTextBoxBool(ByVal tb As TextBox)
        ' Changing Text raises TextChanged, and that handler parses "True" or "False" and stores
        ' it in the field.
        If tb.Text.ToLower = "true" Then
            tb.Text = "False"
        ElseIf tb.Text.ToLower = "false" Then
            tb.Text = "True"
        End If
        tb.SelectionLength = 0
    End Sub

    'Function to test if a given textbox claims to be a true/false going to be bool. 
    Private Function IsTextBoxBool(ByVal tb As TextBox) As Boolean
        ' ReadOnly is set for enum boxes as well, so Left/Right on an enum reaches
        ' SwitchTextBoxBool, which does nothing there.
        Return tb.ReadOnly
    End Function

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If CanChangeValue Then

            Dim p As Type
            Dim propIndex As Integer = textboxes.IndexOf(CType(sender, TextBox))
            p = properties(propIndex).FieldType

            Dim tstr As String = CType(sender, TextBox).Text
            Dim val As Object

            Try
                ' This runs on every keystroke. Invariant culture means "1.5" parses for a Single
                ' but "1,5" does not. On a failed parse the field keeps its last good value while
                ' the box shows the bad text.
                val = Convert.ChangeType(tstr, p, System.Globalization.CultureInfo.InvariantCulture)
            Catch ex As InvalidCastException
                Return
            Catch ex2 As FormatException
                Return
            Catch ex3 As OverflowException
                Return
            End Try


            properties(propIndex).SetValue(theBrush, val)

        End If
    End Sub

    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim tb = CType(sender, TextBox)

        ' Selecting everything lets typing replace the old value.
        tb.SelectAll()

    End Sub

    'Controls parameter selection using up-down arrows.
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Dim tb As TextBox = CType(sender, TextBox)

        If e.KeyCode = Keys.Down Then
            Dim ind = textboxes.IndexOf(tb)
            ' Focus stops at the first and last rows and does not wrap.
            If ind < textboxes.Count - 1 Then
                textboxes(ind + 1).Focus()
            End If

        ElseIf e.KeyCode = Keys.Up Then
            Dim ind = textboxes.IndexOf(tb)
            If ind > 0 Then
                textboxes(ind - 1).Focus()
            End If
        ElseIf (e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right) AndAlso IsTextBoxBool(tb) Then
            SwitchTextBoxBool(tb)
        End If


    End Sub

#End Region

    Private Sub btnBuild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuild.Click
        ' The form only passes the click on; the building itself is done by the brush.
        theBrush.BuildPressed()
    End Sub
End Class
