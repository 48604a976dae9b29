Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  Trieda prostriedka pre vyh쬬d통vanie za쬴dovan칳ch re콘azcov atd.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Vr치tenie Resource Manager pou쬴t칳 touto triedou.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("S_Config.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Nastavuje prep칤san칰 vlastnos콘 CurrentUICulture aktu치lneho vl치kna pre v코etky
        '''  vyh쬬d치vania pomocou tejto triedy Resource.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property A_bin() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("A_bin", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property A_E_bin() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("A_E_bin", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property A_E_lin() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("A_E_lin", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property A_E_pid() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("A_E_pid", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property A_omezení() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("A_omezení", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property A_pid() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("A_pid", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property A_vystup() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("A_vystup", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property adv() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("adv", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property analog2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("analog2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property button_16() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("button_16", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property button_24() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("button_24", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property button_32() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("button_32", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property button_size() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("button_size", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property certifikat2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("certifikat2", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property com() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("com", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property data_load() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("data_load", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property data_load_2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("data_load_2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property data_save() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("data_save", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property data_save_2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("data_save_2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property datalogger() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("datalogger", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property datalogger_cfg() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("datalogger_cfg", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property datalogger_start() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("datalogger_start", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property datalogger_stop() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("datalogger_stop", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property digital4() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("digital4", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property displej() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("displej", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property filtr() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("filtr", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property filtr2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("filtr2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property help() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property interval() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("interval", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property kalib() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("kalib", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property konf_load() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("konf_load", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property konf_save() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("konf_save", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property limit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("limit", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property limity() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("limity", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property odezva2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("odezva2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property offset() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("offset", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property osazení() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("osazení", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property p_switch2() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("p_switch2", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property recyclebin_e() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("recyclebin_e", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property s_input() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("s_input", resourceCulture)
                Return CType(obj,System.Drawing.Bitmap)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property span() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("span", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        Friend ReadOnly Property str_chyba_komunikace() As String
            Get
                Return ResourceManager.GetString("str_chyba_komunikace", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_chyba_pri_otevirani_portu() As String
            Get
                Return ResourceManager.GetString("str_chyba_pri_otevirani_portu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_chyba_pri_zavirani_portu() As String
            Get
                Return ResourceManager.GetString("str_chyba_pri_zavirani_portu", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_Comm_device_missing() As String
            Get
                Return ResourceManager.GetString("str_Comm_device_missing", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_CressProg_missing() As String
            Get
                Return ResourceManager.GetString("str_CressProg_missing", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_CressProg_ok() As String
            Get
                Return ResourceManager.GetString("str_CressProg_ok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_datalogger_clear_1() As String
            Get
                Return ResourceManager.GetString("str_datalogger_clear_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_datalogger_clear_2() As String
            Get
                Return ResourceManager.GetString("str_datalogger_clear_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_datalogger_clear_t() As String
            Get
                Return ResourceManager.GetString("str_datalogger_clear_t", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_lib_err() As String
            Get
                Return ResourceManager.GetString("str_lib_err", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_lib_no() As String
            Get
                Return ResourceManager.GetString("str_lib_no", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_lib_ok() As String
            Get
                Return ResourceManager.GetString("str_lib_ok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_nepripojeno() As String
            Get
                Return ResourceManager.GetString("str_nepripojeno", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_novejsi_firmware_1() As String
            Get
                Return ResourceManager.GetString("str_novejsi_firmware_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_novejsi_firmware_2() As String
            Get
                Return ResourceManager.GetString("str_novejsi_firmware_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_novejsi_firmware_3() As String
            Get
                Return ResourceManager.GetString("str_novejsi_firmware_3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_novejsi_firmware_t() As String
            Get
                Return ResourceManager.GetString("str_novejsi_firmware_t", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_pripojeno_com() As String
            Get
                Return ResourceManager.GetString("str_pripojeno_com", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_pripojeno_usb() As String
            Get
                Return ResourceManager.GetString("str_pripojeno_usb", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_Smart_ok() As String
            Get
                Return ResourceManager.GetString("str_Smart_ok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_snimac_nepripojen() As String
            Get
                Return ResourceManager.GetString("str_snimac_nepripojen", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_snimac_ok() As String
            Get
                Return ResourceManager.GetString("str_snimac_ok", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property str_testuji_port() As String
            Get
                Return ResourceManager.GetString("str_testuji_port", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property tlacitko() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("tlacitko", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property typ() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("typ", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property unit() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("unit", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property usb() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("usb", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property ventil() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("ventil", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
        
        '''<summary>
        '''  Vyh쬬da lokaliz嘆n칳 prostriedok typu System.Drawing.Icon.
        '''</summary>
        Friend ReadOnly Property zero() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("zero", resourceCulture)
                Return CType(obj,System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
