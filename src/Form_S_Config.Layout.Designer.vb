Partial Class Form_S_Config
    Inherits System.Windows.Forms.Form

    'UPOZORNĚNÍ: následující procedura je potřebná pro Návrhář formulář Windows
    'Dá se upravit pomocí Návrháře formulář Windows.  
    'Neupravujte ji pomocí editoru zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim l_1 As System.Windows.Forms.Label
        Dim l_2 As System.Windows.Forms.Label
        Dim l_3 As System.Windows.Forms.Label
        Dim l_Bin As System.Windows.Forms.Label
        Dim l_info As System.Windows.Forms.Label
        Dim l_popis As System.Windows.Forms.Label
        Dim l_uvod_1 As System.Windows.Forms.Label
        Dim l_uvod_2 As System.Windows.Forms.Label
        Dim l_uvod_3 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_S_Config))
        Me.tssl_Port = New S_Config.StatusLabel_Xc()
        Me.tssl_Dist = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssl_Info = New S_Config.StatusLabel_X2()
        Me.tssl_Kalib = New S_Config.StatusLabel_X1()
        Me.tssl_Jednotka = New S_Config.StatusLabel_X0()
        Me.Panel_Analogový_výstup = New System.Windows.Forms.SplitContainer()
        Me.rb_A_vystup_off = New System.Windows.Forms.RadioButton()
        Me.rb_A_vystup_on = New System.Windows.Forms.RadioButton()
        Me.ts_A_výstup = New System.Windows.Forms.ToolStrip()
        Me.tssb_E_ab = New System.Windows.Forms.ToolStripSplitButton()
        Me.cms_A_výstup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_E_analog = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_E_bin = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_E_PID = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsb_převod = New System.Windows.Forms.ToolStripButton()
        Me.tsb_limit = New System.Windows.Forms.ToolStripButton()
        Me.tsb_bin = New System.Windows.Forms.ToolStripButton()
        Me.tsb_pid = New System.Windows.Forms.ToolStripButton()
        Me.rb_F = New System.Windows.Forms.RadioButton()
        Me.rb_G = New System.Windows.Forms.RadioButton()
        Me.rb_H1 = New System.Windows.Forms.RadioButton()
        Me.rb_H2 = New System.Windows.Forms.RadioButton()
        Me.uc_A_výstup_F = New S_Config.uc_A_výstup()
        Me.uc_A_výstup_G = New S_Config.uc_A_výstup()
        Me.uc_A_výstup_H1 = New S_Config.uc_A_výstup()
        Me.uc_A_výstup_H2 = New S_Config.uc_A_výstup()
        Me.TabControl_Dvoustavové_výstupy = New System.Windows.Forms.TabControl()
        Me.TabPage_LED = New System.Windows.Forms.TabPage()
        Me.B_výstup_LED = New S_Config.uc_B_výstup()
        Me.TabPage_TOC = New System.Windows.Forms.TabPage()
        Me.B_výstup_TOC = New S_Config.uc_B_výstup()
        Me.TabPage_Relé = New System.Windows.Forms.TabPage()
        Me.B_výstup_Relé = New S_Config.uc_B_výstup()
        Me.TabPage_Bin = New System.Windows.Forms.TabPage()
        Me.B_výstup_E_bin = New S_Config.uc_B_výstup()
        Me.l_Bin2 = New System.Windows.Forms.Label()
        Me.ImageList_B = New System.Windows.Forms.ImageList(Me.components)
        Me.tsmi_ico_nadpis = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_ico_16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_ico_24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_ico_32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.cms_Nastavení = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi_Nadpis = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_com = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_nastaveni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi_oddělovač = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_do_auto = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_do_tečka = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi_do_čárka = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl_Filtr = New System.Windows.Forms.TabControl()
        Me.TabPage_Filtr = New System.Windows.Forms.TabPage()
        Me.uc_Filtr = New S_Config.uc_Filtr()
        Me.TabPage_Přechodová_charakteristika = New System.Windows.Forms.TabPage()
        Me.uc_Odezva = New S_Config.uc_Odezva()
        Me.ImageList_Filtr = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel_COM_Port = New System.Windows.Forms.Panel()
        Me.gb_Baudrate = New System.Windows.Forms.GroupBox()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.uc_Připojení_COM = New S_Config.uc_Připojení()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.GroupBox_COM_Port = New System.Windows.Forms.GroupBox()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Panel_Help = New System.Windows.Forms.Panel()
        Me.ll_evnoren = New System.Windows.Forms.LinkLabel()
        Me.l_ikona = New System.Windows.Forms.Label()
        Me.Panel_Datalogger = New System.Windows.Forms.Panel()
        Me.ts_Datalogger_menu = New System.Windows.Forms.ToolStrip()
        Me.tsb_měření_save = New System.Windows.Forms.ToolStripButton()
        Me.tsl_Interval = New System.Windows.Forms.ToolStripLabel()
        Me.ts_nud_Interval = New S_Config.ToolStrip_nud()
        Me.tsb_zero = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Datalogger_Start = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Datalogger_Stop = New System.Windows.Forms.ToolStripButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel_Dvoustavové_výstupy = New System.Windows.Forms.Panel()
        Me.Panel_Displej = New System.Windows.Forms.Panel()
        Me.uc_Displej = New S_Config.uc_Displej()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel_Digitální_výstup = New System.Windows.Forms.Panel()
        Me.uc_D_výstup = New S_Config.uc_D_výstup()
        Me.Panel_USB_Port = New System.Windows.Forms.Panel()
        Me.dgv_USB = New System.Windows.Forms.DataGridView()
        Me.uc_Připojení_USB = New S_Config.uc_Připojení()
        Me.TextBox_USB_Description = New System.Windows.Forms.TextBox()
        Me.TextBox_USB_Serial_Number = New System.Windows.Forms.TextBox()
        Me.TextBox_USB_Number_Devices = New System.Windows.Forms.TextBox()
        Me.Label_stav_knihovny = New System.Windows.Forms.Label()
        Me.Label_stav_snímače = New System.Windows.Forms.Label()
        Me.Label_stav_přípravku = New System.Windows.Forms.Label()
        Me.Panel_Filtr = New System.Windows.Forms.Panel()
        Me.Panel_Datalogger_Cfg = New System.Windows.Forms.Panel()
        Me.ts_Datalogger_Cfg = New System.Windows.Forms.ToolStrip()
        Me.tsb_Data_delete = New System.Windows.Forms.ToolStripButton()
        Me.tsb_data_save = New System.Windows.Forms.ToolStripButton()
        Me.tsb_data_load = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.uc_Datalogger_Cfg = New S_Config.uc_Datalogger_Cfg()
        Me.Panel_Ventil = New System.Windows.Forms.Panel()
        Me.uc_Ventil = New S_Config.uc_Ventil()
        Me.Panel_Analogový_vstup = New System.Windows.Forms.Panel()
        Me.uc_Zobrazovač = New S_Config.uc_Zobrazovač()
        Me.Panel_Jednotka = New System.Windows.Forms.Panel()
        Me.uc_Jednotka = New S_Config.uc_Jednotka()
        Me.Panel_Tlačítko = New System.Windows.Forms.Panel()
        Me.uc_Tlačítko = New S_Config.uc_Tlačítko()
        Me.Panel_Uvod = New System.Windows.Forms.Panel()
        Me.Panel_Korekce_citlivosti = New System.Windows.Forms.Panel()
        Me.uc_Korekce_citlivosti = New S_Config.uc_Korekce_citlivosti()
        Me.Panel_Nulovací_ofset = New System.Windows.Forms.Panel()
        Me.uc_Nulovací_ofset = New S_Config.uc_Nulovací_ofset()
        Me.Panel_HW_osazení = New System.Windows.Forms.Panel()
        Me.uc_Osazení_snímače = New S_Config.uc_Osazení_snímače()
        Me.Panel_Limity = New System.Windows.Forms.Panel()
        Me.uc_Limity = New S_Config.uc_Limity()
        Me.Panel_Typ = New System.Windows.Forms.Panel()
        Me.uc_Typ = New S_Config.uc_Typ()
        Me.ts_Tlačítková_lišta = New System.Windows.Forms.ToolStrip()
        Me.tsb_Nastavení_Portu = New System.Windows.Forms.ToolStripButton()
        Me.tsb_USB = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Datalogger = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Konfig_Load = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Konfig_Save = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Jednotka = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Nastavení_displeje = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Tlačítko = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Dvoustavové_výstupy = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Analogový_výstup = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Digitální_výstup = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Nastavení_filtru = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Datalogger_cfg = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Help = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Ventil = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Korekce_citlivosti = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Nulovací_hodnota = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Osazení = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Limity_rozsahu = New System.Windows.Forms.ToolStripButton()
        Me.tsb_Typové_označení = New System.Windows.Forms.ToolStripButton()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.Timer_Startup = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList_Filtr_24 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList_Filtr_32 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList_B_24 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList_B_32 = New System.Windows.Forms.ImageList(Me.components)
        Dim ss_Sensor_info As System.Windows.Forms.StatusStrip
        Dim ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
        Dim ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
        Dim ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
        Dim tsl_A_on_off As System.Windows.Forms.ToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Dim tss10 As System.Windows.Forms.ToolStripSeparator
        Dim tss8 As System.Windows.Forms.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Dim tss9 As System.Windows.Forms.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        tss10 = New System.Windows.Forms.ToolStripSeparator()
        ss_Sensor_info = New System.Windows.Forms.StatusStrip()
        l_info = New System.Windows.Forms.Label()
        l_popis = New System.Windows.Forms.Label()
        l_Bin = New System.Windows.Forms.Label()
        l_uvod_2 = New System.Windows.Forms.Label()
        l_uvod_3 = New System.Windows.Forms.Label()
        l_uvod_1 = New System.Windows.Forms.Label()
        l_1 = New System.Windows.Forms.Label()
        l_2 = New System.Windows.Forms.Label()
        l_3 = New System.Windows.Forms.Label()
        ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Dim tss_1 As System.Windows.Forms.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Dim tss_2 As System.Windows.Forms.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Dim tss_3 As System.Windows.Forms.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Dim tss_4 As System.Windows.Forms.ToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        ss_Sensor_info.SuspendLayout()
        Me.Panel_Analogový_výstup.Panel1.SuspendLayout()
        Me.Panel_Analogový_výstup.Panel2.SuspendLayout()
        Me.Panel_Analogový_výstup.SuspendLayout()
        Me.ts_A_výstup.SuspendLayout()
        Me.cms_A_výstup.SuspendLayout()
        Me.TabControl_Dvoustavové_výstupy.SuspendLayout()
        Me.TabPage_LED.SuspendLayout()
        Me.TabPage_TOC.SuspendLayout()
        Me.TabPage_Relé.SuspendLayout()
        Me.TabPage_Bin.SuspendLayout()
        Me.cms_Nastavení.SuspendLayout()
        Me.TabControl_Filtr.SuspendLayout()
        Me.TabPage_Filtr.SuspendLayout()
        Me.TabPage_Přechodová_charakteristika.SuspendLayout()
        Me.Panel_COM_Port.SuspendLayout()
        Me.gb_Baudrate.SuspendLayout()
        Me.GroupBox_COM_Port.SuspendLayout()
        Me.Panel_Help.SuspendLayout()
        Me.Panel_Datalogger.SuspendLayout()
        Me.ts_Datalogger_menu.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Dvoustavové_výstupy.SuspendLayout()
        Me.Panel_Displej.SuspendLayout()
        Me.Panel_Digitální_výstup.SuspendLayout()
        Me.Panel_USB_Port.SuspendLayout()
        CType(Me.dgv_USB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Filtr.SuspendLayout()
        Me.Panel_Datalogger_Cfg.SuspendLayout()
        Me.ts_Datalogger_Cfg.SuspendLayout()
        Me.Panel_Ventil.SuspendLayout()
        Me.Panel_Analogový_vstup.SuspendLayout()
        Me.Panel_Jednotka.SuspendLayout()
        Me.Panel_Tlačítko.SuspendLayout()
        Me.Panel_Uvod.SuspendLayout()
        Me.Panel_Korekce_citlivosti.SuspendLayout()
        Me.Panel_Nulovací_ofset.SuspendLayout()
        Me.Panel_HW_osazení.SuspendLayout()
        Me.Panel_Limity.SuspendLayout()
        Me.Panel_Typ.SuspendLayout()
        Me.ts_Tlačítková_lišta.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsl_A_on_off
        '
        resources.ApplyResources(tsl_A_on_off, "tsl_A_on_off")
        tsl_A_on_off.Name = "tsl_A_on_off"
        '
        'tss8
        '
        resources.ApplyResources(tss8, "tss8")
        tss8.Name = "tss8"
        '
        'tss9
        '
        resources.ApplyResources(tss9, "tss9")
        tss9.Name = "tss9"
        '
        'tss10
        '
        resources.ApplyResources(tss10, "tss10")
        tss10.Name = "tss10"
        '
        'ss_Sensor_info
        '
        resources.ApplyResources(ss_Sensor_info, "ss_Sensor_info")
        ss_Sensor_info.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssl_Port, Me.tssl_Dist, Me.tssl_Info, Me.tssl_Kalib, Me.tssl_Jednotka})
        ss_Sensor_info.Name = "ss_Sensor_info"
        ss_Sensor_info.ShowItemToolTips = True
        ss_Sensor_info.SizingGrip = False
        Me.ToolTip.SetToolTip(ss_Sensor_info, resources.GetString("ss_Sensor_info.ToolTip"))
        '
        'tssl_Port
        '
        resources.ApplyResources(Me.tssl_Port, "tssl_Port")
        Me.tssl_Port.AutoToolTip = True
        Me.tssl_Port.Connected = False
        Me.tssl_Port.Maximum = 100
        Me.tssl_Port.Name = "tssl_Port"
        Me.tssl_Port.Value = 0
        '
        'tssl_Dist
        '
        resources.ApplyResources(Me.tssl_Dist, "tssl_Dist")
        Me.tssl_Dist.Name = "tssl_Dist"
        '
        'tssl_Info
        '
        resources.ApplyResources(Me.tssl_Info, "tssl_Info")
        Me.tssl_Info.Ikonka = My.Resources.Resources.certifikat2
        Me.tssl_Info.Name = "tssl_Info"
        Me.tssl_Info.Text_H = ""
        Me.tssl_Info.Text_L = ""
        Me.tssl_Info.Text_M = ""
        '
        'tssl_Kalib
        '
        resources.ApplyResources(Me.tssl_Kalib, "tssl_Kalib")
        Me.tssl_Kalib.Ikonka = My.Resources.Resources.kalib
        Me.tssl_Kalib.Name = "tssl_Kalib"
        Me.tssl_Kalib.Text_H = ""
        Me.tssl_Kalib.Text_L = ""
        '
        'tssl_Jednotka
        '
        resources.ApplyResources(Me.tssl_Jednotka, "tssl_Jednotka")
        Me.tssl_Jednotka.Ikonka = CType(resources.GetObject("tssl_Jednotka.Ikonka"), System.Drawing.Image)
        Me.tssl_Jednotka.Name = "tssl_Jednotka"
        '
        'l_info
        '
        resources.ApplyResources(l_info, "l_info")
        l_info.Name = "l_info"
        Me.ToolTip.SetToolTip(l_info, resources.GetString("l_info.ToolTip"))
        '
        'l_popis
        '
        resources.ApplyResources(l_popis, "l_popis")
        l_popis.Name = "l_popis"
        Me.ToolTip.SetToolTip(l_popis, resources.GetString("l_popis.ToolTip"))
        '
        'l_Bin
        '
        resources.ApplyResources(l_Bin, "l_Bin")
        l_Bin.Name = "l_Bin"
        Me.ToolTip.SetToolTip(l_Bin, resources.GetString("l_Bin.ToolTip"))
        '
        'l_uvod_2
        '
        resources.ApplyResources(l_uvod_2, "l_uvod_2")
        l_uvod_2.Name = "l_uvod_2"
        Me.ToolTip.SetToolTip(l_uvod_2, resources.GetString("l_uvod_2.ToolTip"))
        '
        'l_uvod_3
        '
        resources.ApplyResources(l_uvod_3, "l_uvod_3")
        l_uvod_3.Name = "l_uvod_3"
        Me.ToolTip.SetToolTip(l_uvod_3, resources.GetString("l_uvod_3.ToolTip"))
        '
        'l_uvod_1
        '
        resources.ApplyResources(l_uvod_1, "l_uvod_1")
        l_uvod_1.Name = "l_uvod_1"
        Me.ToolTip.SetToolTip(l_uvod_1, resources.GetString("l_uvod_1.ToolTip"))
        '
        'l_1
        '
        resources.ApplyResources(l_1, "l_1")
        l_1.Name = "l_1"
        Me.ToolTip.SetToolTip(l_1, resources.GetString("l_1.ToolTip"))
        '
        'l_2
        '
        resources.ApplyResources(l_2, "l_2")
        l_2.Name = "l_2"
        Me.ToolTip.SetToolTip(l_2, resources.GetString("l_2.ToolTip"))
        '
        'l_3
        '
        resources.ApplyResources(l_3, "l_3")
        l_3.Name = "l_3"
        Me.ToolTip.SetToolTip(l_3, resources.GetString("l_3.ToolTip"))
        '
        'ToolStripSeparator6
        '
        resources.ApplyResources(ToolStripSeparator6, "ToolStripSeparator6")
        ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ToolStripSeparator1
        '
        resources.ApplyResources(ToolStripSeparator1, "ToolStripSeparator1")
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripSeparator5
        '
        resources.ApplyResources(ToolStripSeparator5, "ToolStripSeparator5")
        ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'tss_1
        '
        resources.ApplyResources(tss_1, "tss_1")
        tss_1.Name = "tss_1"
        '
        'tss_2
        '
        resources.ApplyResources(tss_2, "tss_2")
        tss_2.Name = "tss_2"
        '
        'tss_3
        '
        resources.ApplyResources(tss_3, "tss_3")
        tss_3.Name = "tss_3"
        '
        'tss_4
        '
        resources.ApplyResources(tss_4, "tss_4")
        tss_4.Name = "tss_4"
        '
        'Panel_Analogový_výstup
        '
        resources.ApplyResources(Me.Panel_Analogový_výstup, "Panel_Analogový_výstup")
        Me.Panel_Analogový_výstup.Name = "Panel_Analogový_výstup"
        '
        'Panel_Analogový_výstup.Panel1
        '
        resources.ApplyResources(Me.Panel_Analogový_výstup.Panel1, "Panel_Analogový_výstup.Panel1")
        Me.Panel_Analogový_výstup.Panel1.Controls.Add(Me.rb_A_vystup_off)
        Me.Panel_Analogový_výstup.Panel1.Controls.Add(Me.rb_A_vystup_on)
        Me.Panel_Analogový_výstup.Panel1.Controls.Add(Me.ts_A_výstup)
        Me.ToolTip.SetToolTip(Me.Panel_Analogový_výstup.Panel1, resources.GetString("Panel_Analogový_výstup.Panel1.ToolTip"))
        '
        'Panel_Analogový_výstup.Panel2
        '
        resources.ApplyResources(Me.Panel_Analogový_výstup.Panel2, "Panel_Analogový_výstup.Panel2")
        Me.Panel_Analogový_výstup.Panel2.Controls.Add(Me.rb_F)
        Me.Panel_Analogový_výstup.Panel2.Controls.Add(Me.rb_G)
        Me.Panel_Analogový_výstup.Panel2.Controls.Add(Me.rb_H1)
        Me.Panel_Analogový_výstup.Panel2.Controls.Add(Me.rb_H2)
        Me.Panel_Analogový_výstup.Panel2.Controls.Add(Me.uc_A_výstup_F)
        Me.Panel_Analogový_výstup.Panel2.Controls.Add(Me.uc_A_výstup_G)
        Me.Panel_Analogový_výstup.Panel2.Controls.Add(Me.uc_A_výstup_H1)
        Me.Panel_Analogový_výstup.Panel2.Controls.Add(Me.uc_A_výstup_H2)
        Me.ToolTip.SetToolTip(Me.Panel_Analogový_výstup.Panel2, resources.GetString("Panel_Analogový_výstup.Panel2.ToolTip"))
        Me.ToolTip.SetToolTip(Me.Panel_Analogový_výstup, resources.GetString("Panel_Analogový_výstup.ToolTip"))
        '
        'rb_A_vystup_off
        '
        resources.ApplyResources(Me.rb_A_vystup_off, "rb_A_vystup_off")
        Me.rb_A_vystup_off.Checked = True
        Me.rb_A_vystup_off.Name = "rb_A_vystup_off"
        Me.rb_A_vystup_off.TabStop = True
        Me.ToolTip.SetToolTip(Me.rb_A_vystup_off, resources.GetString("rb_A_vystup_off.ToolTip"))
        Me.rb_A_vystup_off.UseVisualStyleBackColor = True
        '
        'rb_A_vystup_on
        '
        resources.ApplyResources(Me.rb_A_vystup_on, "rb_A_vystup_on")
        Me.rb_A_vystup_on.Name = "rb_A_vystup_on"
        Me.ToolTip.SetToolTip(Me.rb_A_vystup_on, resources.GetString("rb_A_vystup_on.ToolTip"))
        Me.rb_A_vystup_on.UseVisualStyleBackColor = True
        '
        'ts_A_výstup
        '
        resources.ApplyResources(Me.ts_A_výstup, "ts_A_výstup")
        Me.ts_A_výstup.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ts_A_výstup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tsl_A_on_off, tss8, Me.tssb_E_ab, tss9, Me.tsb_převod, Me.tsb_limit, Me.tsb_bin, Me.tsb_pid, tss10})
        Me.ts_A_výstup.Name = "ts_A_výstup"
        Me.ts_A_výstup.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolTip.SetToolTip(Me.ts_A_výstup, resources.GetString("ts_A_výstup.ToolTip"))
        '
        'tssb_E_ab
        '
        resources.ApplyResources(Me.tssb_E_ab, "tssb_E_ab")
        Me.tssb_E_ab.DropDown = Me.cms_A_výstup
        Me.tssb_E_ab.Name = "tssb_E_ab"
        '
        'cms_A_výstup
        '
        resources.ApplyResources(Me.cms_A_výstup, "cms_A_výstup")
        Me.cms_A_výstup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_E_analog, Me.tsmi_E_bin, Me.tsmi_E_PID})
        Me.cms_A_výstup.Name = "cms_A_výstup"
        Me.cms_A_výstup.OwnerItem = Me.tssb_E_ab
        Me.cms_A_výstup.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cms_A_výstup.ShowCheckMargin = True
        Me.ToolTip.SetToolTip(Me.cms_A_výstup, resources.GetString("cms_A_výstup.ToolTip"))
        '
        'tsmi_E_analog
        '
        resources.ApplyResources(Me.tsmi_E_analog, "tsmi_E_analog")
        Me.tsmi_E_analog.Checked = True
        Me.tsmi_E_analog.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmi_E_analog.Name = "tsmi_E_analog"
        '
        'tsmi_E_bin
        '
        resources.ApplyResources(Me.tsmi_E_bin, "tsmi_E_bin")
        Me.tsmi_E_bin.Name = "tsmi_E_bin"
        '
        'tsmi_E_PID
        '
        resources.ApplyResources(Me.tsmi_E_PID, "tsmi_E_PID")
        Me.tsmi_E_PID.Name = "tsmi_E_PID"
        '
        'tsb_převod
        '
        resources.ApplyResources(Me.tsb_převod, "tsb_převod")
        Me.tsb_převod.Checked = True
        Me.tsb_převod.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsb_převod.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_převod.Name = "tsb_převod"
        '
        'tsb_limit
        '
        resources.ApplyResources(Me.tsb_limit, "tsb_limit")
        Me.tsb_limit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_limit.Name = "tsb_limit"
        '
        'tsb_bin
        '
        resources.ApplyResources(Me.tsb_bin, "tsb_bin")
        Me.tsb_bin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_bin.Name = "tsb_bin"
        '
        'tsb_pid
        '
        resources.ApplyResources(Me.tsb_pid, "tsb_pid")
        Me.tsb_pid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_pid.Name = "tsb_pid"
        '
        'rb_F
        '
        resources.ApplyResources(Me.rb_F, "rb_F")
        Me.rb_F.Name = "rb_F"
        Me.rb_F.TabStop = True
        Me.ToolTip.SetToolTip(Me.rb_F, resources.GetString("rb_F.ToolTip"))
        Me.rb_F.UseVisualStyleBackColor = True
        '
        'rb_G
        '
        resources.ApplyResources(Me.rb_G, "rb_G")
        Me.rb_G.Name = "rb_G"
        Me.rb_G.TabStop = True
        Me.ToolTip.SetToolTip(Me.rb_G, resources.GetString("rb_G.ToolTip"))
        Me.rb_G.UseVisualStyleBackColor = True
        '
        'rb_H1
        '
        resources.ApplyResources(Me.rb_H1, "rb_H1")
        Me.rb_H1.Name = "rb_H1"
        Me.rb_H1.TabStop = True
        Me.ToolTip.SetToolTip(Me.rb_H1, resources.GetString("rb_H1.ToolTip"))
        Me.rb_H1.UseVisualStyleBackColor = True
        '
        'rb_H2
        '
        resources.ApplyResources(Me.rb_H2, "rb_H2")
        Me.rb_H2.Name = "rb_H2"
        Me.rb_H2.TabStop = True
        Me.ToolTip.SetToolTip(Me.rb_H2, resources.GetString("rb_H2.ToolTip"))
        Me.rb_H2.UseVisualStyleBackColor = True
        '
        'uc_A_výstup_F
        '
        resources.ApplyResources(Me.uc_A_výstup_F, "uc_A_výstup_F")
        Me.uc_A_výstup_F.Funkce = S_Config.uc_A_výstup.Frame.Nastavení
        Me.uc_A_výstup_F.Jednotka = ""
        Me.uc_A_výstup_F.Name = "uc_A_výstup_F"
        Me.uc_A_výstup_F.Nastavení_PID = "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
        Me.ToolTip.SetToolTip(Me.uc_A_výstup_F, resources.GetString("uc_A_výstup_F.ToolTip"))
        Me.uc_A_výstup_F.Typ = S_Config.uc_A_výstup.Typ_Vystupu.F
        '
        'uc_A_výstup_G
        '
        resources.ApplyResources(Me.uc_A_výstup_G, "uc_A_výstup_G")
        Me.uc_A_výstup_G.Funkce = S_Config.uc_A_výstup.Frame.Nastavení
        Me.uc_A_výstup_G.Jednotka = ""
        Me.uc_A_výstup_G.Name = "uc_A_výstup_G"
        Me.uc_A_výstup_G.Nastavení_PID = "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
        Me.ToolTip.SetToolTip(Me.uc_A_výstup_G, resources.GetString("uc_A_výstup_G.ToolTip"))
        Me.uc_A_výstup_G.Typ = S_Config.uc_A_výstup.Typ_Vystupu.G
        '
        'uc_A_výstup_H1
        '
        resources.ApplyResources(Me.uc_A_výstup_H1, "uc_A_výstup_H1")
        Me.uc_A_výstup_H1.Funkce = S_Config.uc_A_výstup.Frame.Nastavení
        Me.uc_A_výstup_H1.Jednotka = ""
        Me.uc_A_výstup_H1.Name = "uc_A_výstup_H1"
        Me.uc_A_výstup_H1.Nastavení_PID = "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
        Me.ToolTip.SetToolTip(Me.uc_A_výstup_H1, resources.GetString("uc_A_výstup_H1.ToolTip"))
        Me.uc_A_výstup_H1.Typ = S_Config.uc_A_výstup.Typ_Vystupu.H1
        '
        'uc_A_výstup_H2
        '
        resources.ApplyResources(Me.uc_A_výstup_H2, "uc_A_výstup_H2")
        Me.uc_A_výstup_H2.Funkce = S_Config.uc_A_výstup.Frame.Nastavení
        Me.uc_A_výstup_H2.Jednotka = ""
        Me.uc_A_výstup_H2.Name = "uc_A_výstup_H2"
        Me.uc_A_výstup_H2.Nastavení_PID = "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
        Me.ToolTip.SetToolTip(Me.uc_A_výstup_H2, resources.GetString("uc_A_výstup_H2.ToolTip"))
        Me.uc_A_výstup_H2.Typ = S_Config.uc_A_výstup.Typ_Vystupu.H2
        '
        'TabControl_Dvoustavové_výstupy
        '
        resources.ApplyResources(Me.TabControl_Dvoustavové_výstupy, "TabControl_Dvoustavové_výstupy")
        Me.TabControl_Dvoustavové_výstupy.Controls.Add(Me.TabPage_LED)
        Me.TabControl_Dvoustavové_výstupy.Controls.Add(Me.TabPage_TOC)
        Me.TabControl_Dvoustavové_výstupy.Controls.Add(Me.TabPage_Relé)
        Me.TabControl_Dvoustavové_výstupy.Controls.Add(Me.TabPage_Bin)
        Me.TabControl_Dvoustavové_výstupy.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabControl_Dvoustavové_výstupy.HotTrack = True
        Me.TabControl_Dvoustavové_výstupy.ImageList = Me.ImageList_B
        Me.TabControl_Dvoustavové_výstupy.Name = "TabControl_Dvoustavové_výstupy"
        Me.TabControl_Dvoustavové_výstupy.SelectedIndex = 0
        Me.ToolTip.SetToolTip(Me.TabControl_Dvoustavové_výstupy, resources.GetString("TabControl_Dvoustavové_výstupy.ToolTip"))
        '
        'TabPage_LED
        '
        resources.ApplyResources(Me.TabPage_LED, "TabPage_LED")
        Me.TabPage_LED.Controls.Add(Me.B_výstup_LED)
        Me.TabPage_LED.Name = "TabPage_LED"
        Me.ToolTip.SetToolTip(Me.TabPage_LED, resources.GetString("TabPage_LED.ToolTip"))
        Me.TabPage_LED.UseVisualStyleBackColor = True
        '
        'B_výstup_LED
        '
        resources.ApplyResources(Me.B_výstup_LED, "B_výstup_LED")
        Me.B_výstup_LED.Name = "B_výstup_LED"
        Me.ToolTip.SetToolTip(Me.B_výstup_LED, resources.GetString("B_výstup_LED.ToolTip"))
        Me.B_výstup_LED.Typ = S_Config.uc_B_výstup.Typ_B_výstupu.LED
        '
        'TabPage_TOC
        '
        resources.ApplyResources(Me.TabPage_TOC, "TabPage_TOC")
        Me.TabPage_TOC.Controls.Add(Me.B_výstup_TOC)
        Me.TabPage_TOC.Name = "TabPage_TOC"
        Me.ToolTip.SetToolTip(Me.TabPage_TOC, resources.GetString("TabPage_TOC.ToolTip"))
        Me.TabPage_TOC.UseVisualStyleBackColor = True
        '
        'B_výstup_TOC
        '
        resources.ApplyResources(Me.B_výstup_TOC, "B_výstup_TOC")
        Me.B_výstup_TOC.Name = "B_výstup_TOC"
        Me.ToolTip.SetToolTip(Me.B_výstup_TOC, resources.GetString("B_výstup_TOC.ToolTip"))
        Me.B_výstup_TOC.Typ = S_Config.uc_B_výstup.Typ_B_výstupu.TOC
        '
        'TabPage_Relé
        '
        resources.ApplyResources(Me.TabPage_Relé, "TabPage_Relé")
        Me.TabPage_Relé.Controls.Add(Me.B_výstup_Relé)
        Me.TabPage_Relé.Name = "TabPage_Relé"
        Me.ToolTip.SetToolTip(Me.TabPage_Relé, resources.GetString("TabPage_Relé.ToolTip"))
        Me.TabPage_Relé.UseVisualStyleBackColor = True
        '
        'B_výstup_Relé
        '
        resources.ApplyResources(Me.B_výstup_Relé, "B_výstup_Relé")
        Me.B_výstup_Relé.Name = "B_výstup_Relé"
        Me.ToolTip.SetToolTip(Me.B_výstup_Relé, resources.GetString("B_výstup_Relé.ToolTip"))
        Me.B_výstup_Relé.Typ = S_Config.uc_B_výstup.Typ_B_výstupu.Relé
        '
        'TabPage_Bin
        '
        resources.ApplyResources(Me.TabPage_Bin, "TabPage_Bin")
        Me.TabPage_Bin.Controls.Add(Me.B_výstup_E_bin)
        Me.TabPage_Bin.Controls.Add(Me.l_Bin2)
        Me.TabPage_Bin.Controls.Add(l_Bin)
        Me.TabPage_Bin.Name = "TabPage_Bin"
        Me.ToolTip.SetToolTip(Me.TabPage_Bin, resources.GetString("TabPage_Bin.ToolTip"))
        Me.TabPage_Bin.UseVisualStyleBackColor = True
        '
        'B_výstup_E_bin
        '
        resources.ApplyResources(Me.B_výstup_E_bin, "B_výstup_E_bin")
        Me.B_výstup_E_bin.Name = "B_výstup_E_bin"
        Me.ToolTip.SetToolTip(Me.B_výstup_E_bin, resources.GetString("B_výstup_E_bin.ToolTip"))
        Me.B_výstup_E_bin.Typ = S_Config.uc_B_výstup.Typ_B_výstupu.Bin_E
        '
        'l_Bin2
        '
        resources.ApplyResources(Me.l_Bin2, "l_Bin2")
        Me.l_Bin2.Name = "l_Bin2"
        Me.ToolTip.SetToolTip(Me.l_Bin2, resources.GetString("l_Bin2.ToolTip"))
        '
        'ImageList_B
        '
        Me.ImageList_B.ImageStream = CType(resources.GetObject("ImageList_B.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_B.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_B.Images.SetKeyName(0, "led_toc.ico")
        Me.ImageList_B.Images.SetKeyName(1, "led_toc.ico")
        Me.ImageList_B.Images.SetKeyName(2, "rele.ico")
        Me.ImageList_B.Images.SetKeyName(3, "bin2.ico")
        '
        'tsmi_ico_nadpis
        '
        resources.ApplyResources(Me.tsmi_ico_nadpis, "tsmi_ico_nadpis")
        Me.tsmi_ico_nadpis.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_ico_16, Me.tsmi_ico_24, Me.tsmi_ico_32})
        Me.tsmi_ico_nadpis.Name = "tsmi_ico_nadpis"
        '
        'tsmi_ico_16
        '
        resources.ApplyResources(Me.tsmi_ico_16, "tsmi_ico_16")
        Me.tsmi_ico_16.Name = "tsmi_ico_16"
        '
        'tsmi_ico_24
        '
        resources.ApplyResources(Me.tsmi_ico_24, "tsmi_ico_24")
        Me.tsmi_ico_24.CheckOnClick = True
        Me.tsmi_ico_24.Name = "tsmi_ico_24"
        '
        'tsmi_ico_32
        '
        resources.ApplyResources(Me.tsmi_ico_32, "tsmi_ico_32")
        Me.tsmi_ico_32.CheckOnClick = True
        Me.tsmi_ico_32.Name = "tsmi_ico_32"
        '
        'cms_Nastavení
        '
        resources.ApplyResources(Me.cms_Nastavení, "cms_Nastavení")
        Me.cms_Nastavení.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_Nadpis, Me.ToolStripSeparator7, Me.tsmi_com, Me.tsmi_nastaveni, Me.ToolStripSeparator3, Me.tsmi_ico_nadpis, Me.ToolStripSeparator4, Me.tsmi_oddělovač})
        Me.cms_Nastavení.Name = "ContextMenuStrip1"
        Me.cms_Nastavení.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cms_Nastavení.ShowCheckMargin = True
        Me.ToolTip.SetToolTip(Me.cms_Nastavení, resources.GetString("cms_Nastavení.ToolTip"))
        '
        'tsmi_Nadpis
        '
        resources.ApplyResources(Me.tsmi_Nadpis, "tsmi_Nadpis")
        Me.tsmi_Nadpis.Name = "tsmi_Nadpis"
        '
        'ToolStripSeparator7
        '
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'tsmi_com
        '
        resources.ApplyResources(Me.tsmi_com, "tsmi_com")
        Me.tsmi_com.Checked = My.MySettings.Default.COM_enable
        Me.tsmi_com.CheckOnClick = True
        Me.tsmi_com.Name = "tsmi_com"
        '
        'tsmi_nastaveni
        '
        resources.ApplyResources(Me.tsmi_nastaveni, "tsmi_nastaveni")
        Me.tsmi_nastaveni.Checked = My.MySettings.Default.Advanced_enable
        Me.tsmi_nastaveni.CheckOnClick = True
        Me.tsmi_nastaveni.Name = "tsmi_nastaveni"
        '
        'ToolStripSeparator3
        '
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripSeparator4
        '
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'tsmi_oddělovač
        '
        resources.ApplyResources(Me.tsmi_oddělovač, "tsmi_oddělovač")
        Me.tsmi_oddělovač.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_do_auto, Me.tsmi_do_tečka, Me.tsmi_do_čárka})
        Me.tsmi_oddělovač.Name = "tsmi_oddělovač"
        '
        'tsmi_do_auto
        '
        resources.ApplyResources(Me.tsmi_do_auto, "tsmi_do_auto")
        Me.tsmi_do_auto.Name = "tsmi_do_auto"
        '
        'tsmi_do_tečka
        '
        resources.ApplyResources(Me.tsmi_do_tečka, "tsmi_do_tečka")
        Me.tsmi_do_tečka.Name = "tsmi_do_tečka"
        '
        'tsmi_do_čárka
        '
        resources.ApplyResources(Me.tsmi_do_čárka, "tsmi_do_čárka")
        Me.tsmi_do_čárka.Name = "tsmi_do_čárka"
        '
        'TabControl_Filtr
        '
        resources.ApplyResources(Me.TabControl_Filtr, "TabControl_Filtr")
        Me.TabControl_Filtr.Controls.Add(Me.TabPage_Filtr)
        Me.TabControl_Filtr.Controls.Add(Me.TabPage_Přechodová_charakteristika)
        Me.TabControl_Filtr.HotTrack = True
        Me.TabControl_Filtr.ImageList = Me.ImageList_Filtr
        Me.TabControl_Filtr.Name = "TabControl_Filtr"
        Me.TabControl_Filtr.SelectedIndex = 0
        Me.ToolTip.SetToolTip(Me.TabControl_Filtr, resources.GetString("TabControl_Filtr.ToolTip"))
        '
        'TabPage_Filtr
        '
        resources.ApplyResources(Me.TabPage_Filtr, "TabPage_Filtr")
        Me.TabPage_Filtr.Controls.Add(Me.uc_Filtr)
        Me.TabPage_Filtr.Name = "TabPage_Filtr"
        Me.ToolTip.SetToolTip(Me.TabPage_Filtr, resources.GetString("TabPage_Filtr.ToolTip"))
        Me.TabPage_Filtr.UseVisualStyleBackColor = True
        '
        'uc_Filtr
        '
        resources.ApplyResources(Me.uc_Filtr, "uc_Filtr")
        Me.uc_Filtr.Hodnota = 0!
        Me.uc_Filtr.Name = "uc_Filtr"
        Me.ToolTip.SetToolTip(Me.uc_Filtr, resources.GetString("uc_Filtr.ToolTip"))
        '
        'TabPage_Přechodová_charakteristika
        '
        resources.ApplyResources(Me.TabPage_Přechodová_charakteristika, "TabPage_Přechodová_charakteristika")
        Me.TabPage_Přechodová_charakteristika.Controls.Add(Me.uc_Odezva)
        Me.TabPage_Přechodová_charakteristika.Name = "TabPage_Přechodová_charakteristika"
        Me.ToolTip.SetToolTip(Me.TabPage_Přechodová_charakteristika, resources.GetString("TabPage_Přechodová_charakteristika.ToolTip"))
        Me.TabPage_Přechodová_charakteristika.UseVisualStyleBackColor = True
        '
        'uc_Odezva
        '
        resources.ApplyResources(Me.uc_Odezva, "uc_Odezva")
        Me.uc_Odezva.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.uc_Odezva.Name = "uc_Odezva"
        Me.ToolTip.SetToolTip(Me.uc_Odezva, resources.GetString("uc_Odezva.ToolTip"))
        '
        'ImageList_Filtr
        '
        Me.ImageList_Filtr.ImageStream = CType(resources.GetObject("ImageList_Filtr.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Filtr.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Filtr.Images.SetKeyName(0, "filtr2.ico")
        Me.ImageList_Filtr.Images.SetKeyName(1, "odezva2.ico")
        '
        'Panel_COM_Port
        '
        resources.ApplyResources(Me.Panel_COM_Port, "Panel_COM_Port")
        Me.Panel_COM_Port.Controls.Add(Me.gb_Baudrate)
        Me.Panel_COM_Port.Controls.Add(Me.uc_Připojení_COM)
        Me.Panel_COM_Port.Controls.Add(Me.ListBox4)
        Me.Panel_COM_Port.Controls.Add(Me.GroupBox_COM_Port)
        Me.Panel_COM_Port.Controls.Add(Me.ListBox2)
        Me.Panel_COM_Port.Controls.Add(Me.ListBox1)
        Me.Panel_COM_Port.Name = "Panel_COM_Port"
        Me.ToolTip.SetToolTip(Me.Panel_COM_Port, resources.GetString("Panel_COM_Port.ToolTip"))
        '
        'gb_Baudrate
        '
        resources.ApplyResources(Me.gb_Baudrate, "gb_Baudrate")
        Me.gb_Baudrate.Controls.Add(Me.RadioButton24)
        Me.gb_Baudrate.Controls.Add(Me.RadioButton23)
        Me.gb_Baudrate.Controls.Add(Me.RadioButton22)
        Me.gb_Baudrate.Controls.Add(Me.RadioButton21)
        Me.gb_Baudrate.Controls.Add(Me.RadioButton20)
        Me.gb_Baudrate.Controls.Add(Me.RadioButton19)
        Me.gb_Baudrate.Controls.Add(Me.RadioButton18)
        Me.gb_Baudrate.Name = "gb_Baudrate"
        Me.gb_Baudrate.TabStop = False
        Me.ToolTip.SetToolTip(Me.gb_Baudrate, resources.GetString("gb_Baudrate.ToolTip"))
        '
        'RadioButton24
        '
        resources.ApplyResources(Me.RadioButton24, "RadioButton24")
        Me.RadioButton24.Name = "RadioButton24"
        Me.ToolTip.SetToolTip(Me.RadioButton24, resources.GetString("RadioButton24.ToolTip"))
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton23
        '
        resources.ApplyResources(Me.RadioButton23, "RadioButton23")
        Me.RadioButton23.Name = "RadioButton23"
        Me.ToolTip.SetToolTip(Me.RadioButton23, resources.GetString("RadioButton23.ToolTip"))
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        resources.ApplyResources(Me.RadioButton22, "RadioButton22")
        Me.RadioButton22.Name = "RadioButton22"
        Me.ToolTip.SetToolTip(Me.RadioButton22, resources.GetString("RadioButton22.ToolTip"))
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'RadioButton21
        '
        resources.ApplyResources(Me.RadioButton21, "RadioButton21")
        Me.RadioButton21.Name = "RadioButton21"
        Me.ToolTip.SetToolTip(Me.RadioButton21, resources.GetString("RadioButton21.ToolTip"))
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        resources.ApplyResources(Me.RadioButton20, "RadioButton20")
        Me.RadioButton20.Checked = True
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton20, resources.GetString("RadioButton20.ToolTip"))
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'RadioButton19
        '
        resources.ApplyResources(Me.RadioButton19, "RadioButton19")
        Me.RadioButton19.Name = "RadioButton19"
        Me.ToolTip.SetToolTip(Me.RadioButton19, resources.GetString("RadioButton19.ToolTip"))
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        resources.ApplyResources(Me.RadioButton18, "RadioButton18")
        Me.RadioButton18.Name = "RadioButton18"
        Me.ToolTip.SetToolTip(Me.RadioButton18, resources.GetString("RadioButton18.ToolTip"))
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'uc_Připojení_COM
        '
        resources.ApplyResources(Me.uc_Připojení_COM, "uc_Připojení_COM")
        Me.uc_Připojení_COM.DataBindings.Add(New System.Windows.Forms.Binding("Rozšířené_volby", My.MySettings.Default, "Advanced_enable", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.uc_Připojení_COM.Name = "uc_Připojení_COM"
        Me.uc_Připojení_COM.Rozšířené_volby = My.MySettings.Default.Advanced_enable
        Me.ToolTip.SetToolTip(Me.uc_Připojení_COM, resources.GetString("uc_Připojení_COM.ToolTip"))
        '
        'ListBox4
        '
        resources.ApplyResources(Me.ListBox4, "ListBox4")
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Name = "ListBox4"
        Me.ToolTip.SetToolTip(Me.ListBox4, resources.GetString("ListBox4.ToolTip"))
        '
        'GroupBox_COM_Port
        '
        resources.ApplyResources(Me.GroupBox_COM_Port, "GroupBox_COM_Port")
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton12)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton11)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton10)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton9)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton8)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton7)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton6)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton5)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton4)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton3)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton2)
        Me.GroupBox_COM_Port.Controls.Add(Me.RadioButton1)
        Me.GroupBox_COM_Port.Name = "GroupBox_COM_Port"
        Me.GroupBox_COM_Port.TabStop = False
        Me.ToolTip.SetToolTip(Me.GroupBox_COM_Port, resources.GetString("GroupBox_COM_Port.ToolTip"))
        '
        'RadioButton12
        '
        resources.ApplyResources(Me.RadioButton12, "RadioButton12")
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton12, resources.GetString("RadioButton12.ToolTip"))
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        resources.ApplyResources(Me.RadioButton11, "RadioButton11")
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton11, resources.GetString("RadioButton11.ToolTip"))
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        resources.ApplyResources(Me.RadioButton10, "RadioButton10")
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton10, resources.GetString("RadioButton10.ToolTip"))
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        resources.ApplyResources(Me.RadioButton9, "RadioButton9")
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton9, resources.GetString("RadioButton9.ToolTip"))
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        resources.ApplyResources(Me.RadioButton8, "RadioButton8")
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton8, resources.GetString("RadioButton8.ToolTip"))
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        resources.ApplyResources(Me.RadioButton7, "RadioButton7")
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton7, resources.GetString("RadioButton7.ToolTip"))
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        resources.ApplyResources(Me.RadioButton6, "RadioButton6")
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton6, resources.GetString("RadioButton6.ToolTip"))
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton5, resources.GetString("RadioButton5.ToolTip"))
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        resources.ApplyResources(Me.RadioButton4, "RadioButton4")
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton4, resources.GetString("RadioButton4.ToolTip"))
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        resources.ApplyResources(Me.RadioButton3, "RadioButton3")
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton3, resources.GetString("RadioButton3.ToolTip"))
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton2, resources.GetString("RadioButton2.ToolTip"))
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.ToolTip.SetToolTip(Me.RadioButton1, resources.GetString("RadioButton1.ToolTip"))
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ListBox2
        '
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Name = "ListBox2"
        Me.ToolTip.SetToolTip(Me.ListBox2, resources.GetString("ListBox2.ToolTip"))
        '
        'ListBox1
        '
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Name = "ListBox1"
        Me.ToolTip.SetToolTip(Me.ListBox1, resources.GetString("ListBox1.ToolTip"))
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadTimeout = 500
        Me.SerialPort1.WriteTimeout = 200
        '
        'Panel_Help
        '
        resources.ApplyResources(Me.Panel_Help, "Panel_Help")
        Me.Panel_Help.Controls.Add(Me.ll_evnoren)
        Me.Panel_Help.Controls.Add(Me.l_ikona)
        Me.Panel_Help.Controls.Add(l_popis)
        Me.Panel_Help.Name = "Panel_Help"
        Me.ToolTip.SetToolTip(Me.Panel_Help, resources.GetString("Panel_Help.ToolTip"))
        '
        'll_evnoren
        '
        resources.ApplyResources(Me.ll_evnoren, "ll_evnoren")
        Me.ll_evnoren.Name = "ll_evnoren"
        Me.ll_evnoren.TabStop = True
        Me.ToolTip.SetToolTip(Me.ll_evnoren, resources.GetString("ll_evnoren.ToolTip"))
        '
        'l_ikona
        '
        resources.ApplyResources(Me.l_ikona, "l_ikona")
        Me.l_ikona.Name = "l_ikona"
        Me.ToolTip.SetToolTip(Me.l_ikona, resources.GetString("l_ikona.ToolTip"))
        '
        'Panel_Datalogger
        '
        resources.ApplyResources(Me.Panel_Datalogger, "Panel_Datalogger")
        Me.Panel_Datalogger.Controls.Add(Me.ts_Datalogger_menu)
        Me.Panel_Datalogger.Controls.Add(Me.PictureBox1)
        Me.Panel_Datalogger.Controls.Add(Me.PictureBox2)
        Me.Panel_Datalogger.Name = "Panel_Datalogger"
        Me.ToolTip.SetToolTip(Me.Panel_Datalogger, resources.GetString("Panel_Datalogger.ToolTip"))
        '
        'ts_Datalogger_menu
        '
        resources.ApplyResources(Me.ts_Datalogger_menu, "ts_Datalogger_menu")
        Me.ts_Datalogger_menu.DataBindings.Add(New System.Windows.Forms.Binding("ImageScalingSize", My.MySettings.Default, "ButtonSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ts_Datalogger_menu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ts_Datalogger_menu.ImageScalingSize = My.MySettings.Default.ButtonSize
        Me.ts_Datalogger_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb_měření_save, Me.tsl_Interval, Me.ts_nud_Interval, ToolStripSeparator6, Me.tsb_zero, ToolStripSeparator1, Me.tsb_Datalogger_Start, Me.tsb_Datalogger_Stop, ToolStripSeparator5})
        Me.ts_Datalogger_menu.Name = "ts_Datalogger_menu"
        Me.ts_Datalogger_menu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolTip.SetToolTip(Me.ts_Datalogger_menu, resources.GetString("ts_Datalogger_menu.ToolTip"))
        '
        'tsb_měření_save
        '
        resources.ApplyResources(Me.tsb_měření_save, "tsb_měření_save")
        Me.tsb_měření_save.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsb_měření_save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_měření_save.Name = "tsb_měření_save"
        '
        'tsl_Interval
        '
        resources.ApplyResources(Me.tsl_Interval, "tsl_Interval")
        Me.tsl_Interval.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.tsl_Interval.Name = "tsl_Interval"
        '
        'ts_nud_Interval
        '
        resources.ApplyResources(Me.ts_nud_Interval, "ts_nud_Interval")
        Me.ts_nud_Interval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ts_nud_Interval.Margin = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.ts_nud_Interval.Maximum = 5000
        Me.ts_nud_Interval.Minimum = 200
        Me.ts_nud_Interval.Name = "ts_nud_Interval"
        Me.ts_nud_Interval.Value = 200
        '
        'tsb_zero
        '
        resources.ApplyResources(Me.tsb_zero, "tsb_zero")
        Me.tsb_zero.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_zero.Name = "tsb_zero"
        '
        'tsb_Datalogger_Start
        '
        resources.ApplyResources(Me.tsb_Datalogger_Start, "tsb_Datalogger_Start")
        Me.tsb_Datalogger_Start.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Datalogger_Start.Name = "tsb_Datalogger_Start"
        '
        'tsb_Datalogger_Stop
        '
        resources.ApplyResources(Me.tsb_Datalogger_Stop, "tsb_Datalogger_Stop")
        Me.tsb_Datalogger_Stop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Datalogger_Stop.Name = "tsb_Datalogger_Stop"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox1, resources.GetString("PictureBox1.ToolTip"))
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        Me.ToolTip.SetToolTip(Me.PictureBox2, resources.GetString("PictureBox2.ToolTip"))
        '
        'Timer2
        '
        Me.Timer2.Interval = 200
        '
        'Panel_Dvoustavové_výstupy
        '
        resources.ApplyResources(Me.Panel_Dvoustavové_výstupy, "Panel_Dvoustavové_výstupy")
        Me.Panel_Dvoustavové_výstupy.Controls.Add(Me.TabControl_Dvoustavové_výstupy)
        Me.Panel_Dvoustavové_výstupy.Name = "Panel_Dvoustavové_výstupy"
        Me.ToolTip.SetToolTip(Me.Panel_Dvoustavové_výstupy, resources.GetString("Panel_Dvoustavové_výstupy.ToolTip"))
        '
        'Panel_Displej
        '
        resources.ApplyResources(Me.Panel_Displej, "Panel_Displej")
        Me.Panel_Displej.Controls.Add(Me.uc_Displej)
        Me.Panel_Displej.Name = "Panel_Displej"
        Me.ToolTip.SetToolTip(Me.Panel_Displej, resources.GetString("Panel_Displej.ToolTip"))
        '
        'uc_Displej
        '
        resources.ApplyResources(Me.uc_Displej, "uc_Displej")
        Me.uc_Displej.Name = "uc_Displej"
        Me.uc_Displej.Nastavení = "FFFF031A"
        Me.ToolTip.SetToolTip(Me.uc_Displej, resources.GetString("uc_Displej.ToolTip"))
        '
        'ToolTip
        '
        Me.ToolTip.ShowAlways = True
        '
        'Panel_Digitální_výstup
        '
        resources.ApplyResources(Me.Panel_Digitální_výstup, "Panel_Digitální_výstup")
        Me.Panel_Digitální_výstup.Controls.Add(Me.uc_D_výstup)
        Me.Panel_Digitální_výstup.Name = "Panel_Digitální_výstup"
        Me.ToolTip.SetToolTip(Me.Panel_Digitální_výstup, resources.GetString("Panel_Digitální_výstup.ToolTip"))
        '
        'uc_D_výstup
        '
        resources.ApplyResources(Me.uc_D_výstup, "uc_D_výstup")
        Me.uc_D_výstup.Name = "uc_D_výstup"
        Me.uc_D_výstup.Nastavení = "FFBF00FF00FFFF00ff04060000FFFFFF01FF0600"
        Me.ToolTip.SetToolTip(Me.uc_D_výstup, resources.GetString("uc_D_výstup.ToolTip"))
        '
        'Panel_USB_Port
        '
        resources.ApplyResources(Me.Panel_USB_Port, "Panel_USB_Port")
        Me.Panel_USB_Port.Controls.Add(Me.dgv_USB)
        Me.Panel_USB_Port.Controls.Add(Me.uc_Připojení_USB)
        Me.Panel_USB_Port.Controls.Add(Me.TextBox_USB_Description)
        Me.Panel_USB_Port.Controls.Add(Me.TextBox_USB_Serial_Number)
        Me.Panel_USB_Port.Controls.Add(Me.TextBox_USB_Number_Devices)
        Me.Panel_USB_Port.Controls.Add(Me.Label_stav_knihovny)
        Me.Panel_USB_Port.Controls.Add(Me.Label_stav_snímače)
        Me.Panel_USB_Port.Controls.Add(Me.Label_stav_přípravku)
        Me.Panel_USB_Port.Name = "Panel_USB_Port"
        Me.ToolTip.SetToolTip(Me.Panel_USB_Port, resources.GetString("Panel_USB_Port.ToolTip"))
        '
        'dgv_USB
        '
        resources.ApplyResources(Me.dgv_USB, "dgv_USB")
        Me.dgv_USB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_USB.ColumnHeadersVisible = False
        Me.dgv_USB.Name = "dgv_USB"
        Me.dgv_USB.RowHeadersVisible = False
        Me.ToolTip.SetToolTip(Me.dgv_USB, resources.GetString("dgv_USB.ToolTip"))
        '
        'uc_Připojení_USB
        '
        resources.ApplyResources(Me.uc_Připojení_USB, "uc_Připojení_USB")
        Me.uc_Připojení_USB.DataBindings.Add(New System.Windows.Forms.Binding("Rozšířené_volby", My.MySettings.Default, "Advanced_enable", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.uc_Připojení_USB.Name = "uc_Připojení_USB"
        Me.uc_Připojení_USB.Rozšířené_volby = My.MySettings.Default.Advanced_enable
        Me.ToolTip.SetToolTip(Me.uc_Připojení_USB, resources.GetString("uc_Připojení_USB.ToolTip"))
        '
        'TextBox_USB_Description
        '
        resources.ApplyResources(Me.TextBox_USB_Description, "TextBox_USB_Description")
        Me.TextBox_USB_Description.DataBindings.Add(New System.Windows.Forms.Binding("Visible", My.MySettings.Default, "Advanced_enable", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.TextBox_USB_Description.Name = "TextBox_USB_Description"
        Me.ToolTip.SetToolTip(Me.TextBox_USB_Description, resources.GetString("TextBox_USB_Description.ToolTip"))
        Me.TextBox_USB_Description.Visible = My.MySettings.Default.Advanced_enable
        '
        'TextBox_USB_Serial_Number
        '
        resources.ApplyResources(Me.TextBox_USB_Serial_Number, "TextBox_USB_Serial_Number")
        Me.TextBox_USB_Serial_Number.DataBindings.Add(New System.Windows.Forms.Binding("Visible", My.MySettings.Default, "Advanced_enable", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.TextBox_USB_Serial_Number.Name = "TextBox_USB_Serial_Number"
        Me.ToolTip.SetToolTip(Me.TextBox_USB_Serial_Number, resources.GetString("TextBox_USB_Serial_Number.ToolTip"))
        Me.TextBox_USB_Serial_Number.Visible = My.MySettings.Default.Advanced_enable
        '
        'TextBox_USB_Number_Devices
        '
        resources.ApplyResources(Me.TextBox_USB_Number_Devices, "TextBox_USB_Number_Devices")
        Me.TextBox_USB_Number_Devices.DataBindings.Add(New System.Windows.Forms.Binding("Visible", My.MySettings.Default, "Advanced_enable", True, System.Windows.Forms.DataSourceUpdateMode.Never))
        Me.TextBox_USB_Number_Devices.Name = "TextBox_USB_Number_Devices"
        Me.ToolTip.SetToolTip(Me.TextBox_USB_Number_Devices, resources.GetString("TextBox_USB_Number_Devices.ToolTip"))
        Me.TextBox_USB_Number_Devices.Visible = My.MySettings.Default.Advanced_enable
        '
        'Label_stav_knihovny
        '
        resources.ApplyResources(Me.Label_stav_knihovny, "Label_stav_knihovny")
        Me.Label_stav_knihovny.Name = "Label_stav_knihovny"
        Me.ToolTip.SetToolTip(Me.Label_stav_knihovny, resources.GetString("Label_stav_knihovny.ToolTip"))
        '
        'Label_stav_snímače
        '
        resources.ApplyResources(Me.Label_stav_snímače, "Label_stav_snímače")
        Me.Label_stav_snímače.Name = "Label_stav_snímače"
        Me.ToolTip.SetToolTip(Me.Label_stav_snímače, resources.GetString("Label_stav_snímače.ToolTip"))
        '
        'Label_stav_přípravku
        '
        resources.ApplyResources(Me.Label_stav_přípravku, "Label_stav_přípravku")
        Me.Label_stav_přípravku.Name = "Label_stav_přípravku"
        Me.ToolTip.SetToolTip(Me.Label_stav_přípravku, resources.GetString("Label_stav_přípravku.ToolTip"))
        '
        'Panel_Filtr
        '
        resources.ApplyResources(Me.Panel_Filtr, "Panel_Filtr")
        Me.Panel_Filtr.Controls.Add(Me.TabControl_Filtr)
        Me.Panel_Filtr.Name = "Panel_Filtr"
        Me.ToolTip.SetToolTip(Me.Panel_Filtr, resources.GetString("Panel_Filtr.ToolTip"))
        '
        'Panel_Datalogger_Cfg
        '
        resources.ApplyResources(Me.Panel_Datalogger_Cfg, "Panel_Datalogger_Cfg")
        Me.Panel_Datalogger_Cfg.Controls.Add(Me.ts_Datalogger_Cfg)
        Me.Panel_Datalogger_Cfg.Controls.Add(Me.uc_Datalogger_Cfg)
        Me.Panel_Datalogger_Cfg.Name = "Panel_Datalogger_Cfg"
        Me.ToolTip.SetToolTip(Me.Panel_Datalogger_Cfg, resources.GetString("Panel_Datalogger_Cfg.ToolTip"))
        '
        'ts_Datalogger_Cfg
        '
        resources.ApplyResources(Me.ts_Datalogger_Cfg, "ts_Datalogger_Cfg")
        Me.ts_Datalogger_Cfg.DataBindings.Add(New System.Windows.Forms.Binding("ImageScalingSize", My.MySettings.Default, "ButtonSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ts_Datalogger_Cfg.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ts_Datalogger_Cfg.ImageScalingSize = My.MySettings.Default.ButtonSize
        Me.ts_Datalogger_Cfg.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsb_Data_delete, Me.tsb_data_save, Me.tsb_data_load, Me.ToolStripSeparator2})
        Me.ts_Datalogger_Cfg.Name = "ts_Datalogger_Cfg"
        Me.ts_Datalogger_Cfg.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolTip.SetToolTip(Me.ts_Datalogger_Cfg, resources.GetString("ts_Datalogger_Cfg.ToolTip"))
        '
        'tsb_Data_delete
        '
        resources.ApplyResources(Me.tsb_Data_delete, "tsb_Data_delete")
        Me.tsb_Data_delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Data_delete.Name = "tsb_Data_delete"
        '
        'tsb_data_save
        '
        resources.ApplyResources(Me.tsb_data_save, "tsb_data_save")
        Me.tsb_data_save.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsb_data_save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_data_save.Name = "tsb_data_save"
        '
        'tsb_data_load
        '
        resources.ApplyResources(Me.tsb_data_load, "tsb_data_load")
        Me.tsb_data_load.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsb_data_load.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_data_load.Name = "tsb_data_load"
        '
        'ToolStripSeparator2
        '
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'uc_Datalogger_Cfg
        '
        resources.ApplyResources(Me.uc_Datalogger_Cfg, "uc_Datalogger_Cfg")
        Me.uc_Datalogger_Cfg.BackColor = System.Drawing.SystemColors.Control
        Me.uc_Datalogger_Cfg.Name = "uc_Datalogger_Cfg"
        Me.uc_Datalogger_Cfg.Nastaveni = "FFFFFFFF"
        Me.ToolTip.SetToolTip(Me.uc_Datalogger_Cfg, resources.GetString("uc_Datalogger_Cfg.ToolTip"))
        '
        'Panel_Ventil
        '
        resources.ApplyResources(Me.Panel_Ventil, "Panel_Ventil")
        Me.Panel_Ventil.Controls.Add(Me.uc_Ventil)
        Me.Panel_Ventil.Name = "Panel_Ventil"
        Me.ToolTip.SetToolTip(Me.Panel_Ventil, resources.GetString("Panel_Ventil.ToolTip"))
        '
        'uc_Ventil
        '
        resources.ApplyResources(Me.uc_Ventil, "uc_Ventil")
        Me.uc_Ventil.Name = "uc_Ventil"
        Me.uc_Ventil.Nastaveni = "FFFFFFFF"
        Me.ToolTip.SetToolTip(Me.uc_Ventil, resources.GetString("uc_Ventil.ToolTip"))
        '
        'Panel_Analogový_vstup
        '
        resources.ApplyResources(Me.Panel_Analogový_vstup, "Panel_Analogový_vstup")
        Me.Panel_Analogový_vstup.Controls.Add(Me.uc_Zobrazovač)
        Me.Panel_Analogový_vstup.Name = "Panel_Analogový_vstup"
        Me.ToolTip.SetToolTip(Me.Panel_Analogový_vstup, resources.GetString("Panel_Analogový_vstup.ToolTip"))
        '
        'uc_Zobrazovač
        '
        resources.ApplyResources(Me.uc_Zobrazovač, "uc_Zobrazovač")
        Me.uc_Zobrazovač.E_label = "mA"
        Me.uc_Zobrazovač.Name = "uc_Zobrazovač"
        Me.uc_Zobrazovač.Nastavení = "007EA0000180A000FFFFFFFF2020202020202020"
        Me.ToolTip.SetToolTip(Me.uc_Zobrazovač, resources.GetString("uc_Zobrazovač.ToolTip"))
        Me.uc_Zobrazovač.X_label = ""
        '
        'Panel_Jednotka
        '
        resources.ApplyResources(Me.Panel_Jednotka, "Panel_Jednotka")
        Me.Panel_Jednotka.Controls.Add(Me.uc_Jednotka)
        Me.Panel_Jednotka.Name = "Panel_Jednotka"
        Me.ToolTip.SetToolTip(Me.Panel_Jednotka, resources.GetString("Panel_Jednotka.ToolTip"))
        '
        'uc_Jednotka
        '
        resources.ApplyResources(Me.uc_Jednotka, "uc_Jednotka")
        Me.uc_Jednotka.Name = "uc_Jednotka"
        Me.uc_Jednotka.Nastavení = "7F8000007F8000007979797979797979"
        Me.uc_Jednotka.Nastavení_new = "007F8000FFFFFFFF7979797979797979"
        Me.ToolTip.SetToolTip(Me.uc_Jednotka, resources.GetString("uc_Jednotka.ToolTip"))
        '
        'Panel_Tlačítko
        '
        resources.ApplyResources(Me.Panel_Tlačítko, "Panel_Tlačítko")
        Me.Panel_Tlačítko.Controls.Add(Me.uc_Tlačítko)
        Me.Panel_Tlačítko.Name = "Panel_Tlačítko"
        Me.ToolTip.SetToolTip(Me.Panel_Tlačítko, resources.GetString("Panel_Tlačítko.ToolTip"))
        '
        'uc_Tlačítko
        '
        resources.ApplyResources(Me.uc_Tlačítko, "uc_Tlačítko")
        Me.uc_Tlačítko.Name = "uc_Tlačítko"
        Me.uc_Tlačítko.Nastavení = "FFFF020000"
        Me.ToolTip.SetToolTip(Me.uc_Tlačítko, resources.GetString("uc_Tlačítko.ToolTip"))
        '
        'Panel_Uvod
        '
        resources.ApplyResources(Me.Panel_Uvod, "Panel_Uvod")
        Me.Panel_Uvod.Controls.Add(l_1)
        Me.Panel_Uvod.Controls.Add(l_2)
        Me.Panel_Uvod.Controls.Add(l_3)
        Me.Panel_Uvod.Controls.Add(l_uvod_2)
        Me.Panel_Uvod.Controls.Add(l_uvod_3)
        Me.Panel_Uvod.Controls.Add(l_uvod_1)
        Me.Panel_Uvod.Name = "Panel_Uvod"
        Me.ToolTip.SetToolTip(Me.Panel_Uvod, resources.GetString("Panel_Uvod.ToolTip"))
        '
        'Panel_Korekce_citlivosti
        '
        resources.ApplyResources(Me.Panel_Korekce_citlivosti, "Panel_Korekce_citlivosti")
        Me.Panel_Korekce_citlivosti.Controls.Add(Me.uc_Korekce_citlivosti)
        Me.Panel_Korekce_citlivosti.Name = "Panel_Korekce_citlivosti"
        Me.ToolTip.SetToolTip(Me.Panel_Korekce_citlivosti, resources.GetString("Panel_Korekce_citlivosti.ToolTip"))
        '
        'uc_Korekce_citlivosti
        '
        resources.ApplyResources(Me.uc_Korekce_citlivosti, "uc_Korekce_citlivosti")
        Me.uc_Korekce_citlivosti.Name = "uc_Korekce_citlivosti"
        Me.uc_Korekce_citlivosti.Nastavení = "007F8000007F8000"
        Me.ToolTip.SetToolTip(Me.uc_Korekce_citlivosti, resources.GetString("uc_Korekce_citlivosti.ToolTip"))
        Me.uc_Korekce_citlivosti.Zlom = True
        '
        'Panel_Nulovací_ofset
        '
        resources.ApplyResources(Me.Panel_Nulovací_ofset, "Panel_Nulovací_ofset")
        Me.Panel_Nulovací_ofset.Controls.Add(Me.uc_Nulovací_ofset)
        Me.Panel_Nulovací_ofset.Name = "Panel_Nulovací_ofset"
        Me.ToolTip.SetToolTip(Me.Panel_Nulovací_ofset, resources.GetString("Panel_Nulovací_ofset.ToolTip"))
        '
        'uc_Nulovací_ofset
        '
        resources.ApplyResources(Me.uc_Nulovací_ofset, "uc_Nulovací_ofset")
        Me.uc_Nulovací_ofset.Jednotka = ""
        Me.uc_Nulovací_ofset.Name = "uc_Nulovací_ofset"
        Me.ToolTip.SetToolTip(Me.uc_Nulovací_ofset, resources.GetString("uc_Nulovací_ofset.ToolTip"))
        '
        'Panel_HW_osazení
        '
        resources.ApplyResources(Me.Panel_HW_osazení, "Panel_HW_osazení")
        Me.Panel_HW_osazení.Controls.Add(l_info)
        Me.Panel_HW_osazení.Controls.Add(Me.uc_Osazení_snímače)
        Me.Panel_HW_osazení.Name = "Panel_HW_osazení"
        Me.ToolTip.SetToolTip(Me.Panel_HW_osazení, resources.GetString("Panel_HW_osazení.ToolTip"))
        '
        'uc_Osazení_snímače
        '
        resources.ApplyResources(Me.uc_Osazení_snímače, "uc_Osazení_snímače")
        Me.uc_Osazení_snímače.Name = "uc_Osazení_snímače"
        Me.uc_Osazení_snímače.Nastavení = "FFFFFFFF"
        Me.ToolTip.SetToolTip(Me.uc_Osazení_snímače, resources.GetString("uc_Osazení_snímače.ToolTip"))
        '
        'Panel_Limity
        '
        resources.ApplyResources(Me.Panel_Limity, "Panel_Limity")
        Me.Panel_Limity.Controls.Add(Me.uc_Limity)
        Me.Panel_Limity.Name = "Panel_Limity"
        Me.ToolTip.SetToolTip(Me.Panel_Limity, resources.GetString("Panel_Limity.ToolTip"))
        '
        'uc_Limity
        '
        resources.ApplyResources(Me.uc_Limity, "uc_Limity")
        Me.uc_Limity.Jednotka_název = "Pa"
        Me.uc_Limity.Name = "uc_Limity"
        Me.uc_Limity.Násobek_Pa = 1!
        Me.uc_Limity.Nastavení = "007F80000000000000000000007F80000000000000000000"
        Me.ToolTip.SetToolTip(Me.uc_Limity, resources.GetString("uc_Limity.ToolTip"))
        '
        'Panel_Typ
        '
        resources.ApplyResources(Me.Panel_Typ, "Panel_Typ")
        Me.Panel_Typ.Controls.Add(Me.uc_Typ)
        Me.Panel_Typ.Name = "Panel_Typ"
        Me.ToolTip.SetToolTip(Me.Panel_Typ, resources.GetString("Panel_Typ.ToolTip"))
        '
        'uc_Typ
        '
        resources.ApplyResources(Me.uc_Typ, "uc_Typ")
        Me.uc_Typ.Name = "uc_Typ"
        Me.uc_Typ.Nastavení = "20202020202020202020202020202020"
        Me.ToolTip.SetToolTip(Me.uc_Typ, resources.GetString("uc_Typ.ToolTip"))
        '
        'ts_Tlačítková_lišta
        '
        resources.ApplyResources(Me.ts_Tlačítková_lišta, "ts_Tlačítková_lišta")
        Me.ts_Tlačítková_lišta.ContextMenuStrip = Me.cms_Nastavení
        Me.ts_Tlačítková_lišta.DataBindings.Add(New System.Windows.Forms.Binding("ImageScalingSize", My.MySettings.Default, "ButtonSize", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ts_Tlačítková_lišta.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ts_Tlačítková_lišta.ImageScalingSize = My.MySettings.Default.ButtonSize
        Me.ts_Tlačítková_lišta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tss_1, Me.tsb_Nastavení_Portu, Me.tsb_USB, Me.tsb_Datalogger, tss_2, Me.tsb_Konfig_Load, Me.tsb_Konfig_Save, tss_3, Me.tsb_Jednotka, Me.tsb_Nastavení_displeje, Me.tsb_Tlačítko, Me.tsb_Dvoustavové_výstupy, Me.tsb_Analogový_výstup, Me.tsb_Digitální_výstup, Me.tsb_Nastavení_filtru, Me.tsb_Datalogger_cfg, Me.tsb_Help, Me.tsb_Ventil, Me.tsb_Korekce_citlivosti, Me.tsb_Nulovací_hodnota, Me.tsb_Osazení, Me.tsb_Limity_rozsahu, Me.tsb_Typové_označení, tss_4})
        Me.ts_Tlačítková_lišta.Name = "ts_Tlačítková_lišta"
        Me.ts_Tlačítková_lišta.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolTip.SetToolTip(Me.ts_Tlačítková_lišta, resources.GetString("ts_Tlačítková_lišta.ToolTip"))
        '
        'tsb_Nastavení_Portu
        '
        resources.ApplyResources(Me.tsb_Nastavení_Portu, "tsb_Nastavení_Portu")
        Me.tsb_Nastavení_Portu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Nastavení_Portu.MergeIndex = 1
        Me.tsb_Nastavení_Portu.Name = "tsb_Nastavení_Portu"
        Me.tsb_Nastavení_Portu.Visible = My.MySettings.Default.COM_enable
        '
        'tsb_USB
        '
        resources.ApplyResources(Me.tsb_USB, "tsb_USB")
        Me.tsb_USB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_USB.Name = "tsb_USB"
        '
        'tsb_Datalogger
        '
        resources.ApplyResources(Me.tsb_Datalogger, "tsb_Datalogger")
        Me.tsb_Datalogger.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Datalogger.Name = "tsb_Datalogger"
        '
        'tsb_Konfig_Load
        '
        resources.ApplyResources(Me.tsb_Konfig_Load, "tsb_Konfig_Load")
        Me.tsb_Konfig_Load.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Konfig_Load.Name = "tsb_Konfig_Load"
        '
        'tsb_Konfig_Save
        '
        resources.ApplyResources(Me.tsb_Konfig_Save, "tsb_Konfig_Save")
        Me.tsb_Konfig_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Konfig_Save.Name = "tsb_Konfig_Save"
        '
        'tsb_Jednotka
        '
        resources.ApplyResources(Me.tsb_Jednotka, "tsb_Jednotka")
        Me.tsb_Jednotka.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Jednotka.Name = "tsb_Jednotka"
        '
        'tsb_Nastavení_displeje
        '
        resources.ApplyResources(Me.tsb_Nastavení_displeje, "tsb_Nastavení_displeje")
        Me.tsb_Nastavení_displeje.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Nastavení_displeje.Name = "tsb_Nastavení_displeje"
        '
        'tsb_Tlačítko
        '
        resources.ApplyResources(Me.tsb_Tlačítko, "tsb_Tlačítko")
        Me.tsb_Tlačítko.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Tlačítko.Name = "tsb_Tlačítko"
        '
        'tsb_Dvoustavové_výstupy
        '
        resources.ApplyResources(Me.tsb_Dvoustavové_výstupy, "tsb_Dvoustavové_výstupy")
        Me.tsb_Dvoustavové_výstupy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Dvoustavové_výstupy.Name = "tsb_Dvoustavové_výstupy"
        '
        'tsb_Analogový_výstup
        '
        resources.ApplyResources(Me.tsb_Analogový_výstup, "tsb_Analogový_výstup")
        Me.tsb_Analogový_výstup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Analogový_výstup.Name = "tsb_Analogový_výstup"
        '
        'tsb_Digitální_výstup
        '
        resources.ApplyResources(Me.tsb_Digitální_výstup, "tsb_Digitální_výstup")
        Me.tsb_Digitální_výstup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Digitální_výstup.Name = "tsb_Digitální_výstup"
        '
        'tsb_Nastavení_filtru
        '
        resources.ApplyResources(Me.tsb_Nastavení_filtru, "tsb_Nastavení_filtru")
        Me.tsb_Nastavení_filtru.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Nastavení_filtru.Name = "tsb_Nastavení_filtru"
        '
        'tsb_Datalogger_cfg
        '
        resources.ApplyResources(Me.tsb_Datalogger_cfg, "tsb_Datalogger_cfg")
        Me.tsb_Datalogger_cfg.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Datalogger_cfg.Name = "tsb_Datalogger_cfg"
        '
        'tsb_Help
        '
        resources.ApplyResources(Me.tsb_Help, "tsb_Help")
        Me.tsb_Help.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsb_Help.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Help.Name = "tsb_Help"
        '
        'tsb_Ventil
        '
        resources.ApplyResources(Me.tsb_Ventil, "tsb_Ventil")
        Me.tsb_Ventil.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Ventil.Name = "tsb_Ventil"
        '
        'tsb_Korekce_citlivosti
        '
        resources.ApplyResources(Me.tsb_Korekce_citlivosti, "tsb_Korekce_citlivosti")
        Me.tsb_Korekce_citlivosti.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Korekce_citlivosti.Name = "tsb_Korekce_citlivosti"
        Me.tsb_Korekce_citlivosti.Visible = My.MySettings.Default.Advanced_enable
        '
        'tsb_Nulovací_hodnota
        '
        resources.ApplyResources(Me.tsb_Nulovací_hodnota, "tsb_Nulovací_hodnota")
        Me.tsb_Nulovací_hodnota.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Nulovací_hodnota.Name = "tsb_Nulovací_hodnota"
        Me.tsb_Nulovací_hodnota.Visible = My.MySettings.Default.Advanced_enable
        '
        'tsb_Osazení
        '
        resources.ApplyResources(Me.tsb_Osazení, "tsb_Osazení")
        Me.tsb_Osazení.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Osazení.Name = "tsb_Osazení"
        Me.tsb_Osazení.Visible = My.MySettings.Default.Advanced_enable
        '
        'tsb_Limity_rozsahu
        '
        resources.ApplyResources(Me.tsb_Limity_rozsahu, "tsb_Limity_rozsahu")
        Me.tsb_Limity_rozsahu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Limity_rozsahu.Name = "tsb_Limity_rozsahu"
        Me.tsb_Limity_rozsahu.Visible = My.MySettings.Default.Advanced_enable
        '
        'tsb_Typové_označení
        '
        resources.ApplyResources(Me.tsb_Typové_označení, "tsb_Typové_označení")
        Me.tsb_Typové_označení.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsb_Typové_označení.Name = "tsb_Typové_označení"
        Me.tsb_Typové_označení.Visible = My.MySettings.Default.Advanced_enable
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "csv"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "csv"
        resources.ApplyResources(Me.SaveFileDialog2, "SaveFileDialog2")
        '
        'Timer_Startup
        '
        Me.Timer_Startup.Interval = 2000
        '
        'ImageList_Filtr_24
        '
        Me.ImageList_Filtr_24.ImageStream = CType(resources.GetObject("ImageList_Filtr_24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Filtr_24.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Filtr_24.Images.SetKeyName(0, "filtr2.ico")
        Me.ImageList_Filtr_24.Images.SetKeyName(1, "odezva2.ico")
        '
        'ImageList_Filtr_32
        '
        Me.ImageList_Filtr_32.ImageStream = CType(resources.GetObject("ImageList_Filtr_32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Filtr_32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Filtr_32.Images.SetKeyName(0, "filtr2.ico")
        Me.ImageList_Filtr_32.Images.SetKeyName(1, "odezva2.ico")
        '
        'ImageList_B_24
        '
        Me.ImageList_B_24.ImageStream = CType(resources.GetObject("ImageList_B_24.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_B_24.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_B_24.Images.SetKeyName(0, "led_toc.ico")
        Me.ImageList_B_24.Images.SetKeyName(1, "led_toc.ico")
        Me.ImageList_B_24.Images.SetKeyName(2, "rele.ico")
        Me.ImageList_B_24.Images.SetKeyName(3, "bin2.ico")
        '
        'ImageList_B_32
        '
        Me.ImageList_B_32.ImageStream = CType(resources.GetObject("ImageList_B_32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_B_32.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_B_32.Images.SetKeyName(0, "led_toc.ico")
        Me.ImageList_B_32.Images.SetKeyName(1, "led_toc.ico")
        Me.ImageList_B_32.Images.SetKeyName(2, "rele.ico")
        Me.ImageList_B_32.Images.SetKeyName(3, "bin2.ico")
        '
        'Form_S_Config
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel_COM_Port)
        Me.Controls.Add(Me.Panel_USB_Port)
        Me.Controls.Add(Me.Panel_Analogový_výstup)
        Me.Controls.Add(Me.Panel_Datalogger)
        Me.Controls.Add(Me.Panel_Nulovací_ofset)
        Me.Controls.Add(Me.Panel_Filtr)
        Me.Controls.Add(Me.Panel_Tlačítko)
        Me.Controls.Add(Me.Panel_Limity)
        Me.Controls.Add(Me.Panel_Ventil)
        Me.Controls.Add(Me.Panel_Typ)
        Me.Controls.Add(Me.Panel_Korekce_citlivosti)
        Me.Controls.Add(Me.Panel_Digitální_výstup)
        Me.Controls.Add(Me.Panel_Dvoustavové_výstupy)
        Me.Controls.Add(Me.Panel_Datalogger_Cfg)
        Me.Controls.Add(Me.Panel_HW_osazení)
        Me.Controls.Add(Me.Panel_Help)
        Me.Controls.Add(Me.Panel_Uvod)
        Me.Controls.Add(Me.Panel_Analogový_vstup)
        Me.Controls.Add(Me.Panel_Displej)
        Me.Controls.Add(Me.Panel_Jednotka)
        Me.Controls.Add(Me.ts_Tlačítková_lišta)
        Me.Controls.Add(ss_Sensor_info)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Form_S_Config"
        Me.ToolTip.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        ss_Sensor_info.ResumeLayout(False)
        ss_Sensor_info.PerformLayout()
        Me.Panel_Analogový_výstup.Panel1.ResumeLayout(False)
        Me.Panel_Analogový_výstup.Panel1.PerformLayout()
        Me.Panel_Analogový_výstup.Panel2.ResumeLayout(False)
        Me.Panel_Analogový_výstup.Panel2.PerformLayout()
        Me.Panel_Analogový_výstup.ResumeLayout(False)
        Me.ts_A_výstup.ResumeLayout(False)
        Me.ts_A_výstup.PerformLayout()
        Me.cms_A_výstup.ResumeLayout(False)
        Me.TabControl_Dvoustavové_výstupy.ResumeLayout(False)
        Me.TabPage_LED.ResumeLayout(False)
        Me.TabPage_TOC.ResumeLayout(False)
        Me.TabPage_Relé.ResumeLayout(False)
        Me.TabPage_Bin.ResumeLayout(False)
        Me.cms_Nastavení.ResumeLayout(False)
        Me.TabControl_Filtr.ResumeLayout(False)
        Me.TabPage_Filtr.ResumeLayout(False)
        Me.TabPage_Přechodová_charakteristika.ResumeLayout(False)
        Me.Panel_COM_Port.ResumeLayout(False)
        Me.gb_Baudrate.ResumeLayout(False)
        Me.gb_Baudrate.PerformLayout()
        Me.GroupBox_COM_Port.ResumeLayout(False)
        Me.GroupBox_COM_Port.PerformLayout()
        Me.Panel_Help.ResumeLayout(False)
        Me.Panel_Help.PerformLayout()
        Me.Panel_Datalogger.ResumeLayout(False)
        Me.Panel_Datalogger.PerformLayout()
        Me.ts_Datalogger_menu.ResumeLayout(False)
        Me.ts_Datalogger_menu.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Dvoustavové_výstupy.ResumeLayout(False)
        Me.Panel_Displej.ResumeLayout(False)
        Me.Panel_Digitální_výstup.ResumeLayout(False)
        Me.Panel_USB_Port.ResumeLayout(False)
        Me.Panel_USB_Port.PerformLayout()
        CType(Me.dgv_USB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Filtr.ResumeLayout(False)
        Me.Panel_Datalogger_Cfg.ResumeLayout(False)
        Me.Panel_Datalogger_Cfg.PerformLayout()
        Me.ts_Datalogger_Cfg.ResumeLayout(False)
        Me.ts_Datalogger_Cfg.PerformLayout()
        Me.Panel_Ventil.ResumeLayout(False)
        Me.Panel_Analogový_vstup.ResumeLayout(False)
        Me.Panel_Jednotka.ResumeLayout(False)
        Me.Panel_Tlačítko.ResumeLayout(False)
        Me.Panel_Uvod.ResumeLayout(False)
        Me.Panel_Uvod.PerformLayout()
        Me.Panel_Korekce_citlivosti.ResumeLayout(False)
        Me.Panel_Nulovací_ofset.ResumeLayout(False)
        Me.Panel_HW_osazení.ResumeLayout(False)
        Me.Panel_HW_osazení.PerformLayout()
        Me.Panel_Limity.ResumeLayout(False)
        Me.Panel_Typ.ResumeLayout(False)
        Me.ts_Tlačítková_lišta.ResumeLayout(False)
        Me.ts_Tlačítková_lišta.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
