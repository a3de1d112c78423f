''' <summary>
''' Builds the class hierarchy once per tree by asking the wrapper DLL for each class's children, so
''' building costs one DLL call per class.
''' </summary>
Public Module UnClassTree
#Region "Class data structure"
    ''' <summary>Represents a class and its subclasses.</summary>
    Public Class UnClass
        ''' <summary>If the class getting method is 1995, the ID variable
        ''' is used when communicating with UnrealEd.</summary>
        Public ID As String
        ''' <summary>The name of this class</summary>
        Public Name As String
        ''' <summary>The parent of this class or NULL if
        ''' this is the root class.</summary>
        Public Parent As UnClass
        ''' <summary>A list of classes that are subclasses of this one.</summary>
        Public Subclasses As New List(Of UnClass)
        ''' <summary>Adds a subclass to this class.</summary>
        ''' <param name="c">The <see cref="UnClass" /> object to be added
        ''' as a subclass to this one.</param>
        Public Sub AddSubclass(ByVal c As UnClass)
            Subclasses.Add(c)
            ' Parent is set here and nowhere else, so only classes added through AddSubclass can
            ' be found by GetParent.
            c.Parent = Me
        End Sub

        'Constructors
        Sub New()
            'empty
        End Sub
        ''' <summary>Constructs a new <see cref="UnClass" /> with
        ''' the specified name.</summary>
        ''' <param name="name">The name the class will have.</param>
        Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        'Load 
        ''' <summary>Generates subclasses for this class.</summary>
        Public Sub GenerateSubclasses()
            'What are we doing? We are taking an array of class names
            'from UnrealEd, creating UnClass objects for them, and
            'generating subclasses on those, too (recursively).

            'First off, get an array of subclasses to our parent
            'class in a class-getting method-dependent way.
            Dim classes() As String = New String() {}
            ' Classes stays an empty array unless one of these cases fills it, and then the loop
            ' below does nothing.
            Select Case ClassGettingMethod
                Case EClassGettingMethod.Unreal1995
                    classes = EdModule.UnrW.GetClassesUnder1995(ID)
                Case EClassGettingMethod.Unreal084
                    classes = EdModule.UnrW.GetClassesUnder084(Name)
                Case EClassGettingMethod.Unreal088
                    classes = EdModule.UnrW.GetClassesUnder088(Name)
            End Select

            'Loop through all classes, create UnClasses
            'out of them, add the new UnClasses to our list
            For n As Integer = 0 To classes.GetUpperBound(0)
                Dim line As String = classes(n)

                'Construct the class
                Dim child As New UnClass
                If ClassGettingMethod = EClassGettingMethod.Unreal1995 Then
                    'If 1995 class getting method, break the string
                    'apart to names and IDs.
                    Dim parts() As String = line.Split(" "c)
                    ' The name is the last space-separated token and the ID the first; "12 Actor"
                    ' gives ID "12" and Name "Actor". A line with no space gives the same string
                    ' for both.
                    child.Name = parts(parts.GetUpperBound(0))
                    child.ID = parts(0)
                Else
                    'Otherwise we have no ID. Name is the name.
                    child.Name = line
                End If

                'Add our child to us
                AddSubclass(child)

                'Generate subclasses on our child recursively
                child.GenerateSubclasses()
            Next
        End Sub

        'Search
        ''' <summary>Finds the specified class or its subclass. Returns NULL if
        ''' unable to find.</summary>
        ''' <param name="name">The name of the class</param>
        Public Function FindClass(ByVal name As String) As UnClass
            ' Unlike FindSubclass, this also matches the class itself.
            If Me.Name = name Then Return Me
            Return FindSubclass(name)
        End Function
        ''' <summary>Finds the specified subclass of this one. Returns Nothing
        ''' if unable to find.</summary>
        ''' <param name="name">The name of the subclass</param>
        Public Function FindSubclass(ByVal name As String) As UnClass
            For n As Integer = 0 To Subclasses.Count - 1
                ' Depth-first in subclass order, so if a name appears twice the first branch wins.
                If Subclasses(n).Name = name Then Return Subclasses(n) 'stop and return if direct subclass found.
                Dim uc As UnClass = Subclasses(n).FindSubclass(name) 'then check if there's a branch subclass.
                If uc IsNot Nothing Then Return uc 'if search returned some result, return it.
            Next
            Return Nothing 'didn't find
        End Function
        ''' <summary>Returns a <see cref="List(Of UnClass)" />, containing
        ''' this class and its subclasses.</summary>
        Public Function GetClassAndAllSubclasses() As List(Of UnClass)
            ' This class comes last, after all of its descendants.
            Dim n As List(Of UnClass) = GetAllSubclasses()
            n.Add(Me)
            Return n
        End Function
        ''' <summary>Returns a <see cref="List(Of UnClass)" />, containing
        ''' the subclasses of this class.</summary>
        Public Function GetAllSubclasses() As List(Of UnClass)
            Dim n As New List(Of UnClass)
            n.AddRange(Subclasses)
            ' The For bound is read once, so only the direct subclasses are walked here. Each one
            ' appends its whole subtree, giving direct children first and then each child's
            ' descendants.
            For m As Integer = 0 To n.Count - 1
                n.AddRange(n(m).GetAllSubclasses)
            Next
            Return n
        End Function
    End Class
