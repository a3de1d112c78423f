' Declares the fields of a Windows Forms window as a Partial class, so these declarations are
' merged at compile time with any other Partial declaration of the same class. It holds public
' settings and an event for outside code, private view and load state, WithEvents references to
' its toolbar buttons, labels, tabs, numeric inputs and menu items, and two Windows message
' constants. The WithEvents fields let handlers declared with Handles clauses attach to those
' controls. The DesignerGenerated attribute marks the class as one whose generated region the
' Windows Forms designer maintains.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SingleWindowInterface
    Inherits Form

    ''' <summary>
    ''' A public Boolean that outside code can set directly; as an uninitialised field it starts
    ''' False until something assigns it.
    ''' </summary>
    Public UseFourViewPorts As Boolean

    ''' <summary>
    ''' Holds one Control reference and is Nothing until assigned, so any code reading it must allow
    ''' for the unassigned case.
    ''' </summary>
    Private centerThing As Control

    ''' <summary>
    ''' Typed as Object, so it accepts any value, including Nothing; using its members needs a cast
    ''' or late binding.
    ''' </summary>
    Public AutoModeChange As Object

    ''' <summary>
    ''' Starts False when the form is constructed, so code can tell the first run of a step from
    ''' later runs only if something sets it to True.
    ''' </summary>
    Private isLoaded As Boolean

    ''' <summary>
    ''' RaiseEvent on this event calls every attached handler in the order they were added, and does
    ''' nothing when no handler is attached.
    ''' </summary>
    Public Event EdCallback As EdCallbackEventHandler

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches Handles-clause handlers from the old
    ''' object and attaches them to the new one, so replacing a control at run time keeps its event
    ''' wiring.
    ''' </summary>
    Friend WithEvents centerPanel As System.Windows.Forms.Panel
    Friend WithEvents pbShowLog As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbCurClass As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbCurTexture As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbSelectedActorClass As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbFile As System.Windows.Forms.Label
    ''' <summary>
    ''' Both check boxes and the three-state switch below use types from the AlternativeUEd
    ''' namespace rather than the standard Windows Forms controls.
    ''' </summary>
    Friend WithEvents icbGrid As AlternativeUEd.ImageCheckBox
    Friend WithEvents icbRotGrid As AlternativeUEd.ImageCheckBox
    Friend WithEvents cmbGrid As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The four mover key labels are separate fields numbered 0 to 3, so code that touches them
    ''' must name each one, since no collection of them is declared.
    ''' </summary>
    Friend WithEvents lbMoverKey3 As System.Windows.Forms.Label
    Friend WithEvents lbMoverKey2 As System.Windows.Forms.Label
    Friend WithEvents lbMoverKey1 As System.Windows.Forms.Label
    Friend WithEvents lbMoverKey0 As System.Windows.Forms.Label
    Friend WithEvents ImageThreeStateSwitch1 As AlternativeUEd.ImageThreeStateSwitch
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnPolysFromBrush As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnPolysToBrush As System.Windows.Forms.Button
    Friend WithEvents btnBrushResetScale As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents btnBrushResetRotation As System.Windows.Forms.Button
    Friend WithEvents btnBrushResetPosition As System.Windows.Forms.Button
    Friend WithEvents btnBrushNonsolid As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnBrushSemisolid As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnBrushSolid As System.Windows.Forms.Button
    Friend WithEvents btnBrushRotateMinus45 As System.Windows.Forms.Button
    Friend WithEvents btnBrushRotatePlus45 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnBrushMirrorZ As System.Windows.Forms.Button
    Friend WithEvents btnBrushRotatePlus90 As System.Windows.Forms.Button
    Friend WithEvents btnBrushRotateMinus90 As System.Windows.Forms.Button
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnSetScaleZ As System.Windows.Forms.Button
    Friend WithEvents btnSetScaleY As System.Windows.Forms.Button
    Friend WithEvents btnSetScaleX As System.Windows.Forms.Button
    Friend WithEvents nuScaleZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuScaleY As System.Windows.Forms.NumericUpDown
    Friend WithEvents nuScaleX As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnBrushMirrorY As System.Windows.Forms.Button
    Friend WithEvents btnSetBrushGroup As System.Windows.Forms.Button
    Friend WithEvents btnBrushMirrorX As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnBrushSelectNone As System.Windows.Forms.Button
    Friend WithEvents btnBrushSelectPrev As System.Windows.Forms.Button
    Friend WithEvents btnBrTexture As System.Windows.Forms.Button
    Friend WithEvents btnPropActor As System.Windows.Forms.Button
    Friend WithEvents btnBuildLight As System.Windows.Forms.Button
    Friend WithEvents btnBrSound As System.Windows.Forms.Button
    Friend WithEvents btnBuildBSP As System.Windows.Forms.Button
    Friend WithEvents btnBrMusic As System.Windows.Forms.Button
    Friend WithEvents btnBuildGeom As System.Windows.Forms.Button
    Friend WithEvents btnBrClass As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnModeTexPan As System.Windows.Forms.Button
    Friend WithEvents btnModeScale As System.Windows.Forms.Button
    Friend WithEvents btnModeMore As System.Windows.Forms.Button
    Friend WithEvents btnModeActorAdd As System.Windows.Forms.Button
    Friend WithEvents btnModeTexRot As System.Windows.Forms.Button
    Friend WithEvents btnModeRotate As System.Windows.Forms.Button
    Friend WithEvents btnModeMapEdit As System.Windows.Forms.Button
    Friend WithEvents btnModeCamera As System.Windows.Forms.Button
    Friend WithEvents btnDeintersect As System.Windows.Forms.Button
    Friend WithEvents btnSubtract As System.Windows.Forms.Button
    Friend WithEvents btnIntersect As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnAddMover As System.Windows.Forms.Button
    Friend WithEvents btnAddSpecial As System.Windows.Forms.Button
    ''' <summary>
    ''' MenuItem belongs to the older MainMenu and ContextMenu menu classes, not to MenuStrip, so
    ''' these items raise Click and Popup events rather than ToolStripItem events.
    ''' </summary>
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents btnNewCam As System.Windows.Forms.Button
    Friend WithEvents btnPlayMap As System.Windows.Forms.Button
    ''' <summary>
    ''' A single ToolTip component can hold the hint text for many controls, each set through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents MainToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents menuPathsShow As System.Windows.Forms.MenuItem
    Friend WithEvents menuPathsHide As System.Windows.Forms.MenuItem
    Friend WithEvents menuPathsRemove As System.Windows.Forms.MenuItem
    Friend WithEvents menuPathsDefine As System.Windows.Forms.MenuItem
    Friend WithEvents btnBuildPaths As System.Windows.Forms.Button
    Friend WithEvents menuSavePolys As System.Windows.Forms.MenuItem
    Friend WithEvents btn2DS As System.Windows.Forms.Button
    ''' <summary>
    ''' A FlowLayoutPanel places its child controls one after another and wraps them, so their
    ''' on-screen order follows the order they are added.
    ''' </summary>
    Friend WithEvents flpBrushBuilders As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pStuffBelowBBs As System.Windows.Forms.Panel
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents menuMacroPlay As System.Windows.Forms.MenuItem
    Friend WithEvents menuMacroRecord As System.Windows.Forms.MenuItem
    Friend WithEvents menuResourceBrowser As System.Windows.Forms.MenuItem
    Friend WithEvents menuUnrealInterface As System.Windows.Forms.MenuItem
#End Region

    ''' <summary>
    ''' WM_CHAR is the standard Windows message posted when a key press is translated into a
    ''' character.
    ''' </summary>
    Const WM_CHAR As Integer = &H102

    ''' <summary>
    ''' Declared Const without an access modifier, so it is private to this class and fixed at
    ''' compile time.
    ''' </summary>
    Const WM_CALLBACK As Integer = &H20

End Class
