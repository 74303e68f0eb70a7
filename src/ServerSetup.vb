' Declares the designer-maintained half of a Windows Forms dialog: the constructor runs
' InitializeComponent, and Dispose releases the component container before handing off to the base
' Form. The dialog's check boxes, radio buttons, group boxes, tab page, text box, labels and
' buttons are held as Friend WithEvents fields, so handlers declared with Handles clauses can
' attach to them. A block of public String fields keeps combat, magic, NPC, experimental and
' option settings as text that other code in the program can read and write. A drop-shadow
' class-style constant and a public Point complete the shared state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ServerSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Construction does nothing but call InitializeComponent, so any setup that relies on the
    ''' controls has to go in that call or come after it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Form is still disposed even if disposing the
        ' component container throws.
        Try
            ' Managed components are released only when disposing is True. On the finalizer path
            ' (False), other managed objects may already be gone and must not be touched. The
            ' Nothing check covers a form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This must run last, after the form's own resources are released, so the base class
            ' can tear down the window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly. WithEvents lets methods
    ''' subscribe through Handles clauses, and reassigning a field moves those subscriptions to the
    ''' new control.
    ''' </summary>
    Friend WithEvents CheckBoxIntrinsicLocals As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxIniSettings3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxOptionEnable As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonOFCustomize As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOFDefault As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxOptionFlags As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxOFSpecific As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDClickNoTurn As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxNoHouseMuteSpeech As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxNoPrefix As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxItemsAutoname As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFloodProtection As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDrinkIsFood As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxNoItemNaming As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxBuffs As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxOSIMultiSight As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDyeType As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFileCommands As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCommandSysMsgs As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonAdvancedSettings As System.Windows.Forms.Button
    Friend WithEvents CheckBoxExtra As System.Windows.Forms.CheckBox
    Friend WithEvents LabelSphereService As System.Windows.Forms.Label
    Friend WithEvents ButtonBrowseSphereService As System.Windows.Forms.Button
    Friend WithEvents TextBoxSphereService As System.Windows.Forms.TextBox
    Friend WithEvents CBEditSphereAcct As System.Windows.Forms.CheckBox
    Friend WithEvents CBEditSphereServTriggers As System.Windows.Forms.CheckBox
    Friend WithEvents CBEditSphereTables As System.Windows.Forms.CheckBox
    Friend WithEvents CBEditSphereIni As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonGenerateAll As System.Windows.Forms.Button
    Friend WithEvents LabelRecommendation As System.Windows.Forms.Label
    Friend WithEvents ButtonResetSettings As System.Windows.Forms.Button

    'Global Form Variables For SCF's
    Public CombatNotRotatePlayer As String
    ''' <summary>
    ''' Each setting is a String and is Nothing until something assigns it, so code reading these
    ''' fields must handle Nothing as well as an empty value. Because they are Public instance
    ''' fields, every open ServerSetup form keeps its own copy.
    ''' </summary>
    Public FacedCombat As String
    Public Prehit As String
    Public Resistance As String
    Public SpecialDamage As String
    Public DClickSelfUnmounts As String
    Public HitFromShip As String
    Public OSIDamageMod As String
    Public ArcheryCanMove As String
    Public StayInRange As String
    Public StackArmor As String
    Public TargetedHit As String
    Public CombatFlags As String
    Public MagicNotRotatePlayer As String
    Public Precast As String
    Public IgnoreAR As String
    Public CanHarmSelf As String
    Public StackStats As String
    Public FreezeOnCast As String
    Public SummonWalkCheck As String
    Public NoFieldsOverWalls As String
    Public MagicFlags As String
    Public Pathfinding As String
    Public FoodSearch As String
    Public Extra As String
    Public AlwaysInt As String
    Public IntFoodSearch As String
    Public LookForCombatFriends As String
    Public VendorTime As String
    Public Looting As String
    Public MoveObstacles As String
    Public NPCAI As String
    Public DiagonalWalkCheck As String
    Public NewTriggers As String
    Public IntrinsicLocals As String
    Public ItemStrictComparison As String
    Public NewPositionChecks As String
    Public WalkCheck As String
    Public TelnetPacketFilter As String
    Public ScriptProfiler As String
    Public SizeOptimise As String
    Public MinimizeTriggers As String
    Public DamageTools As String
    Public PetSlots As String
    Public PingServer As String
    Public NPCActTriggers As String
    Public CanSeeInClosedConts As String
    Public EFSpecific As String
    Public Experimental As String
    Public CommandSysMsgs As String
    Public OSIMultiSight As String
    Public ItemsAutoname As String
    Public FileCommands As String
    Public NoItemNaming As String
    Public NoHouseMuteSpeech As String
    Public FloodProtection As String
    Public Buffs As String
    Public NoPrefix As String
    Public DyeType As String
    Public DrinkIsFood As String
    Public DClickNoTurn As String
    Public OFSpecific As String
    Public OptionFlags As String

    ''' <summary>
    ''' &amp;H20000 matches the Win32 window class style that gives a window a drop shadow. As a
    ''' Const it is fixed at compile time and private to this class.
    ''' </summary>
    Const CS_DROPSHADOW As Integer = &H20000

    ''' <summary>
    ''' Starts at Point.Empty (0, 0) until assigned. Being Public, it can be changed from outside
    ''' the form.
    ''' </summary>
    Public mouse_offset As Point

End Class
