' Hosts the toolbar side of the configuration form: measuring, data logging, switching panels, and
' loading or saving the configuration. Graf_připiš_tlak turns one pressure string into a value,
' scrolls it into the aPoint plot buffer and appends a timestamped line to Záznam_tlaku, which
' SaveFileDialog2_FileOk later writes out. Each panel button hides the other panels, shows its own
' and then clicks tsb_Konfig_Load. The load and save handlers pick their worker from whichever
' panel is visible, so the panel must be shown before either runs. Busy_Flag keeps panel switches,
' loads and saves from overlapping.
Imports System.IO
Imports S_Config.Form_MODBUS
Imports S_Config.LanriZa
Imports S_Config.Form_S_Config.Typ

Partial Public Class Form_S_Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing for an empty string; otherwise updates Tlak, the plot and the record in that
    ''' order.
    ''' </summary>
    Private Sub Graf_připiš_tlak(ByVal TlakStr As String)

        If TlakStr <> "" Then
            ' The first two characters are read as a decimal exponent of -1 and give the sign; the
            ' rest is hex scaled by 1/256. For example, "01" followed by "0180" gives 0x180 = 384,
            ' 384/256 = 1.5, sign (-1)^1, so Tlak = -1.5.
            Tlak = CSng(Convert.ToInt64(TlakStr.Substring(2), 16) / 256 * Math.Pow(-1, Convert.ToInt64(TlakStr.Substring(0, 2))))

            ' Shifts the curve one point left, so aPoint needs indices 0..300 and index 300 always
            ' holds the newest sample.
            For i As Integer = 0 To 299
                aPoint(i).Y = aPoint(i + 1).Y
            Next
            Select Case Model

                Case Typ.Snímač
                    Try
                        ' Measures the distance below the value in tssl_Kalib and clamps it to
                        ' 0..200. With Kalib 10, Tlak 5 and Rozsah 10, Round(5*200) = 1000, and
                        ' 1000/10 gives Y = 100.
                        aPoint(300).Y = CInt(Math.Min(200, Math.Max(0, Math.Round((CSng(tssl_Kalib.Text_H) - Tlak) * 200) / Rozsah)))
                    Catch ex As Exception
                        ' Runs if the tssl_Kalib text cannot be converted. It falls back to the
                        ' centred scale used for Zobrazovač.
                        aPoint(300).Y = CInt(Math.Min(100, Math.Max(-100, Math.Round(-Tlak * 200 / Rozsah))) + 100)
                    End Try
                Case Typ.Zobrazovač
                    ' Centres zero at Y = 100, so higher pressure gives a smaller Y. With Rozsah
                    ' 10, Tlak 5 gives -100 + 100 = 0, and Tlak -5 gives 200; anything beyond that
                    ' is clamped.
                    aPoint(300).Y = CInt(Math.Min(100, Math.Max(-100, Math.Round(-Tlak * 200 / Rozsah))) + 100)
            End Select
            ' Forces an immediate repaint of both picture boxes so they show the shifted buffer.
            PictureBox1.Refresh()
            PictureBox2.Refresh()

            ' Stops appending before the Integer counter could overflow. Index 0 is never filled,
            ' because counting starts at 1 and saving reads from 1.
            If Položka_záznamu < Integer.MaxValue Then
                Položka_záznamu += 1
                ' Grows the array by one element on every sample, keeping the earlier entries.
                ReDim Preserve Záznam_tlaku(Položka_záznamu)
                ' The record format is "H:M:S,mmm D.M.YYYY; pressure". Only the milliseconds are
                ' zero-padded, and the pressure keeps 3 decimals after a comma whatever the culture.
                Záznam_tlaku(Položka_záznamu) = My.Computer.Clock.LocalTime.Hour.ToString & ":" & My.Computer.Clock.LocalTime.Minute.ToString & ":" & My.Computer.Clock.LocalTime.Second.ToString & "," & My.Computer.Clock.LocalTime.Millisecond.ToString("000") & " " & My.Computer.Clock.LocalTime.Day.ToString & "." & My.Computer.Clock.LocalTime.Month.ToString & "." & My.Computer.Clock.LocalTime.Year.ToString & "; " & Tlak.ToString("#0.000").Replace(".", ",")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts Timer2 and locks the toolbar while logging runs. Save stays disabled so the record
    ''' cannot be written in the middle of a run.
    ''' </summary>
    Private Sub ToolStripButton_Datalogger_Start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Datalogger_Start.Click
        Timer2.Start()
        tsb_Datalogger_Start.Enabled = False
        Tlačítka_Disable()
        ' Must follow Tlačítka_Disable, because that call also turns the datalogger panel button
        ' off.
        tsb_Datalogger.Enabled = True
        tsb_Datalogger_Stop.Enabled = True
        tsb_měření_save.Enabled = False
    End Sub

    ''' <summary>
    ''' Stops Timer2 and restores the normal button state. Položka_záznamu is not reset, so records
    ''' from successive runs accumulate in one array.
    ''' </summary>
    Private Sub ToolStripButton_Datalogger_Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Datalogger_Stop.Click
        Timer2.Stop()
        Tlačítka_Enable()

        ' Appends an empty entry, which becomes a blank line in the saved file and marks where one
        ' run ends.
        If Položka_záznamu < Integer.MaxValue Then
            Položka_záznamu += 1
            ReDim Preserve Záznam_tlaku(Položka_záznamu)
            Záznam_tlaku(Položka_záznamu) = ""
        End If

        tsb_Datalogger_Stop.Enabled = False
        tsb_Datalogger_Start.Enabled = True
        tsb_měření_save.Enabled = True
    End Sub

    ''' <summary>
    ''' Only sets Zero_flag; nothing in these handlers clears it. The button is enabled only while
    ''' logging, through Tlačítka_Disable.
    ''' </summary>
    Private Sub tsb_zero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_zero.Click
        Zero_flag = True
    End Sub

    Private Sub tsb_měření_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_měření_save.Click
        ' Only opens the dialog. The file is written in SaveFileDialog2_FileOk when the user
        ' confirms, and cancelling writes nothing.
        SaveFileDialog2.ShowDialog()
    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Try
            ' Swaps every comma in Datalogger_String for Desetinný_oddělovač before writing. A
            ' write error is shown in a message box instead of being thrown.
            File.WriteAllText(SaveFileDialog1.FileName, Datalogger_String.Replace(",", Desetinný_oddělovač))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SaveFileDialog2_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog2.FileOk
        Dim stringbuilder As String = ""

        ' Joins entries 1..Položka_záznamu, each followed by CRLF; the empty run markers become
        ' blank lines.
        For index As Long = 1 To Položka_záznamu
            stringbuilder += Záznam_tlaku(CInt(index)) & vbCrLf
        Next
        ' Debug.Print output appears only in debug builds.
        Debug.Print("=> " & stringbuilder)
        Try
            ' Replaces every comma, not just the decimal one. With Desetinný_oddělovač ".", ";
            ' 1,500" becomes "; 1.500", and the comma before the milliseconds also becomes ".".
            File.WriteAllText(SaveFileDialog2.FileName, stringbuilder.Replace(",", Desetinný_oddělovač))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the display settings in a single progress step. Probíhá_čtení_konfigurace stays True
    ''' until after DoEvents, so events pumped there still see the read in progress.
    ''' </summary>
    Private Sub Konfig_Load_Displej()
        Probíhá_čtení_konfigurace = True
        tssl_Port.Maximum = 1
        tssl_Port.PerformStep()
        ' Sends the read command ">**R27", passing uc_Displej.Nastavení as the second argument.
        Data_Debug(">**R27", uc_Displej.Nastavení)
        ' Set only when both LanriZa.Firmware_Od_Verze("S 7.07") and Osazeni(14) are True. Boolean
        ' And evaluates both sides.
        uc_Displej.Digit_navíc = LanriZa.Firmware_Od_Verze("S 7.07") And Osazeni(14)
        Application.DoEvents()
        Probíhá_čtení_konfigurace = False
    End Sub
    ''' <summary>
    ''' Writes the display settings in two progress steps, one before and one after the command. The
    ''' caller resets tssl_Port afterwards.
    ''' </summary>
    Private Sub Konfig_Save_Displej()
        tssl_Port.Maximum = 2
        tssl_Port.PerformStep()
        ' The write command is ">**W27" followed directly by the current uc_Displej.Nastavení
        ' text.
        Data_Debug(">**W27" & uc_Displej.Nastavení, "")
        tssl_Port.PerformStep()
    End Sub
    ''' <summary>
    ''' Restores the idle toolbar after logging stops. Several buttons depend on Osazeni flags,
    ''' Model or Nastavování_ve_výrobě rather than being simply switched on.
    ''' </summary>
    Public Sub Tlačítka_Enable()
        tsb_Analogový_výstup.Enabled = True
        tsb_Digitální_výstup.Enabled = (Osazeni(23) Or Osazeni(24) Or Osazeni(20))
        tsb_Datalogger.Enabled = True
        tsb_Nastavení_displeje.Enabled = Osazeni(31)
        tsb_Dvoustavové_výstupy.Enabled = (Osazeni(25) Or Osazeni(26) Or Osazeni(27) Or El_výstup_bin)
        tsb_Nastavení_filtru.Enabled = True
        tsb_Datalogger_cfg.Enabled = Osazeni(21)
        tsb_Tlačítko.Enabled = True
        tsb_Ventil.Enabled = Osazeni(22)
        tsb_data_load.Enabled = True
        ' Zero is the mirror of Tlačítka_Disable: it is available only while logging, not when
        ' idle.
        tsb_zero.Enabled = False
        ' Unit selection is offered only for Snímač, and range limits also need
        ' Nastavování_ve_výrobě.
        tsb_Jednotka.Enabled = (Model = Typ.Snímač)
        tsb_Korekce_citlivosti.Enabled = True
        tsb_Nulovací_hodnota.Enabled = True
        tsb_Osazení.Enabled = Nastavování_ve_výrobě
        tsb_Limity_rozsahu.Enabled = (Model = Typ.Snímač) And Nastavování_ve_výrobě
        tsb_Typové_označení.Enabled = Nastavování_ve_výrobě
    End Sub
    ''' <summary>
    ''' Used while logging. Every listed button is turned off except tsb_zero, which follows
    ''' Osazeni(19).
    ''' </summary>
    Public Sub Tlačítka_Disable()
        tsb_Datalogger.Enabled = False
        tsb_Nastavení_displeje.Enabled = False
        tsb_Dvoustavové_výstupy.Enabled = False
        tsb_Analogový_výstup.Enabled = False
        tsb_Digitální_výstup.Enabled = False
        tsb_Nastavení_filtru.Enabled = False
        tsb_Datalogger_cfg.Enabled = False
        tsb_Tlačítko.Enabled = False
        tsb_Ventil.Enabled = False
        tsb_data_load.Enabled = False
        tsb_zero.Enabled = Osazeni(19)
        tsb_Jednotka.Enabled = False
        tsb_Korekce_citlivosti.Enabled = False
        tsb_Nulovací_hodnota.Enabled = False
        tsb_Osazení.Enabled = False
        tsb_Limity_rozsahu.Enabled = False
        tsb_Typové_označení.Enabled = False
    End Sub

    ''' <summary>
    ''' Rebuilds every toolbar and menu image at My.Settings.ButtonSize, then resizes the strips,
    ''' the splitter and the form to match.
    ''' </summary>
    Public Sub Tlačítka_Resize()

        ' Icon(icon, size) picks the icon image closest to the requested size before it is
        ' converted to a bitmap.
        tsb_Nastavení_Portu.Image = New Icon(My.Resources.com, My.Settings.ButtonSize).ToBitmap
        tsb_USB.Image = New Icon(My.Resources.usb, My.Settings.ButtonSize).ToBitmap

        tsb_Analogový_výstup.Image = New Icon(My.Resources.analog2, My.Settings.ButtonSize).ToBitmap
        tsb_Digitální_výstup.Image = New Icon(My.Resources.digital4, My.Settings.ButtonSize).ToBitmap
        tsb_Datalogger.Image = New Icon(My.Resources.datalogger, My.Settings.ButtonSize).ToBitmap
        tsb_Nastavení_displeje.Image = New Icon(My.Resources.displej, My.Settings.ButtonSize).ToBitmap
        tsb_Dvoustavové_výstupy.Image = New Icon(My.Resources.p_switch2, My.Settings.ButtonSize).ToBitmap
        tsb_Nastavení_filtru.Image = New Icon(My.Resources.filtr, My.Settings.ButtonSize).ToBitmap
        tsb_Datalogger_cfg.Image = New Icon(My.Resources.datalogger_cfg, My.Settings.ButtonSize).ToBitmap
        tsb_Tlačítko.Image = New Icon(My.Resources.tlacitko, My.Settings.ButtonSize).ToBitmap
        tsb_Ventil.Image = New Icon(My.Resources.ventil, My.Settings.ButtonSize).ToBitmap
        tsb_Konfig_Load.Image = New Icon(My.Resources.konf_load, My.Settings.ButtonSize).ToBitmap
        tsb_Konfig_Save.Image = New Icon(My.Resources.konf_save, My.Settings.ButtonSize).ToBitmap
        tsb_Jednotka.Image = New Icon(My.Resources.unit, My.Settings.ButtonSize).ToBitmap
        tsb_Korekce_citlivosti.Image = New Icon(My.Resources.span, My.Settings.ButtonSize).ToBitmap
        tsb_Nulovací_hodnota.Image = New Icon(My.Resources.offset, My.Settings.ButtonSize).ToBitmap
        tsb_Osazení.Image = New Icon(My.Resources.osazení, My.Settings.ButtonSize).ToBitmap
        tsb_Limity_rozsahu.Image = New Icon(My.Resources.limity, My.Settings.ButtonSize).ToBitmap
        tsb_Typové_označení.Image = New Icon(My.Resources.typ, My.Settings.ButtonSize).ToBitmap
        tsb_Help.Image = New Icon(My.Resources.help, My.Settings.ButtonSize).ToBitmap
        tsl_Interval.Image = New Icon(My.Resources.interval, My.Settings.ButtonSize).ToBitmap
        tsb_Datalogger_Start.Image = New Icon(My.Resources.datalogger_start, My.Settings.ButtonSize).ToBitmap
        tsb_Datalogger_Stop.Image = New Icon(My.Resources.datalogger_stop, My.Settings.ButtonSize).ToBitmap
        tsb_zero.Image = New Icon(My.Resources.zero, My.Settings.ButtonSize).ToBitmap
        tsb_měření_save.Image = New Icon(My.Resources.data_save_2, My.Settings.ButtonSize).ToBitmap
        tsb_Data_delete.Image = New Icon(My.Resources.recyclebin_e, My.Settings.ButtonSize).ToBitmap
        tsb_data_load.Image = New Icon(My.Resources.data_load_2, My.Settings.ButtonSize).ToBitmap
        tsb_data_save.Image = New Icon(My.Resources.data_save, My.Settings.ButtonSize).ToBitmap

        tsb_převod.Image = New Icon(My.Resources.A_vystup, My.Settings.ButtonSize).ToBitmap
        tsb_limit.Image = New Icon(My.Resources.A_omezení, My.Settings.ButtonSize).ToBitmap
        tsb_bin.Image = New Icon(My.Resources.A_bin, My.Settings.ButtonSize).ToBitmap
        tsb_pid.Image = New Icon(My.Resources.A_pid, My.Settings.ButtonSize).ToBitmap

        cms_A_výstup.ImageScalingSize = My.Settings.ButtonSize
        tsmi_E_analog.Image = New Icon(My.Resources.A_E_lin, My.Settings.ButtonSize).ToBitmap
        tsmi_E_bin.Image = New Icon(My.Resources.A_E_bin, My.Settings.ButtonSize).ToBitmap
        tsmi_E_PID.Image = New Icon(My.Resources.A_E_pid, My.Settings.ButtonSize).ToBitmap

        ' The split button is 116 px wider and 6 px taller than the icon, leaving room for its
        ' text.
        tssb_E_ab.Size = New Size(My.Settings.ButtonSize.Width + 116, My.Settings.ButtonSize.Height + 6)
        ' The split button copies the analog image when that item is checked, otherwise the bin
        ' image; the PID item is not considered.
        If tsmi_E_analog.Checked Then
            tssb_E_ab.Image = tsmi_E_analog.Image
        Else
            tssb_E_ab.Image = tsmi_E_bin.Image
        End If
        With My.Settings.ButtonSize
            ' Only 16, 24 and 32 px have matching tab image lists. Any other size leaves the image
            ' lists as they were.
            If .Equals(New Size(16, 16)) Then
                TabControl_Filtr.ImageList = ImageList_Filtr
                TabControl_Dvoustavové_výstupy.ImageList = ImageList_B
            ElseIf .Equals(New Size(24, 24)) Then
                TabControl_Filtr.ImageList = ImageList_Filtr_24
                TabControl_Dvoustavové_výstupy.ImageList = ImageList_B_24
            ElseIf .Equals(New Size(32, 32)) Then
                TabControl_Filtr.ImageList = ImageList_Filtr_32
                TabControl_Dvoustavové_výstupy.ImageList = ImageList_B_32
            End If
        End With

        tsmi_ico_nadpis.Image = New Icon(My.Resources.button_size, My.Settings.ButtonSize).ToBitmap
        tsmi_nastaveni.Image = New Icon(My.Resources.adv, My.Settings.ButtonSize).ToBitmap
        tsmi_com.Image = New Icon(My.Resources.com, My.Settings.ButtonSize).ToBitmap
        cms_Nastavení.ImageScalingSize = My.Settings.ButtonSize

        ts_Tlačítková_lišta.ImageScalingSize = My.Settings.ButtonSize
        ' Resetting Size lets the strip fit itself again to the new image scale.
        ts_Tlačítková_lišta.Size = New Size
        ts_Datalogger_menu.ImageScalingSize = My.Settings.ButtonSize
        ts_Datalogger_menu.Size = New Size
        ts_Datalogger_Cfg.ImageScalingSize = My.Settings.ButtonSize
        ts_Datalogger_Cfg.Size = New Size

        ts_A_výstup.ImageScalingSize = My.Settings.ButtonSize
        ts_A_výstup.Size = New Size
        ' Must follow the strip resize so the top pane matches the strip's new height.
        Panel_Analogový_výstup.SplitterDistance = ts_A_výstup.Height

        ' The form takes its stored size first, so the next line uses the new Width.
        Me.Size = My.Settings.FormSize
        ' The status spacer fills the width left over after 508 px.
        tssl_Dist.Width = Width - 508
    End Sub

    ''' <summary>
    ''' Switches panels only when idle. Unlike the configuration panels, it does not trigger a load.
    ''' </summary>
    Private Sub tsb_Datalogger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Datalogger.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Datalogger.Show()
        End If
    End Sub

    ''' <summary>
    ''' Stops Timer_Startup and shows the COM panel. If the port is closed, it disables USB,
    ''' prepares the serial port and starts autodetection through its button.
    ''' </summary>
    Private Sub tsb_Nastavení_Portu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Nastavení_Portu.Click
        Timer_Startup.Stop()
        Panel_Hide()
        Panel_COM_Port.Show()
        If Not SerialPort1.IsOpen Then
            tsb_USB.Enabled = False
            SerialPortSetup()
            uc_Připojení_COM.b_Autodetect.PerformClick()

        End If
    End Sub

    ''' <summary>
    ''' Autodetects only when no connection exists. The second check reads Připojení after that
    ''' click has run, and if USB is in use it disables the COM button.
    ''' </summary>
    Private Sub tsb_USB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_USB.Click
        Panel_Hide()
        Panel_USB_Port.Show()
        If Připojení = Typ_Komunikace.NIC Then
            uc_Připojení_USB.b_Autodetect.PerformClick()
        End If
        If Připojení = Typ_Komunikace.USB Then
            tsb_Nastavení_Portu.Enabled = False
        End If
    End Sub

    Private Sub tsb_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Help.Click
        Panel_Hide()
        Panel_Help.Show()
    End Sub

    ''' <summary>
    ''' This panel handler, like the ones below it, relies on the panel being visible before
    ''' tsb_Konfig_Load runs, because the load picks its worker from the visible panel.
    ''' </summary>
    Private Sub tsb_Dvoustavové_výstupy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Dvoustavové_výstupy.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Dvoustavové_výstupy.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    Private Sub tsb_Jednotka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Jednotka.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Jednotka.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    Private Sub tsb_Nastavení_displeje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Nastavení_displeje.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Displej.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    Private Sub tsb_Analogový_výstup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Analogový_výstup.Click
        If Not Busy_Flag Then
            ' Hides the current panel so that only the analog panel chosen below is visible when
            ' the load runs.
            Panel_Hide()
            ' The analog button opens the output panel for Snímač and the input panel for the
            ' display unit (Zobrazovač). The load then runs Konfig_Load_Analogový_výstup or
            ' Konfig_Load_Analogový_vstup respectively.
            Select Case Model
                Case Typ.Snímač
                    Panel_Analogový_výstup.Show()
                Case Typ.Zobrazovač
                    Panel_Analogový_vstup.Show()
            End Select
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' DoEvents lets the newly shown panel paint before the load blocks the UI thread.
    ''' </summary>
    Private Sub tsb_Tlačítko_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Tlačítko.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Tlačítko.Show()
            Application.DoEvents()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the digital output panel and loads its settings.
    ''' </summary>
    Private Sub tsb_Digitální_výstup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Digitální_výstup.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Digitální_výstup.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the filter panel and loads its settings.
    ''' </summary>
    Private Sub tsb_Nastavení_filtru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Nastavení_filtru.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Filtr.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the datalogger configuration panel and loads its settings.
    ''' </summary>
    Private Sub tsb_Datalogger_cfg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Datalogger_cfg.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Datalogger_Cfg.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the valve panel and loads its settings.
    ''' </summary>
    Private Sub tsb_Ventil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Ventil.Click
        If (Not Busy_Flag) Then
            Panel_Hide()
            Panel_Ventil.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the sensitivity correction panel and loads its settings.
    ''' </summary>
    Private Sub tsb_Korekce_citlivosti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Korekce_citlivosti.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Korekce_citlivosti.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the zero offset panel and loads its settings.
    ''' </summary>
    Private Sub tsb_Nulovací_hodnota_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Nulovací_hodnota.Click
        If (Not Busy_Flag) Then
            Panel_Hide()
            Panel_Nulovací_ofset.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the hardware fitting panel and loads its settings.
    ''' </summary>
    Private Sub tsb_Osazení_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Osazení.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_HW_osazení.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the range limits panel and loads its settings.
    ''' </summary>
    Private Sub tsb_Limity_rozsahu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Limity_rozsahu.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Limity.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the type designation panel and loads its settings.
    ''' </summary>
    Private Sub tsb_Typové_označení_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Typové_označení.Click
        If Not Busy_Flag Then
            Panel_Hide()
            Panel_Typ.Show()
            tsb_Konfig_Load.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Saves the visible panel's settings, then calls Sensor_Reset whether or not any panel
    ''' matched.
    ''' </summary>
    Private Sub tsb_Save_Konfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Konfig_Save.Click
        If Not Busy_Flag Then
            ' Busy_Flag is cleared only if every step below finishes normally; an exception from a
            ' saver leaves it True.
            Busy_Flag = True
            ' Takes focus off any control still being edited before its values are sent.
            Me.Focus()
            Me.Cursor = Cursors.WaitCursor
            ' Only the first visible panel in this ElseIf order is saved, so the save relies on
            ' exactly one panel being shown.
            If Panel_Displej.Visible Then
                Konfig_Save_Displej()
            ElseIf Panel_Dvoustavové_výstupy.Visible Then
                Konfig_Save_Dvoustavové_výstupy()
            ElseIf Panel_Analogový_výstup.Visible Then
                Konfig_Save_Analogový_výstup()
            ElseIf Panel_Filtr.Visible Then
                Konfig_Save_Filtr()
            ElseIf Panel_Datalogger_Cfg.Visible Then
                Konfig_Save_Datalogger_Cfg()
            ElseIf Panel_Ventil.Visible Then
                Konfig_Save_Ventil()
            ElseIf Panel_Analogový_vstup.Visible Then
                Konfig_Save_Analogový_vstup()
            ElseIf Panel_Jednotka.Visible Then
                Konfig_Save_Jednotka()
            ElseIf Panel_Digitální_výstup.Visible Then
                Konfig_Save_Digitální_výstup()
            ElseIf Panel_Tlačítko.Visible Then
                Konfig_Save_Tlačítko()
            ElseIf Panel_Korekce_citlivosti.Visible Then
                Konfig_Save_Korekce_citlivosti()
            ElseIf Panel_Nulovací_ofset.Visible Then
                Konfig_Save_Nulovací_ofset()
            ElseIf Panel_HW_osazení.Visible Then
                Konfig_Save_HW_osazení()
            ElseIf Panel_Typ.Visible Then
                Konfig_Save_Typ()
            ElseIf Panel_Limity.Visible Then
                Konfig_Save_Limity()
            End If
            Sensor_Reset()
            ' Save stays disabled after saving until something else enables it again.
            tsb_Konfig_Save.Enabled = False
            Me.Cursor = Cursors.Default
            Busy_Flag = False
            ' Resets the progress bar that the save workers advanced.
            tssl_Port.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Loads the settings of the visible panel into its controls, with Busy_Flag blocking panel
    ''' switches and saves meanwhile.
    ''' </summary>
    Private Sub tsb_Load_Konfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_Konfig_Load.Click
        If Not Busy_Flag Then
            Busy_Flag = True
            Me.Cursor = Cursors.WaitCursor
            ' Disabled before loading, so freshly read values cannot be saved back until something
            ' enables the button.
            tsb_Konfig_Save.Enabled = False
            If Připojení = Typ_Komunikace.COM Then
                If SerialPort1.IsOpen Then
                    Try
                        ' Clears stale bytes from the serial input buffer so the load reads only
                        ' new replies. Any error while clearing is ignored.
                        SerialPort1.DiscardInBuffer()
                    Catch
                    End Try
                End If
            End If

            ' Uses the same visibility order as the save handler, so loading and saving always
            ' target the same panel.
            If Panel_Displej.Visible Then
                Konfig_Load_Displej()
            ElseIf Panel_Dvoustavové_výstupy.Visible Then
                Konfig_Load_Dvoustavové_výstupy()
            ElseIf Panel_Analogový_výstup.Visible Then
                Konfig_Load_Analogový_výstup()
            ElseIf Panel_Filtr.Visible Then
                Konfig_Load_Filtr()
            ElseIf Panel_Datalogger_Cfg.Visible Then
                Konfig_Load_Datalogger_Cfg()
            ElseIf Panel_Ventil.Visible Then
                Konfig_Load_Ventil()
            ElseIf Panel_Analogový_vstup.Visible Then
                Konfig_Load_Analogový_vstup()
            ElseIf Panel_Jednotka.Visible Then
                Konfig_Load_Jednotka()
            ElseIf Panel_Digitální_výstup.Visible Then
                Konfig_Load_Digitální_výstup()
            ElseIf Panel_Tlačítko.Visible Then
                Konfig_Load_Tlačítko()
            ElseIf Panel_Korekce_citlivosti.Visible Then
                Konfig_Load_Korekce_citlivosti()
            ElseIf Panel_Nulovací_ofset.Visible Then
                Konfig_Load_Nulovací_ofset()
            ElseIf Panel_HW_osazení.Visible Then
                Konfig_Load_HW_osazení()
            ElseIf Panel_Typ.Visible Then
                Konfig_Load_Typ()
            ElseIf Panel_Limity.Visible Then
                Konfig_Load_Limity()
            End If
            tsb_Konfig_Save.Enabled = False
            Me.Cursor = Cursors.Default
            Busy_Flag = False
            ' Resets the progress bar that the load workers advanced.
            tssl_Port.Value = 0
        End If
    End Sub

End Class
