Partial Class Form_S_Config
    Inherits System.Windows.Forms.Form

    Friend WithEvents tsb_Help As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_USB_Port As System.Windows.Forms.Panel
    Friend WithEvents Label_stav_knihovny As System.Windows.Forms.Label
    Friend WithEvents Label_stav_snímače As System.Windows.Forms.Label
    Friend WithEvents Label_stav_přípravku As System.Windows.Forms.Label
    Friend WithEvents TextBox_USB_Description As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_USB_Serial_Number As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_USB_Number_Devices As System.Windows.Forms.TextBox
    Friend WithEvents uc_Připojení_USB As S_Config.uc_Připojení
    Friend WithEvents uc_Připojení_COM As S_Config.uc_Připojení
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tssl_Port As S_Config.StatusLabel_Xc
    Friend WithEvents tssl_Jednotka As S_Config.StatusLabel_X0
    Friend WithEvents tssl_Kalib As S_Config.StatusLabel_X1
    Friend WithEvents Panel_Filtr As System.Windows.Forms.Panel
    Friend WithEvents uc_Filtr As S_Config.uc_Filtr
    Friend WithEvents tsb_Datalogger_cfg As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_Ventil As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_Datalogger_Cfg As System.Windows.Forms.Panel
    Friend WithEvents uc_Datalogger_Cfg As S_Config.uc_Datalogger_Cfg
    Friend WithEvents Panel_Ventil As System.Windows.Forms.Panel
    Friend WithEvents uc_Ventil As S_Config.uc_Ventil
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ts_Datalogger_Cfg As System.Windows.Forms.ToolStrip
    Friend WithEvents tsb_Data_delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel_Analogový_vstup As System.Windows.Forms.Panel
    Friend WithEvents uc_Zobrazovač As S_Config.uc_Zobrazovač
    Friend WithEvents tsb_Jednotka As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_Jednotka As System.Windows.Forms.Panel
    Friend WithEvents uc_Jednotka As S_Config.uc_Jednotka
    Friend WithEvents uc_A_výstup_F As S_Config.uc_A_výstup
    Friend WithEvents uc_A_výstup_G As S_Config.uc_A_výstup
    Friend WithEvents uc_A_výstup_H1 As S_Config.uc_A_výstup
    Friend WithEvents uc_A_výstup_H2 As S_Config.uc_A_výstup
    Friend WithEvents tsb_limit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_převod As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_Analogový_výstup As System.Windows.Forms.SplitContainer
    Friend WithEvents rb_A_vystup_off As System.Windows.Forms.RadioButton
    Friend WithEvents rb_A_vystup_on As System.Windows.Forms.RadioButton
    Friend WithEvents tsb_data_save As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsb_data_load As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