#End Region

    'The only instance of the root class will be stored in this variable.
    Public ClassTree As UnClass
    'This variable stores how UnrealEd's interface wrapper DLL gets a list of classes.
    Public ClassGettingMethod As EClassGettingMethod

    ''' <summary>Specifies how UnrealEd's interface wrapper DLL gets classes.</summary>
    Public Enum EClassGettingMethod
        Unreal1995
        Unreal084
        Unreal088
    End Enum

    ''' <summary>Generates a tree of classes in <see cref="ClassTree" />
    ''' using the specified base class and class getting method.</summary>
    ''' <param name="root">The root class.</param>
    Public Sub GenerateTree(ByVal root As String)
        'Create a root class
        ClassTree = New UnClass(root)
        ' Only the 1995 method reads ID; the other methods ask by Name.
        If ClassGettingMethod = EClassGettingMethod.Unreal1995 Then
            'In Unreal 1995, the name "Root" is special. It
            'is the root class. So, the root class will technically
            'be named "Root" even though the user tries to create
            'a class tree with another root class.
            ClassTree.ID = "Root"
        End If

        'populate our classes recursively.
        ClassTree.GenerateSubclasses()
    End Sub
    ''' <summary>Generates a tree of classes in <see cref="ClassTree" />
    ''' using available class getting methods, starting with the latest one.</summary>
    Public Sub GenerateTree()
        'Try to generate the tree under the latest possible EClassGettingMethod.
        'The root class is Object.
        ClassGettingMethod = EClassGettingMethod.Unreal088
        GenerateTree("Object")
        ' An empty root means this method found nothing, so the next older method is tried.
        ' ClassTree is rebuilt each time, so earlier attempts leave nothing behind.
        If ClassTree.Subclasses.Count = 0 Then
            'If nothing was generated, try Unreal 0.84
            'The root class is Actor.
            ClassGettingMethod = EClassGettingMethod.Unreal084
            GenerateTree("Actor")

            If ClassTree.Subclasses.Count = 0 Then
                'Try 0.82
                'The root class is Root.
                ClassGettingMethod = EClassGettingMethod.Unreal084
                GenerateTree("Root")

                If ClassTree.Subclasses.Count = 0 Then
                    'Finally try 1995
                    'In Unreal 1995, you must call the root class "Root"
                    ClassGettingMethod = EClassGettingMethod.Unreal1995
                    ' If this also yields nothing, ClassTree is a lone root and ClassGettingMethod
                    ' stays Unreal1995.
                    GenerateTree("Root")
                End If
            End If
        End If
    End Sub

    ''' <summary>Returns the parent of the class with the specified name.</summary>
    Public Function GetParent(ByVal child As String) As String
        ' The child must be a class below the root. For the root's own name or an unknown name,
        ' FindSubclass returns Nothing and this line throws.
        Return ClassTree.FindSubclass(child).Parent.Name
    End Function
End Module
