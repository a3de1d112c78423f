''' <summary>
''' Shows and edits one set of properties in a list view: the selected actors' properties, the level
''' properties, or a class's default properties, chosen by the LevelProperties and DefaultProperties
''' flags. RefreshAll rebuilds the caption, the category combo and the list by querying
''' UnDllLoader.GetProp with keywords from PropKeyword and PropCatsKeyword, and ParseProperties
''' turns the text reply into PropList. Selecting a row loads its value into a text box or a combo,
''' and edits then go through SetProperty, which updates PropList and the row, then sends name=value
''' back through UnDllLoader.SetProp. CanSetProperty is cleared around programmatic changes to those
''' controls so that only user edits are written back.
''' </summary>
Public Class PropertiesWindow

    ''' <summary>
    ''' One parsed property line; PropertyType keeps the raw type word, and the code checks it for
    ''' "real", "string", "boolean" or a "BYTE." prefix to decide how the value is edited and
    ''' written back.
    ''' </summary>
    Public Structure ActorProperty

        Public PropertyName As String
        Public PropertyValue As String
        Public PropertyType As String

        Public Sub New(ByVal _name As String, ByVal _value As String, ByVal _type As String)
            PropertyName = _name
            PropertyValue = _value
            PropertyType = _type
        End Sub

    End Structure

    Public LevelProperties As Boolean = False
    Public DefaultProperties As Boolean = False
    Public DefaultPropertiesClass As String
    Private PropList As List(Of ActorProperty)
    ''' <summary>
    ''' False while the window fills the value controls itself, so the TextChanged and
    ''' SelectedIndexChanged handlers do not send those values back through SetProperty.
    ''' </summary>
    Private CanSetProperty As Boolean = True

    ''' <summary>
    ''' The one open level-properties window; ShowLevelProperties opens a new one only while this is
    ''' Nothing, and FormClosed clears it again.
    ''' </summary>
    Private Shared LevelPropWindow As PropertiesWindow

    ''' <summary>
    ''' Names the property set that the GetProp and SetProp calls address; DefaultProperties takes
    ''' precedence over LevelProperties, and only the default-properties form carries a quoted class
    ''' name.
    ''' </summary>
    Public Function PropKeyword() As String
        If DefaultProperties = False Then
            If LevelProperties = False Then
                Return "properties"
            Else
                Return "levelproperties"
            End If
        Else
            Return "DefaultProperties CLASS=" & Utils.Quotes(DefaultPropertiesClass)
        End If
    End Function

    ''' <summary>
    ''' Same selection as PropKeyword, but for the category list; level properties read the default
    ''' categories of LevelInfo, and here the class name is not passed through Utils.Quotes.
    ''' </summary>
    Public Function PropCatsKeyword() As String
        If DefaultProperties = False And LevelProperties = False Then
            Return "PropCats"
        ElseIf DefaultProperties = True Then
            Return "DefaultPropCats CLASS=" & DefaultPropertiesClass
        ElseIf LevelProperties = True Then
            Return "DefaultPropCats Class=LevelInfo"
        Else
            Throw New Exception("PropertiesWindow.PropCatsKeyword: can't have DefaultProperties and LevelProperties at the same time")
        End If
    End Function

    ''' <summary>
    ''' Shortens a padded float. Example: "+000012.500000" trims to "+000012.5", the loop stops at
    ''' index 4, Remove(1, 3) gives "+12.5", and dropping the plus gives "12.5"; "+00000.000000"
    ''' ends up as "." and becomes "0".
    ''' </summary>
    Public Shared Function UndecorateFloat(ByVal floatVal As String) As String
        Dim I As Integer
        If floatVal = "" Then
            Return ""
        End If

        ' Trim strips zeros at both ends, so trailing decimal zeros go here, while leading zeros
        ' behind the sign survive and are handled by the loop.
        floatVal = floatVal.Trim("0"c)

        For I = 1 To 20
            If floatVal.Chars(I) <> "0" Then
                Exit For
            End If
        Next
        floatVal = floatVal.Remove(1, I - 1)

        If floatVal.StartsWith("+") Then floatVal = floatVal.Substring(1)
        If floatVal = "." Then
            floatVal = "0"
        ElseIf floatVal.EndsWith(".") Then
            floatVal = floatVal.Substring(0, floatVal.Length - 1)
        ElseIf floatVal.StartsWith(".") Then
            floatVal = "0" + floatVal
        End If
        Return floatVal

    End Function

    ''' <summary>
    ''' Expects lines of the form "type name=value", separated by CR or CRLF: the type runs up to
    ''' the first space, the name from there to the first equals sign, and the value is the rest.
    ''' Lines lacking either character are skipped. Example: "real Scale=+00001.500000" yields type
    ''' real, name Scale, value 1.5.
    ''' </summary>
    Public Shared Function ParseProperties(ByVal props As String) As List(Of ActorProperty)
        Dim PropList As New List(Of ActorProperty)
        Dim Prop As ActorProperty
        If props = "" Then Return PropList
        Dim lines() As String = props.Split(Chr(13))
        Dim I As Integer
        For I = 0 To lines.GetUpperBound(0)
            ' With CRLF endings, each piece after the first starts with the LF left behind by
            ' splitting on CR.
            If lines(I).StartsWith(Chr(10)) Then lines(I) = lines(I).Substring(1)
            If lines(I) = "" Then
                Continue For
            End If

            Dim j As Integer = lines(I).IndexOf(" "c) 'First space
            If j = -1 Then
                Continue For
            End If

            Dim k As Integer = lines(I).IndexOf("="c) 'first = sign
            If k = -1 Then
                Continue For
            End If


            Prop.PropertyType = lines(I).Substring(0, j)
            Prop.PropertyName = lines(I).Substring(j + 1, k - j - 1)
            Prop.PropertyValue = lines(I).Substring(k + 1)

            If Prop.PropertyType.ToLower = "real" Then Prop.PropertyValue = UndecorateFloat(Prop.PropertyValue)

            ' Prop is a structure, so Add stores a copy, and reusing the variable on later lines
            ' leaves earlier entries unchanged.
            PropList.Add(Prop)
        Next
        Return PropList
    End Function

    Private Sub PropertiesWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Debug.WriteLine("opened actorprops")
        RefreshAll()
    End Sub

    Public Sub EditDefaultProperties(ByVal className As String)
        Dim NewForm As New PropertiesWindow()
        NewForm.DefaultProperties = True
        NewForm.DefaultPropertiesClass = className
        NewForm.Show()
    End Sub

    ''' <summary>
    ''' Rows follow PropList order, so a row index equals a PropList index; the selection and edit
    ''' handlers rely on that.
    ''' </summary>
    Public Sub RefreshListView()
        PropertiesListView.BeginUpdate()
        PropertiesListView.Items.Clear()
        Dim I As Integer
        For I = 0 To PropList.Count - 1
            Dim tempitem As ListViewItem = PropertiesListView.Items.Add(PropList(I).PropertyName)
            tempitem.SubItems.Add(PropList(I).PropertyValue)
            tempitem.SubItems.Add(PropList(I).PropertyType)
        Next
        PropertiesListView.EndUpdate()
    End Sub

    Private Sub PropertiesListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PropertiesListView.SelectedIndexChanged
        CanSetProperty = False
        If PropertiesListView.SelectedItems.Count = 1 Then
            Dim Ind As Integer = PropertiesListView.SelectedIndices(0)
            tbProperty.Text = PropList(Ind).PropertyName
            ' BYTE types are enums: the text after the five-character prefix names the enum, and
            ' GetProp returns its values as a comma-separated list.
            If PropList(Ind).PropertyType.StartsWith("BYTE.", StringComparison.OrdinalIgnoreCase) Then
                tbValue.Visible = False
                cmbValueList.Visible = True
                cmbValueList.Items.Clear()
                cmbValueList.Items.AddRange(UnDllLoader.GetProp("Enum", PropList(Ind).PropertyType.Substring(5)).Split(","c))
                cmbValueList.Text = PropList(Ind).PropertyValue
            ElseIf PropList(Ind).PropertyType.ToLower() = "boolean" Then
                tbValue.Visible = False
                cmbValueList.Visible = True
                cmbValueList.Items.Clear()
                cmbValueList.Items.AddRange(New Object() {"True", "False"})
                cmbValueList.Text = PropList(Ind).PropertyValue
            Else
                tbValue.Visible = True
                cmbValueList.Visible = False
                tbValue.Text = PropList(Ind).PropertyValue
            End If
        End If
        CanSetProperty = True
    End Sub

    ''' <summary>
    ''' Writes back the value of the single selected row, reading whichever control the selection
    ''' handler made visible for that type.
    ''' </summary>
    Private Sub SetProperty()
        If CanSetProperty = False Then
            Return
        End If
        If PropertiesListView.SelectedItems.Count = 1 Then

            Dim Ind As Integer = PropertiesListView.SelectedIndices(0)

            Dim NewValue As String
            If (PropList(Ind).PropertyType.ToLower.StartsWith("byte.") Or PropList(Ind).PropertyType.ToLower() = "boolean") Then
                NewValue = cmbValueList.Text
            Else
                NewValue = tbValue.Text
            End If

            ' Indexing the list returns a copy of the structure, so the changed copy has to be
            ' stored back into PropList.
            Dim Prop As ActorProperty = PropList(Ind)
            Prop.PropertyValue = NewValue
            PropList(Ind) = Prop
            PropertiesListView.Items(Ind).SubItems(1).Text = NewValue

            ' Only string values are wrapped by Utils.Quotes; a real such as Scale with 1.5 is
            ' sent as Scale=1.5.
            Dim PropVal As String = Prop.PropertyName & "=" 'format is key=value, strings quoted
            If Prop.PropertyType.ToLower = "string" Then
                PropVal &= Utils.Quotes(NewValue)
            Else
                PropVal &= NewValue
            End If
            UnDllLoader.SetProp("Actor", PropKeyword, PropVal)
        End If
    End Sub

    Public Sub ShowLevelProperties()
        If LevelPropWindow Is Nothing Then
            LevelPropWindow = New PropertiesWindow()
            LevelPropWindow.LevelProperties = True
            LevelPropWindow.Show()
        End If
    End Sub

    Private Sub tbValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbValue.TextChanged
        SetProperty()
    End Sub

    Private Sub cmbValueList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbValueList.SelectedIndexChanged
        SetProperty()
    End Sub

    ''' <summary>
    ''' CanSetProperty stays off while these steps clear and refill the value controls, which would
    ''' otherwise fire the change handlers and write empty values back.
    ''' </summary>
    Public Sub RefreshAll()
        CanSetProperty = False

        Me.RefreshTitle()
        Me.RefreshCategories()
        Me.RefreshList()
        Me.ResetValueControls()
        Me.RefreshListView()

        CanSetProperty = True
    End Sub

    Public Sub ResetValueControls()
        ' The combo sits over the text box; the selection handler shows one and hides the other,
        ' depending on the property type.
        cmbValueList.Location = tbValue.Location
        tbProperty.Text = ""
        tbValue.Text = ""
        cmbValueList.Items.Clear()
        cmbValueList.Text = ""
    End Sub

    Public Sub RefreshList()
        Dim ActorPropKw As String = PropKeyword()
        ' Index 0 is the (All) entry and -1 means nothing is selected; both read the unfiltered
        ' set, and any other entry appends its category name.
        If cmbCategory.SelectedIndex = 0 Or cmbCategory.SelectedIndex = -1 Then
            'Same code for both
        Else
            ActorPropKw &= " CATEGORY=" & cmbCategory.SelectedItem
        End If
        PropList = ParseProperties(UnDllLoader.GetProp("Actor", ActorPropKw))
        RefreshListView()
    End Sub

    Public Sub RefreshTitle()
        If LevelProperties Then
            Text = "Level properties"
        ElseIf DefaultProperties Then
            Text = DefaultPropertiesClass & " default properties"
        Else
            Dim nactors As Integer = EdModule.UnrW.GetSelectedActorCount()
            If nactors = 0 Then
                Text = "Actor properties"
            Else
                If EdModule.UnrW.GetSelectedActorClass() = "" Then
                    Text = "Actor"
                Else
                    Text = EdModule.UnrW.GetSelectedActorClass()
                End If
                Text &= " properties"
                ' Example: three selected actors of class C give the caption "C properties (3
                ' selected)".
                If EdModule.UnrW.GetSelectedActorCount() > 1 Then Text &= " (" & EdModule.UnrW.GetSelectedActorCount() & " selected)"
            End If
        End If
    End Sub

    Public Sub RefreshCategories()
        cmbCategory.Items.Clear()
        cmbCategory.Items.Add("(All)")
        ' The reply is a space-separated list of category names; empty pieces left by repeated
        ' spaces are dropped.
        Dim cats() As String = UnDllLoader.GetProp("ACTOR", PropCatsKeyword()).Split(" "c)
        Dim I As Integer
        For I = 0 To cats.GetUpperBound(0)
            cats(I) = cats(I).Trim()
            If cats(I) <> "" Then cmbCategory.Items.Add(cats(I))
        Next
        cmbCategory.Text = "(All)"
    End Sub

    Private Sub PropertiesWindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the shared reference lets ShowLevelProperties open a fresh window next time.
        If Me Is LevelPropWindow Then LevelPropWindow = Nothing
    End Sub

    ''' <summary>
    ''' Changing category reloads PropList, so the value controls are cleared, because an earlier
    ''' selection no longer matches the new row indices.
    ''' </summary>
    Private Sub cmbCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCategory.SelectedIndexChanged
        CanSetProperty = False
        Me.RefreshList()
        Me.ResetValueControls()
        CanSetProperty = True
    End Sub
End Class
