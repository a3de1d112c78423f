Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one UI thread, where the program's default form instances live, and keeps
''' the stand-in engine's log (it writes to standard output).
''' </summary>
Friend Module Ui
    Private Anchor As Form
    Private ReadOnly Log As New StringWriter

    Private Sub Start()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Anchor = New Form With {.ShowInTaskbar = False}
                                Dim h = Anchor.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Runs action on the UI thread, with the main window started as the program starts it.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        If Anchor Is Nothing Then Start()
        Dim err As ExceptionDispatchInfo = Nothing
        ' The runner shares standard output, so it is the log only while test code runs.
        Dim runnerOut = Console.Out
        Console.SetOut(Log)
        Anchor.Invoke(Sub()
                          Try
                              If Not Main.Visible Then Main.Show()
                              action()
                          Catch ex As Exception
                              err = ExceptionDispatchInfo.Capture(ex)
                          End Try
                      End Sub)
        Console.SetOut(runnerOut)
        If err IsNot Nothing Then err.Throw()
    End Sub

    ''' <summary>
    ''' Runs action as Run does, with a setting changed, then puts the old value back. The change
    ''' is made once the main window has loaded the settings file.
    ''' </summary>
    Public Sub WithSetting(ByVal name As String, ByVal value As String, ByVal action As Action)
        Run(Sub()
                Dim old = EdSettings.Settings.GetProp(name, "")
                EdSettings.Settings.SetProp(name, value)
                Try
                    action()
                Finally
                    EdSettings.Settings.SetProp(name, old)
                End Try
            End Sub)
    End Sub

    ''' <summary>
    ''' The program's default form instances (its My.Forms).
    ''' </summary>
    Public ReadOnly Property Forms As Global.AlternativeUEd.My.MyProject.MyForms
        Get
            Return Global.AlternativeUEd.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Main As SingleWindowInterface
        Get
            Return Forms.SingleWindowInterface
        End Get
    End Property

    ''' <summary>
    ''' The engine log written since the last call, with the line breaks inside a command (which
    ''' the stand-in writes as \n) restored.
    ''' </summary>
    Public Function TakeLog() As String
        Dim s = Log.ToString().Replace("\n", vbLf)
        Log.GetStringBuilder().Clear()
        Return s
    End Function

    ''' <summary>
    ''' The folder the tests write their files in. Mono's file dialog opens in the folder of the
    ''' last file chosen, and hangs when it closes while it still draws pictures found there.
    ''' </summary>
    Public ReadOnly Property TempDir As String
        Get
            Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "AlternativeUEd.Tests")).FullName
        End Get
    End Property

    Private Counter As Integer

    ''' <summary>
    ''' A name no other test uses: the stand-in keeps its state through the whole run.
    ''' </summary>
    Public Function Unique(ByVal prefix As String) As String
        Counter += 1
        Return prefix & Counter & "x" & Environment.TickCount Mod 100000
    End Function

    ''' <summary>
    ''' Clicks a button or menu item as the user would.
    ''' </summary>
    Public Sub Press(ByVal item As Object)
        If TypeOf item Is MenuItem Then
            DirectCast(item, MenuItem).PerformClick()
        ElseIf TypeOf item Is ToolStripItem Then
            DirectCast(item, ToolStripItem).PerformClick()
        Else
            item.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item, {EventArgs.Empty})
        End If
    End Sub

    Private Sub ClickText(ByVal f As Form, ByVal ParamArray texts() As String)
        f.Controls.OfType(Of Button).First(Function(b) texts.Contains(b.Text)).PerformClick()
    End Sub

    ''' <summary>
    ''' Answers each dialog once it is the innermost window: a file dialog with file, a question
    ''' with Yes, an input box with the next of inputs, and the program's own dialog through own.
    ''' </summary>
    Public Function Answer(ByVal file As String, Optional ByVal own As Action(Of Form) = Nothing, Optional ByVal inputs As String() = Nothing) As Action(Of Form)
        Dim texts As New Queue(Of String)(If(inputs, {}))
        Return Sub(f)
                   Dim tm As New Windows.Forms.Timer With {.Interval = 20}
                   AddHandler tm.Tick, Sub()
                                           If f.IsDisposed Then tm.Dispose()
                                           If Not f.Visible OrElse Application.OpenForms.Cast(Of Form).Last() IsNot f Then Return
                                           tm.Dispose()
                                           If f.GetType().FullName.StartsWith("System.Windows.Forms.CommonDialog") Then
                                               f.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                               ClickText(f, "Open", "Save")
                                           ElseIf f.Controls.OfType(Of Button).Any(Function(b) b.Text = "Yes") Then
                                               ClickText(f, "Yes")
                                           ElseIf f.GetType() Is GetType(Form) Then
                                               f.Controls.OfType(Of TextBox).Single().Text = texts.Dequeue()
                                               ClickText(f, "OK")
                                           Else
                                               own(f)
                                           End If
                                       End Sub
                   tm.Start()
               End Sub
    End Function

    ''' <summary>The texts of the message boxes that action shows (Mono's message box draws its text).</summary>
    Public Function Shown(ByVal action As Action) As String
        Dim text = ""
        WithDialogs(action, Sub(f)
                                text &= CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)) & vbLf
                                f.Close()
                            End Sub)
        Return text
    End Function

    ''' <summary>The loaded brush builder of that name (Single: each builder is loaded once).</summary>
    Public Function Builder(ByVal name As String) As BrushBuilder
        Return BrushBuilderLoader.BrushBuilders.Single(Function(b) b.Name = name)
    End Function

    ''' <summary>
    ''' Runs action while answer handles each modal window it opens (a message box, a dialog);
    ''' returns the titles and texts of those windows.
    ''' </summary>
    Public Function WithDialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As String
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim seen As New Text.StringBuilder
        Dim tm As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    If before.Contains(f) OrElse Not f.Modal Then Continue For
                                    before.Add(f)
                                    seen.AppendLine(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                    If answer IsNot Nothing Then answer(f) Else f.Close()
                                Next
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            tm.Dispose()
        End Try
        Return seen.ToString()
    End Function
End Module
