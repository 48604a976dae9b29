' Declares the controls and form-wide state of a Windows Forms configuration window: toolbar
' buttons, panels, tab pages, radio-button groups, image lists, a serial port, a data grid and
' custom controls, plus arrays, flags and preset strings. Every control field is declared
' WithEvents, so any method with a matching Handles clause is attached when a control is assigned
' to the field and detached when the field is replaced. The constructor only calls
' InitializeComponent, and field initializers run before its body, so the preset values already
' exist when the controls are built.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.ComponentModel.InheritanceAttribute
Imports System.Drawing.Drawing2D
Imports S_Config.S_DLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_S_Config
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Panel_COM_Port As System.Windows.Forms.Panel
    ''' <summary>
    ''' Until InitializeComponent assigns these WithEvents fields, they are Nothing, and touching a
    ''' control before that throws NullReferenceException.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents GroupBox_COM_Port As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents gb_Baudrate As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton24 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton23 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton22 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton20 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton19 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Panel_Help As System.Windows.Forms.Panel
    Friend WithEvents Panel_Datalogger As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Panel_Displej As System.Windows.Forms.Panel
    Friend WithEvents Panel_Dvoustavové_výstupy As System.Windows.Forms.Panel
    Friend WithEvents TabPage_LED As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_TOC As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Relé As System.Windows.Forms.TabPage
    Friend WithEvents rb_H2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_H1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_G As System.Windows.Forms.RadioButton
    Friend WithEvents rb_F As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Digitální_výstup As System.Windows.Forms.Panel
    Friend WithEvents tsb_Nastavení_Portu As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_USB As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_Datalogger As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_Konfig_Load As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_Konfig_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_Nastavení_displeje As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_Dvoustavové_výstupy As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_Nastavení_filtru As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_Analogový_výstup As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_Digitální_výstup As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' The field types uc_B_výstup, ToolStrip_nud and uc_Displej are user types in the S_Config
    ''' namespace, not framework controls.
    ''' </summary>
    Friend WithEvents B_výstup_E_bin As S_Config.uc_B_výstup
    Friend WithEvents ImageList_B As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_ico_16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_ico_24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_ico_32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ts_Tlačítková_lišta As System.Windows.Forms.ToolStrip
    Friend WithEvents ts_Datalogger_menu As System.Windows.Forms.ToolStrip
    Friend WithEvents ts_nud_Interval As S_Config.ToolStrip_nud
    Friend WithEvents tsl_Interval As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ts_A_výstup As System.Windows.Forms.ToolStrip
    Friend WithEvents tsmi_ico_nadpis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmi_oddělovač As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_do_auto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_do_tečka As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi_do_čárka As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList_Filtr_24 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList_Filtr_32 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList_B_24 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList_B_32 As System.Windows.Forms.ImageList
    Friend WithEvents TabControl_Dvoustavové_výstupy As System.Windows.Forms.TabControl
    Friend WithEvents tssl_Dist As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgv_USB As System.Windows.Forms.DataGridView
    Friend WithEvents uc_Displej As S_Config.uc_Displej
    Friend WithEvents ll_evnoren As System.Windows.Forms.LinkLabel
    Friend WithEvents tsmi_E_PID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsb_pid As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Vybraný_port is a String with no initializer, so it is Nothing until code sets it.
    ''' </summary>
    Friend Vybraný_port As String
    Friend a As Integer


    ''' <summary>
    ''' A VB array bound is the upper index, so Tlačítko_portu(12) holds 13 RadioButton slots,
    ''' indices 0 to 12. Every slot is Nothing until filled.
    ''' </summary>
    Friend Tlačítko_portu(12) As RadioButton

    Dim Zero_flag As Boolean = False
    ' Přípravek čeká na nulovací hodnotu z display na interní přípravek

    Friend aPoint(300) As Point
    ''' <summary>
    ''' aFont is created once per form instance, while field initialization runs, before the
    ''' constructor body.
    ''' </summary>
    Friend aFont As New Font("MS Sans Serif", 8)

    Friend Tlak As Single

    Friend Konfigurace As String


    ''' <summary>
    ''' Probíhá_čtení_konfigurace starts as False, the Boolean default.
    ''' </summary>
    Friend Probíhá_čtení_konfigurace As Boolean
    ''' <summary>
    ''' Hrana(3, 3) is a 4 × 4 Byte matrix of 16 cells, all zero at start.
    ''' </summary>
    Friend Hrana(3, 3) As Byte
    ''' <summary>
    ''' Startovní_úroveň(3) holds four Booleans, indices 0 to 3, all False at start.
    ''' </summary>
    Friend Startovní_úroveň(3) As Boolean

    ''' <summary>
    ''' One As clause applies to both names, so each is a String array of 33 slots, indices 0 to 32.
    ''' The slots start as Nothing, not as empty strings.
    ''' </summary>
    Friend Str_2stv(32), Str_2stv_b(32) As String ' pole řetězců pro výstup "Oprava chyby po ..." *************


    ''' <summary>
    ''' addr begins at 159 for each new form instance.
    ''' </summary>
    Friend addr As Integer = 159

    ''' <summary>
    ''' In VB, assigning Nothing to a Boolean yields its default, so both flags start as False.
    ''' </summary>
    Private El_výstup_bin As Boolean = Nothing
    Private El_výstup_PID As Boolean = Nothing

    ''' <summary>
    ''' Str_av has 53 String slots, indices 0 to 52. AV_num below is a 4 × 15 Single matrix, 60
    ''' cells, all 0.0 at start.
    ''' </summary>
    Friend Str_av(52) As String
    Friend AV_num(3, 14) As Single

    ' Proměnné pro rozhraní USB:
    Friend Busy_Flag As Boolean    'only do one thing at a time
    ''' <summary>
    ''' The device counters start at 0, and both busy flags start as False, so neither interface
    ''' counts as occupied when the form opens.
    ''' </summary>
    Private DeviceCount As Integer
    Private DeviceIndex As Integer
    Private TempDevString As String
    Private USB_Busy As Boolean = False
    Private COM_Busy As Boolean = False


    ''' <summary>
    ''' Unlike the next two strings, Disp_conf_str_1 has no preset value and is Nothing until
    ''' assigned.
    ''' </summary>
    Private Disp_conf_str_1 As String
    Private Disp_conf_str_2 As String = "0000000000000000000000000000000000000000000000000000000000000000"   'Vynulování parametrů zobrazovacího módu rozšířeného displeje
    Private Disp_conf_str_3 As String = "FFFFFFFF"

    ' Proměnné pro Datalogger
    Private Datalogger_String As String = ""
    ''' <summary>
    ''' Položka_záznamu starts at 0.
    ''' </summary>
    Private Položka_záznamu As Integer = 0      ' Číslo položky v záznamu
    ''' <summary>
    ''' Záznam_tlaku is declared with no bounds, so it is Nothing until it is allocated with ReDim
    ''' or assigned. Indexing it before then throws NullReferenceException.
    ''' </summary>
    Private Záznam_tlaku() As String            ' Pole, do kterého má být převzat vzorek tlaku v záznamu 

    ' Model/Rozsah přípravku 
    Private Rozsah As Integer = 200      ' Pokud nebude rozpoznán rozsah přípravku, nastaví se jeho rozsah na 200 kPa
    ''' <summary>
    ''' Osazeni(31) gives 32 Boolean flags, indices 0 to 31. Nastaveni(10) below gives 11, indices 0
    ''' to 10.
    ''' </summary>
    Friend Osazeni(31) As Boolean
    Private Nastaveni(10) As Boolean
    ''' <summary>
    ''' Úvodní_procedura is a Byte, so it holds 0 to 255, and it starts at 1 rather than the default
    ''' 0.
    ''' </summary>
    Private Úvodní_procedura As Byte = 1
    Private Nastavování_ve_výrobě As Boolean

    Friend Jednotka As Str_Jednotka
    Friend Smart_Info As Str_Smart_Info


    ''' <summary>
    ''' The separator starts as "." until code changes it.
    ''' </summary>
    Private Desetinný_oddělovač As String = "."



    Friend Připojení As Typ_Komunikace
    Friend Model As Typ
    ''' <summary>
    ''' Firmware is Public, so it can be seen outside the assembly, unlike the Friend fields. It
    ''' starts as "S 0.00".
    ''' </summary>
    Public Firmware As String = "S 0.00"

    ''' <summary>
    ''' InitializeComponent must run before any control field is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
