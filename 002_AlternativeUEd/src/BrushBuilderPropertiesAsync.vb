' Builds an editing form at run time for whichever brush builder it is given. EditProps finds the
' builder's fields marked with EditableBBPropertyAttribute by reflection, and
' CreatePropertyControls lays out one label and one text box per field. The text box handlers then
' convert what the user types and write it straight into the builder's field. Boolean and enum
' fields get read-only boxes that are toggled by double-click or the arrow keys. EditProps must
' run before any handler fires, because theBrush and properties are only set there.
Imports System.Reflection

Public Class BrushBuilderPropertiesAsync

    ''' <summary>
    ''' labels, textboxes, properties and descriptions are parallel by index. Row i's text box edits
    ''' properties(i), and each handler finds i with textboxes.IndexOf.
    ''' </summary>
    Private labels As New List(Of Label)
    Private textboxes As New List(Of TextBox)
    Private properties As List(Of FieldInfo)
    Private descriptions As New List(Of String)
    Private theBrush As BrushBuilder
    ''' <summary>
    ''' Set to False only while SwitchTextBoxEnum writes an enum name into a box, so TextChanged
    ''' does not try to store that text again.
    ''' </summary>
    Private CanChangeValue As Boolean = True

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Gets the fields of a brush builder that are marked as editable, and optionally their help messages.
    ''' </summary>
    Private Function GetBrushProperties(ByVal brush As BrushBuilder, Optional ByVal descriptions As List(Of String) = Nothing) As List(Of FieldInfo)
        ' GetFields with no arguments returns public fields only, inherited ones included. A
        ' private field is never shown, even when it carries the attribute.
        Dim fields As FieldInfo() = brush.GetType().GetFields()
        Dim result As New List(Of FieldInfo)

        ' Cleared here so that descriptions and the returned list grow together and stay
        ' index-aligned.
        If descriptions IsNot Nothing Then descriptions.Clear()

        For Each field As FieldInfo In fields
            Dim editable As Boolean = False

            For Each attr As Object In field.GetCustomAttributes(True)
                If attr.GetType() Is GetType(EditableBBPropertyAttribute) Then
                    editable = True
                    If descriptions IsNot Nothing Then descriptions.Add(CType(attr, EditableBBPropertyAttribute).Help)
                End If
            Next

            If editable Then result.Add(field)
        Next

        Return result
    End Function

    Private Sub CreatePropertyControls()
        Text = theBrush.GetType().Name & " properties"

        ' Remove the old controls.
        For i As Integer = 0 To labels.Count - 1
            labels(i).Dispose()
            textboxes(i).Dispose()
        Next

        labels.Clear()
        textboxes.Clear()

        ' Create a label and a text box for each property.
        For i As Integer = 0 To properties.Count - 1
            Dim lbl As New Label()
            lbl.Parent = Panel1
            lbl.AutoSize = True
            lbl.Text = properties(i).Name & ":"
            ' Rows are 21 pixels apart, so row 3 sits at y = 5 + 63 = 68.
            lbl.Location = New Point(5, 5 + i * 21)
            MainToolTip.SetToolTip(lbl, descriptions(i))
            labels.Add(lbl)

            Dim tb As New TextBox()
            tb.Parent = Panel1
            ' The text box fills the right half of the panel: with a panel 300 wide it starts at x
            ' = 150 and is 145 wide.
            tb.Location = New Point(CInt(Panel1.Width / 2), 5 + i * 21)
            tb.Size = New Size(CInt(Panel1.Width / 2 - 5), 20)
            ' An enum is shown by name, looked up by its numeric value in the name array. This
            ' relies on the enum's values running 0, 1, 2 … in declaration order.
            tb.Text = CStr(If(properties(i).FieldType.IsEnum, [Enum].GetNames(properties(i).FieldType)(CInt(properties(i).GetValue(theBrush))), properties(i).GetValue(theBrush)))
            MainToolTip.SetToolTip(tb, descriptions(i))

            ' ReadOnly marks a box that cycles instead of taking typed text; IsTextBoxBool depends
            ' on this flag.
            If properties(i).FieldType Is GetType(Boolean) Or properties(i).FieldType.IsEnum Then
                tb.ReadOnly = True
                AddHandler tb.MouseDoubleClick, AddressOf BoolTextBox_MouseDoubleClick
            End If

            AddHandler tb.TextChanged, AddressOf TextBox_TextChanged
            AddHandler tb.GotFocus, AddressOf TextBox_GotFocus
            AddHandler tb.KeyDown, AddressOf TextBox_KeyDown
            textboxes.Add(tb)
        Next
    End Sub

    Public Sub EditProps(ByVal brush As BrushBuilder)
        theBrush = brush
        properties = GetBrushProperties(theBrush, descriptions)
        CreatePropertyControls()
        Me.Show()
    End Sub

    Private Sub BoolTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dim tb As TextBox = CType(sender, TextBox)
        If properties(textboxes.IndexOf(tb)).FieldType.IsEnum Then SwitchTextBoxEnum(tb, textboxes.IndexOf(tb))
        SwitchTextBoxBool(tb)
    End Sub

    Private Sub SwitchTextBoxEnum(ByVal tb As TextBox, ByVal propIndex As Integer)
        ' Advances to the next enum value and wraps around: with three names, value 2 becomes (2 +
        ' 1) Mod 3 = 0.
        properties(propIndex).SetValue(theBrush, (properties(propIndex).GetValue(theBrush) + 1) Mod [Enum].GetNames(properties(propIndex).FieldType).GetLength(0))
        CanChangeValue = False
        tb.Text = [Enum].GetNames(properties(propIndex).FieldType)(CInt(properties(propIndex).GetValue(theBrush)))
        CanChangeValue = True
    End Sub

    Private Sub SwitchTextBoxBool(ByVal tb As TextBox)
        ' The comparison ignores case, and any other text is left as it is. Setting Text raises
        ' TextChanged, which converts "True" or "False" and stores it in the field.
        If tb.Text.ToLower() = "true" Then
            tb.Text = "False"
        ElseIf tb.Text.ToLower() = "false" Then
            tb.Text = "True"
        End If
        tb.SelectionLength = 0
    End Sub

    Private Function IsTextBoxBool(ByVal tb As TextBox) As Boolean
        Return tb.ReadOnly
    End Function

    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If CanChangeValue Then
            Dim propType As Type
            Dim propIndex As Integer = textboxes.IndexOf(CType(sender, TextBox))
            propType = properties(propIndex).FieldType
            Dim newValue As Object
            Dim newText As String = CType(sender, TextBox).Text

            ' Ignore values that can't be converted to the property's type.
            Try
                ' The invariant culture means "1.5" parses with a dot whatever the user's locale.
                ' Text that cannot be converted yet, such as "-" or "1.5" for an Integer, is
                ' skipped, so the field keeps its last valid value.
                newValue = Convert.ChangeType(newText, propType, Globalization.CultureInfo.InvariantCulture)
            Catch ex As InvalidCastException
                Return
            Catch ex As FormatException
                Return
            Catch ex As OverflowException
                Return
            End Try

            properties(propIndex).SetValue(theBrush, newValue)
        End If
    End Sub

    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim tb As TextBox = CType(sender, TextBox)
        tb.SelectAll()
    End Sub

    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim tb As TextBox = CType(sender, TextBox)
        Dim rowIndex As Integer

        If e.KeyCode = Keys.Down Then
            rowIndex = textboxes.IndexOf(tb)
            ' Up and Down move between rows and stop at the first and last. TextBox_GotFocus then
            ' selects the whole text of the new row.
            If rowIndex < textboxes.Count - 1 Then textboxes(rowIndex + 1).Focus()
        ElseIf e.KeyCode = Keys.Up Then
            rowIndex = textboxes.IndexOf(tb)
            If rowIndex > 0 Then textboxes(rowIndex - 1).Focus()
        ElseIf e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            ' Left and Right toggle only read-only boxes; in an editable box they move the caret
            ' as usual.
            If IsTextBoxBool(tb) Then SwitchTextBoxBool(tb)
        End If
    End Sub

    Private Sub btnBuild_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuild.Click
        ' BuildPressed raises Built only when the builder's Build returns True.
        theBrush.BuildPressed()
    End Sub
End Class
