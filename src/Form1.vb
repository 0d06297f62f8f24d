' Defines the application's main window, a Windows Forms form whose shared Main starts the program
' and whose fields hold its controls plus a few private working values. The controls include list
' boxes, numeric and domain up-down selectors, check boxes, text boxes, labels, panels, buttons
' and menu items. Each control field is declared WithEvents so event handlers can attach to it by
' name. Option Strict Off permits implicit narrowing conversions and late binding throughout the
' class, while Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On 
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	''' <summary>
	''' STAThread puts the entry thread in a single-threaded apartment, which Windows Forms needs
	''' for COM-backed features such as the clipboard and common dialogs. Application.Run then shows
	''' the new form and pumps messages until it closes, so Main returns only after the window is
	''' gone.
	''' </summary>
	<STAThread()> Public Shared Sub Main()
		Application.Run(New Form1)
	End Sub

    
    ''' <summary>
    ''' MainMenu is the classic menu-bar type, so the menu entries declared below are MenuItem
    ''' objects rather than ToolStrip items.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' Runs the base Form constructor first and then InitializeComponent. Nothing else happens at
    ''' construction time.
    ''' </summary>
    Public Sub New()
        MyBase.New()


        InitializeComponent()

    End Sub


    ''' <summary>
    ''' Only forwards to the base Form, which disposes the form and its child controls when
    ''' disposing is True. The form releases no resources of its own here.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)

    End Sub

    ''' <summary>
    ''' With WithEvents, a handler declared with Handles on one of these fields follows whatever
    ''' control is currently assigned to it. Reassigning the field unhooks the old control and hooks
    ''' the new one.
    ''' </summary>
    Friend WithEvents Lst_Booty As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Num_TClass As System.Windows.Forms.NumericUpDown
    Friend WithEvents Dom_StdType As System.Windows.Forms.DomainUpDown
    Friend WithEvents Btn_Clear As System.Windows.Forms.Button
    Friend WithEvents Btn_Roll As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Pan_Options As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox_Coins As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Goods As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Items As System.Windows.Forms.CheckBox
    Friend WithEvents Button_ok As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel_Items As System.Windows.Forms.Panel
    Friend WithEvents Check_Mundane As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Armour As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Weapons As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Potions As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Rings As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Scrolls As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Wands As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Wonderous As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Rods As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Staff As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Exp As System.Windows.Forms.Panel
    Friend WithEvents Button_Exp_Reset As System.Windows.Forms.Button
    Friend WithEvents Button_Exp_Add As System.Windows.Forms.Button
    Friend WithEvents ListBox_Exp_Kills As System.Windows.Forms.ListBox
    Friend WithEvents Button_Exp_Calc As System.Windows.Forms.Button
    Friend WithEvents Label_Exp_Ttl6 As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Ttl5 As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Ttl4 As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Ttl3 As System.Windows.Forms.Label
    Friend WithEvents MenuItemRoller As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemExpCalc As System.Windows.Forms.MenuItem
    Friend WithEvents Label_exp_Ttl2 As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Ttl1 As System.Windows.Forms.Label
    Friend WithEvents Button_Exp_ECL_OK As System.Windows.Forms.Button
    Friend WithEvents TextBox_Exp_P6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Exp_P5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Exp_P4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Exp_P3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Exp_p2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Exp_P1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Exp_Reward As System.Windows.Forms.Label
    Friend WithEvents Check_Exp_P6 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P4 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_Exp_ECL As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Players As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_CR As System.Windows.Forms.Label
    Friend WithEvents Num_Exp_Foes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_Exp_Foes As System.Windows.Forms.Label
    Friend WithEvents Label_exp_Bonus As System.Windows.Forms.Label
    Friend WithEvents Dom_ExpBonus As System.Windows.Forms.DomainUpDown
    Friend WithEvents Num_EXP_CR As System.Windows.Forms.NumericUpDown
    Friend WithEvents ListBox_Exp_ECL As System.Windows.Forms.ListBox
    Friend WithEvents MenuItemMenu As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOption As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemExit As System.Windows.Forms.MenuItem
#End Region

    ''' <summary>
    ''' Class-level Dim fields are private to the form and live as long as the instance, so a value
    ''' set in one event handler stays visible to later ones.
    ''' </summary>
    Dim intGemValue As Long
    Dim strGemName As String
    Dim intArtValue As Long
    Dim strActivePanel As String
    Dim intECLOpen As Short = 0
    ''' <summary>
    ''' VB array bounds are upper indexes, so this is a 21 by 21 grid indexed 0 to 20 in each
    ''' dimension, with every entry starting at 0.
    ''' </summary>
    Dim arrExpValue(20, 20) As Integer
    ''' <summary>
    ''' An upper bound of 6 gives seven slots, indexes 0 through 6, all initially 0. arrTotalExp
    ''' below has the same shape.
    ''' </summary>
    Dim arrExpAdd(6) As Integer
    Dim arrTotalExp(6) As Integer
    ''' <summary>
    ''' Set explicitly to False at construction, which matches the default for a Boolean field.
    ''' </summary>
    Dim bool_Matrix_Complete As Boolean = False

End Class
