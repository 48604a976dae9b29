' Handles the panel switching of the configuration form and the reading, decoding, re-encoding and
' writing of the configuration for the four two-state outputs (LED, TOC, relay, E bin). Loading
' reads 32 hex words from device addresses 159 down to 128 into Str_2stv. Dstv_Control_Update then
' walks those words in a fixed output order, fills the four B_výstup controls and the Hrana and
' Startovní_úroveň arrays, and calls the update routine for each output. Those routines rebuild
' Str_2stv_b, which the save routine writes back, packing the used pairs from address 159
' downward. Any panel switch disables saving, and Zmena events from the configuration controls
' enable it again while connected and not busy.
Imports System.IO.Ports

Partial Public Class Form_S_Config
    Inherits System.Windows.Forms.Form

    Private Sub Panel_Hide() 'Při počátečním nastavení formuláře nastaví schování všech "Panel" do Panel_Main, který je nejspodější a celé je skryje.
        Panel_COM_Port.Hide()
        Panel_Help.Hide()
        Panel_Datalogger.Hide()
        Panel_Dvoustavové_výstupy.Hide()
        Panel_Displej.Hide()
        Panel_Analogový_výstup.Hide()
        Panel_Digitální_výstup.Hide()
        Panel_USB_Port.Hide()
        Panel_Filtr.Hide()
        Panel_Datalogger_Cfg.Hide()
        Panel_Ventil.Hide()
        Panel_Analogový_vstup.Hide()
        Panel_Jednotka.Hide()
        Panel_Tlačítko.Hide()
        ' Panel_Uvod is hidden with the rest but is not in the VisibleChanged handler below, so it
        ' has no toolbar button to keep in step.
        Panel_Uvod.Hide()
        Panel_Korekce_citlivosti.Hide()
        Panel_Nulovací_ofset.Hide()
        Panel_HW_osazení.Hide()
        Panel_Typ.Hide()
        Panel_Limity.Hide()
    End Sub

    ''' <summary>
    ''' Keeps each toolbar button's checked state equal to its panel's visibility. It runs on every
    ''' show and on every hide, so after a switch the buttons of both the hidden panel and the shown
    ''' panel end up right.
    ''' </summary>
    Private Sub Panel_Visible_Changed(sender As Object, e As EventArgs) Handles Panel_Displej.VisibleChanged, Panel_Datalogger.VisibleChanged, Panel_Dvoustavové_výstupy.VisibleChanged,
            Panel_Analogový_výstup.VisibleChanged, Panel_Digitální_výstup.VisibleChanged, Panel_USB_Port.VisibleChanged, Panel_Filtr.VisibleChanged, Panel_Datalogger_Cfg.VisibleChanged, Panel_Ventil.VisibleChanged, Panel_Analogový_vstup.VisibleChanged, Panel_Jednotka.VisibleChanged, Panel_Tlačítko.VisibleChanged, Panel_COM_Port.VisibleChanged, Panel_Help.VisibleChanged, Panel_Korekce_citlivosti.VisibleChanged, Panel_Nulovací_ofset.VisibleChanged,
            Panel_HW_osazení.VisibleChanged, Panel_Typ.VisibleChanged, Panel_Limity.VisibleChanged
        tsb_Help.Checked = Panel_Help.Visible
        tsb_Nastavení_Portu.Checked = Panel_COM_Port.Visible
        tsb_USB.Checked = Panel_USB_Port.Visible
        tsb_Datalogger.Checked = Panel_Datalogger.Visible
        tsb_Nastavení_displeje.Checked = Panel_Displej.Visible
        tsb_Dvoustavové_výstupy.Checked = Panel_Dvoustavové_výstupy.Visible
        ' One button covers both the analog output panel and the analog input panel, so it stays
        ' checked while either of them is shown.
        tsb_Analogový_výstup.Checked = Panel_Analogový_výstup.Visible Or Panel_Analogový_vstup.Visible
        tsb_Digitální_výstup.Checked = Panel_Digitální_výstup.Visible
        tsb_Nastavení_filtru.Checked = Panel_Filtr.Visible
        tsb_Datalogger_cfg.Checked = Panel_Datalogger_Cfg.Visible
        tsb_Ventil.Checked = Panel_Ventil.Visible
        tsb_Jednotka.Checked = Panel_Jednotka.Visible
        tsb_Tlačítko.Checked = Panel_Tlačítko.Visible
        tsb_Korekce_citlivosti.Checked = Panel_Korekce_citlivosti.Visible
        tsb_Nulovací_hodnota.Checked = Panel_Nulovací_ofset.Visible
        tsb_Osazení.Checked = Panel_HW_osazení.Visible
        tsb_Typové_označení.Checked = Panel_Typ.Visible
        tsb_Limity_rozsahu.Checked = Panel_Limity.Visible
        ' Loading from the device is offered only while a configuration panel is shown. The port,
        ' help, USB and datalogger panels don't count.
        tsb_Konfig_Load.Enabled = Panel_Displej.Visible Or Panel_Dvoustavové_výstupy.Visible Or Panel_Analogový_výstup.Visible Or Panel_Filtr.Visible Or Panel_Datalogger_Cfg.Visible _
        Or Panel_Ventil.Visible Or Panel_Analogový_vstup.Visible Or Panel_Jednotka.Visible Or Panel_Digitální_výstup.Visible Or Panel_Tlačítko.Visible Or Panel_Korekce_citlivosti.Visible _
        Or Panel_Nulovací_ofset.Visible Or Panel_HW_osazení.Visible Or Panel_Limity.Visible Or Panel_Typ.Visible
        ' Every panel switch disables saving. It is enabled again only through tsb_Save_Update,
        ' when a control raises a change.
        tsb_Konfig_Save.Enabled = False
    End Sub

    ''' <summary>
    ''' Raised by the change event of every configuration control, and also called at the end of
    ''' LED_Update.
    ''' </summary>
    Private Sub tsb_Save_Update() Handles uc_Filtr.Zmena, uc_Datalogger_Cfg.Zmena, uc_Ventil.Zmena, uc_Zobrazovač.Zmena, uc_Jednotka.Zmena,
            uc_A_výstup_F.Zmena, uc_A_výstup_G.Zmena, uc_A_výstup_H1.Zmena, uc_A_výstup_H2.Zmena, uc_D_výstup.Zmena, uc_Tlačítko.Zmena,
            uc_Korekce_citlivosti.Změna, uc_Nulovací_ofset.Změna, uc_Osazení_snímače.Zmena, uc_Typ.Zmena, uc_Limity.Zmena, uc_Displej.Zmena
        ' While Busy_Flag is set the button is left as it is. Otherwise saving is allowed only
        ' when Připojení is not Typ_Komunikace.NIC.
        If Not Busy_Flag Then tsb_Konfig_Save.Enabled = Not Připojení.Equals(Typ_Komunikace.NIC)
    End Sub

    Private Sub Konfig_Load_Dvoustavové_výstupy()
        tssl_Port.Maximum = 31
        addr = 159
        ' Probíhá_čtení_konfigurace stays True until Dstv_Control_Update has refilled the controls
        ' from the words just read.
        Probíhá_čtení_konfigurace = True
        'Výpis příkazů pro čtení 
        For addr = 159 To 128 Step -1
            ' Slot 160 - addr maps address 159 to Str_2stv(1) and address 128 to Str_2stv(32), so
            ' the first word read is the first word the decoder looks at. The address is sent in
            ' hex, so 159 goes out as 9F.
            Data_Debug(">**R" & Hex(addr), Str_2stv(160 - addr))
            tssl_Port.PerformStep()
        Next
        ' Decoding starts only after all 32 words are in, because the number of points one output
        ' has decides where the next output starts.
        Dstv_Control_Update()
        Probíhá_čtení_konfigurace = False
    End Sub

    ''' <summary>
    ''' Writes the words rebuilt in Str_2stv_b to addresses 159 downward. Unused pairs are skipped,
    ''' so the used pairs end up packed with no gaps, in the same LED, TOC, relay, E bin order that
    ''' Dstv_Control_Update expects.
    ''' </summary>
    Private Sub Konfig_Save_Dvoustavové_výstupy() 'Ukládání konfigurace áčkových pamětí 
        ' Starts as a success, so an output with no points in use still gets its end word.
        Dim chyba As String = "!"
        tssl_Port.Maximum = 15
        ' addr moves down only when a word is written, so a skipped pair leaves no hole in the
        ' device memory.
        addr = 159

        ' n takes the values 1, 3, ..., 31, which is 16 pairs with one progress step each.
        ' Str_2stv_b(1..8) are the LED points filled by LED_Update.
        For n As Int16 = 1 To 32 Step 2
            ' One progress step per pair, whether the pair is written or skipped.
            tssl_Port.PerformStep()
            ' A pair is judged by its first word only. LED_Update sets both words of an unused
            ' point to FFFFFFFF.
            If Not Str_2stv_b(n).Equals("FFFFFFFF") Then
                ' A reply of "!" counts as success. Any other reply stops the writing at the
                ' current address, and no end word follows.
                Data_Debug(">**W" & Hex(addr) & Str_2stv_b(n), chyba) : If Not chyba = "!" Then Exit For   'Hodnoty od 0 do 19
                addr = addr - 1
                Data_Debug(">**W" & Hex(addr) & Str_2stv_b(n + 1), chyba) : If Not chyba = "!" Then Exit For   'Hodnoty od 20 do 39
                addr = addr - 1
            End If
        Next

        ' When fewer than 32 words were written, an "FFFFFFFF" word goes at the next address. Its
        ' type field reads 31, which the decoder treats as "no output", so decoding stops there.
        ' Example: 3 pairs fill 159 to 154, and the end word goes to 153. After a refused write
        ' nothing more is written and the error is reported.
        If addr > 127 And chyba = "!" Then
            Data_Debug(">**W" & Hex(addr) & "FFFFFFFF", chyba)
        End If
        If Not chyba = "!" Then ListBox4.Items.Add("chyba komunikace")
        ' Sets the progress bar to its maximum of 15 however the loop ended.
        tssl_Port.Value = 15

    End Sub

    ''' <summary>
    ''' Decodes Str_2stv(1..32) into the four output controls. Each output is a chain of up to four
    ''' points with two words each. The first word carries the edge in bit 31, the start level in
    ''' bit 30 and the type in bits 29 to 25. The second word's bit 31 is 0 when another point of
    ''' the same output follows. Outputs must come in the order LED, TOC, relay, E bin; an output
    ''' that appears out of that order is missed and its controls are cleared.
    ''' </summary>
    Private Sub Dstv_Control_Update()
        ' Passes the current unit name to all four controls before any of their values are set.
        B_výstup_LED.Jednotka_název(Jednotka.název)
        B_výstup_TOC.Jednotka_název(Jednotka.název)
        B_výstup_Relé.Jednotka_název(Jednotka.název)
        B_výstup_E_bin.Jednotka_název(Jednotka.název)

        ' n is 1-based and always points at the first word of the next point to decode.
        Dim n As Integer = 1
        If Vystup(Str_2stv(n)) = "LED" Then
            ' The word becomes a 32-character binary string, most significant bit first, so
            ' Substring(1, 1) is bit 30 and Substring(0, 1) is bit 31. Example: 42000000 gives
            ' 0100001 followed by zeros, which means start level True, edge 1 and type 1 (LED).
            If Convert.ToString(Convert.ToUInt32(Str_2stv(n), 16), 2).PadLeft(32, "0"c).Substring(1, 1) = "0" Then
                Startovní_úroveň(0) = False
            Else
                Startovní_úroveň(0) = True
            End If
            ' Bit 31 of a first word picks the edge: 0 gives 1 and 1 gives 2. LED_Update encodes
            ' it back as Hrana - 1.
            If Convert.ToString(Convert.ToUInt32(Str_2stv(n), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                Hrana(0, 0) = 1
            Else
                Hrana(0, 0) = 2
            End If
            ' n is advanced before the call, so n - 2 is this point's first word and n - 1 is its
            ' second word.
            n = n + 2
            ' The last argument is the point slot, 1 to 4, in the control.
            B_výstup_LED.B_vystup(Startovní_úroveň(0), Hrana(0, 0), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 1)

            ' Bit 31 of the point's second word is 0 when another point follows. Each following
            ' point takes the opposite edge of the point before it, so the edges run 1, 2, 1 or 2,
            ' 1, 2.
            If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                If Hrana(0, 0) = 1 Then
                    Hrana(0, 1) = 2
                Else
                    Hrana(0, 1) = 1
                End If
                n = n + 2
                B_výstup_LED.B_vystup(Startovní_úroveň(0), Hrana(0, 1), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 2)

                If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                    If Hrana(0, 1) = 1 Then
                        Hrana(0, 2) = 2
                    Else
                        Hrana(0, 2) = 1
                    End If
                    n = n + 2
                    B_výstup_LED.B_vystup(Startovní_úroveň(0), Hrana(0, 2), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 3)

                    If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                        If Hrana(0, 2) = 1 Then
                            Hrana(0, 3) = 2
                        Else
                            Hrana(0, 3) = 1
                        End If
                        n = n + 2
                        B_výstup_LED.B_vystup(Startovní_úroveň(0), Hrana(0, 3), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 4)
                    Else
                        ' Slots after the last point are cleared with edge 0, which LED_Update
                        ' reads as "not in use".
                        B_výstup_LED.B_vystup(False, 0, 0, 0, 4)
                        Hrana(0, 3) = 0
                    End If
                Else
                    B_výstup_LED.B_vystup(False, 0, 0, 0, 3)
                    B_výstup_LED.B_vystup(False, 0, 0, 0, 4)
                    Hrana(0, 2) = 0
                    Hrana(0, 3) = 0
                End If
            Else
                B_výstup_LED.B_vystup(False, 0, 0, 0, 2)
                B_výstup_LED.B_vystup(False, 0, 0, 0, 3)
                B_výstup_LED.B_vystup(False, 0, 0, 0, 4)
                Hrana(0, 1) = 0
                Hrana(0, 2) = 0
                Hrana(0, 3) = 0
            End If
        Else
            ' With no LED word at n, all four LED slots and their Hrana entries are cleared. n
            ' stays where it is, so the same word is tried as TOC next.
            B_výstup_LED.B_vystup(False, 0, 0, 0, 1)
            B_výstup_LED.B_vystup(False, 0, 0, 0, 2)
            B_výstup_LED.B_vystup(False, 0, 0, 0, 3)
            B_výstup_LED.B_vystup(False, 0, 0, 0, 4)
            Hrana(0, 0) = 0
            Hrana(0, 1) = 0
            Hrana(0, 2) = 0
            Hrana(0, 3) = 0
        End If

        ' TOC, relay and E bin are decoded the same way as LED. Each starts at the n left by the
        ' previous output and uses its own row of Hrana and Startovní_úroveň.
        If Vystup(Str_2stv(n)) = "TOC" Then
            If Convert.ToString(Convert.ToUInt32(Str_2stv(n), 16), 2).PadLeft(32, "0"c).Substring(1, 1) = "0" Then
                Startovní_úroveň(1) = False
            Else
                Startovní_úroveň(1) = True
            End If
            If Convert.ToString(Convert.ToUInt32(Str_2stv(n), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                Hrana(1, 0) = 1
            Else
                Hrana(1, 0) = 2
            End If
            n = n + 2
            B_výstup_TOC.B_vystup(Startovní_úroveň(1), Hrana(1, 0), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 1)

            If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                If Hrana(1, 0) = 1 Then
                    Hrana(1, 1) = 2
                Else
                    Hrana(1, 1) = 1
                End If
                n = n + 2
                B_výstup_TOC.B_vystup(Startovní_úroveň(1), Hrana(1, 1), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 2)

                If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                    If Hrana(1, 1) = 1 Then
                        Hrana(1, 2) = 2
                    Else
                        Hrana(1, 2) = 1
                    End If
                    n = n + 2
                    B_výstup_TOC.B_vystup(Startovní_úroveň(1), Hrana(1, 2), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 3)

                    If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                        If Hrana(1, 2) = 1 Then
                            Hrana(1, 3) = 2
                        Else
                            Hrana(1, 3) = 1
                        End If
                        n = n + 2
                        B_výstup_TOC.B_vystup(Startovní_úroveň(1), Hrana(1, 3), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 4)
                    Else
                        Hrana(1, 3) = 0
                        B_výstup_TOC.B_vystup(False, 0, 0, 0, 4)
                    End If
                Else
                    Hrana(1, 2) = 0
                    Hrana(1, 3) = 0
                    B_výstup_TOC.B_vystup(False, 0, 0, 0, 3)
                    B_výstup_TOC.B_vystup(False, 0, 0, 0, 4)
                End If
            Else
                Hrana(1, 1) = 0
                Hrana(1, 2) = 0
                Hrana(1, 3) = 0
                B_výstup_TOC.B_vystup(False, 0, 0, 0, 2)
                B_výstup_TOC.B_vystup(False, 0, 0, 0, 3)
                B_výstup_TOC.B_vystup(False, 0, 0, 0, 4)
            End If
        Else
            Hrana(1, 0) = 0
            Hrana(1, 1) = 0
            Hrana(1, 2) = 0
            Hrana(1, 3) = 0
            B_výstup_TOC.B_vystup(False, 0, 0, 0, 1)
            B_výstup_TOC.B_vystup(False, 0, 0, 0, 2)
            B_výstup_TOC.B_vystup(False, 0, 0, 0, 3)
            B_výstup_TOC.B_vystup(False, 0, 0, 0, 4)
        End If

        If Vystup(Str_2stv(n)) = "RELE" Then
            If Convert.ToString(Convert.ToUInt32(Str_2stv(n), 16), 2).PadLeft(32, "0"c).Substring(1, 1) = "0" Then
                Startovní_úroveň(2) = False
            Else
                Startovní_úroveň(2) = True
            End If
            If Convert.ToString(Convert.ToUInt32(Str_2stv(n), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                Hrana(2, 0) = 1
            Else
                Hrana(2, 0) = 2
            End If
            n = n + 2
            B_výstup_Relé.B_vystup(Startovní_úroveň(2), Hrana(2, 0), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 1)

            If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                If Hrana(2, 0) = 1 Then
                    Hrana(2, 1) = 2
                Else
                    Hrana(2, 1) = 1
                End If
                n = n + 2
                B_výstup_Relé.B_vystup(Startovní_úroveň(2), Hrana(2, 1), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 2)

                If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                    If Hrana(2, 1) = 1 Then
                        Hrana(2, 2) = 2
                    Else
                        Hrana(2, 2) = 1
                    End If
                    n = n + 2
                    B_výstup_Relé.B_vystup(Startovní_úroveň(2), Hrana(2, 2), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 3)

                    If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                        If Hrana(2, 2) = 1 Then
                            Hrana(2, 3) = 2
                        Else
                            Hrana(2, 3) = 1
                        End If
                        n = n + 2
                        B_výstup_Relé.B_vystup(Startovní_úroveň(2), Hrana(2, 3), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 4)
                    Else
                        Hrana(2, 3) = 0
                        B_výstup_Relé.B_vystup(False, 0, 0, 0, 4)
                    End If
                Else
                    Hrana(2, 2) = 0
                    Hrana(2, 3) = 0
                    B_výstup_Relé.B_vystup(False, 0, 0, 0, 3)
                    B_výstup_Relé.B_vystup(False, 0, 0, 0, 4)
                End If
            Else
                Hrana(2, 1) = 0
                Hrana(2, 2) = 0
                Hrana(2, 3) = 0
                B_výstup_Relé.B_vystup(False, 0, 0, 0, 2)
                B_výstup_Relé.B_vystup(False, 0, 0, 0, 3)
                B_výstup_Relé.B_vystup(False, 0, 0, 0, 4)
            End If
        Else
            Hrana(2, 0) = 0
            Hrana(2, 1) = 0
            Hrana(2, 2) = 0
            Hrana(2, 3) = 0
            B_výstup_Relé.B_vystup(False, 0, 0, 0, 1)
            B_výstup_Relé.B_vystup(False, 0, 0, 0, 2)
            B_výstup_Relé.B_vystup(False, 0, 0, 0, 3)
            B_výstup_Relé.B_vystup(False, 0, 0, 0, 4)
        End If

        ' E bin is the last output. If every output has a full chain, n ends at 33 and nothing
        ' more is read.
        If Vystup(Str_2stv(n)) = "BIN E" Then
            If Convert.ToString(Convert.ToUInt32(Str_2stv(n), 16), 2).PadLeft(32, "0"c).Substring(1, 1) = "0" Then
                Startovní_úroveň(3) = False
            Else
                Startovní_úroveň(3) = True
            End If

            If Convert.ToString(Convert.ToUInt32(Str_2stv(n), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                Hrana(3, 0) = 1
            Else
                Hrana(3, 0) = 2
            End If
            n = n + 2
            B_výstup_E_bin.B_vystup(Startovní_úroveň(3), Hrana(3, 0), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 1)

            If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                If Hrana(3, 0) = 1 Then
                    Hrana(3, 1) = 2
                Else
                    Hrana(3, 1) = 1
                End If
                n = n + 2
                B_výstup_E_bin.B_vystup(Startovní_úroveň(3), Hrana(3, 1), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 2)

                If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                    If Hrana(3, 1) = 1 Then
                        Hrana(3, 2) = 2
                    Else
                        Hrana(3, 2) = 1
                    End If
                    n = n + 2
                    B_výstup_E_bin.B_vystup(Startovní_úroveň(3), Hrana(3, 2), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 3)

                    If Convert.ToString(Convert.ToUInt32(Str_2stv(n - 1), 16), 2).PadLeft(32, "0"c).Substring(0, 1) = "0" Then
                        If Hrana(3, 2) = 1 Then
                            Hrana(3, 3) = 2
                        Else
                            Hrana(3, 3) = 1
                        End If
                        n = n + 2
                        B_výstup_E_bin.B_vystup(Startovní_úroveň(3), Hrana(3, 3), CrNumStrHex2toNum(Str_2stv(n - 2)), CrNumStrHex2toNum(Str_2stv(n - 1)), 4)
                    Else
                        Hrana(3, 3) = 0
                        B_výstup_E_bin.B_vystup(False, 0, 0, 0, 4)
                    End If
                Else
                    Hrana(3, 2) = 0
                    Hrana(3, 3) = 0
                    B_výstup_E_bin.B_vystup(False, 0, 0, 0, 3)
                    B_výstup_E_bin.B_vystup(False, 0, 0, 0, 4)
                End If
            Else
                Hrana(3, 1) = 0
                Hrana(3, 2) = 0
                Hrana(3, 3) = 0
                B_výstup_E_bin.B_vystup(False, 0, 0, 0, 2)
                B_výstup_E_bin.B_vystup(False, 0, 0, 0, 3)
                B_výstup_E_bin.B_vystup(False, 0, 0, 0, 4)
            End If
        Else
            Hrana(3, 0) = 0
            Hrana(3, 1) = 0
            Hrana(3, 2) = 0
            Hrana(3, 3) = 0
            B_výstup_E_bin.B_vystup(False, 0, 0, 0, 1)
            B_výstup_E_bin.B_vystup(False, 0, 0, 0, 2)
            B_výstup_E_bin.B_vystup(False, 0, 0, 0, 3)
            B_výstup_E_bin.B_vystup(False, 0, 0, 0, 4)
        End If

        ' Each of these updates rebuilds its slots of Str_2stv_b from the controls just filled in.
        E_bin_Update()
        Relé_Update()
        TOC_Update()
        ' LED_Update runs last. Its words also carry whether the other outputs have a first point,
        ' which it reads from their Hrana(0).
        LED_Update()
    End Sub

    ''' <summary>
    ''' Returns the output type named by bits 29 to 25 of a hex word, or an empty string for any
    ''' other code. Example: FFFFFFFF has 11111 there, which is 31, so it returns empty, and a
    ''' second word's code 11001 (25) also returns empty. A word that isn't valid hex makes
    ''' Convert.ToUInt32 throw.
    ''' </summary>
    Private Function Vystup(ByVal X As String) As String
        Select Case Convert.ToUInt16(Convert.ToString(Convert.ToUInt32(X, 16), 2).PadLeft(32, "0"c).Substring(2, 5), 2)
            Case Is = 1
                Return "LED"
            Case Is = 2
                Return "TOC"
            Case Is = 3
                Return "RELE"
            Case Is = 4
                Return "BIN E"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Re-encodes the LED control's points into Str_2stv_b(1..8), with two words per point. It
    ''' handles the change events of all four output controls because the LED words carry a flag
    ''' saying whether any of the other three outputs has a first point.
    ''' </summary>
    Public Sub LED_Update() Handles B_výstup_LED.Zmena, B_výstup_TOC.Zmena, B_výstup_Relé.Zmena, B_výstup_E_bin.Zmena
        'LED na přední desce 
        If B_výstup_LED.Hrana(0) <> 0 Then
            ' First word of point 1: the edge bit (Hrana 1 gives 0, Hrana 2 gives 1), the start
            ' level, type 00001, and the pressure scaled back by (Tlak_tam - q) / k and
            ' left-padded to 25 binary digits. Example with q 0 and k 0.5: a pressure of 10 gives
            ' the raw value 20, which is what gets encoded.
            Str_2stv_b(1) = StrBintoStrHex(BooltoStr(CBool(B_výstup_LED.Hrana(0) - 1)) & BooltoStr(B_výstup_LED.Startovní_úroveň) & "00001" & NumtoCrNumStrBin2((B_výstup_LED.Tlak_tam(0) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            ' Second word: bit 31 is 1 when point 2 is unused, which ends the chain for the
            ' decoder. Bit 30 is 1 only in that case and only when another output has a first
            ' point. The type code 11001 makes Vystup return empty for this word.
            Str_2stv_b(2) = StrBintoStrHex(BooltoStr(Not CBool(B_výstup_LED.Hrana(1))) & BooltoStr(Not CBool(B_výstup_LED.Hrana(1)) And (CBool(B_výstup_TOC.Hrana(0)) Or CBool(B_výstup_Relé.Hrana(0)) Or CBool(B_výstup_E_bin.Hrana(0)))) & "11001" & NumtoCrNumStrBin2((B_výstup_LED.Tlak_zpet(0) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(1) = "FFFFFFFF"
            Str_2stv_b(2) = "FFFFFFFF"
        End If

        If (B_výstup_LED.Hrana(1)) <> 0 Then
            ' Later first words put the edge bit and a fixed 0 before the type, so their
            ' start-level bit is always 0 and they still read as type 1.
            Str_2stv_b(3) = StrBintoStrHex(BooltoStr(CBool(B_výstup_LED.Hrana(1) - 1)) & "000001" & NumtoCrNumStrBin2((B_výstup_LED.Tlak_tam(1) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            Str_2stv_b(4) = StrBintoStrHex(BooltoStr(Not CBool(B_výstup_LED.Hrana(2))) & BooltoStr(Not CBool(B_výstup_LED.Hrana(2)) And (CBool(B_výstup_TOC.Hrana(0)) Or CBool(B_výstup_Relé.Hrana(0)) Or CBool(B_výstup_E_bin.Hrana(0)))) & "11001" & NumtoCrNumStrBin2((B_výstup_LED.Tlak_zpet(1) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(3) = "FFFFFFFF"
            Str_2stv_b(4) = "FFFFFFFF"
        End If

        If (B_výstup_LED.Hrana(2)) <> 0 Then
            Str_2stv_b(5) = StrBintoStrHex(BooltoStr(CBool(B_výstup_LED.Hrana(2) - 1)) & "000001" & NumtoCrNumStrBin2((B_výstup_LED.Tlak_tam(2) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            Str_2stv_b(6) = StrBintoStrHex(BooltoStr(Not CBool(B_výstup_LED.Hrana(3))) & BooltoStr(Not CBool(B_výstup_LED.Hrana(3)) And (CBool(B_výstup_TOC.Hrana(0)) Or CBool(B_výstup_Relé.Hrana(0)) Or CBool(B_výstup_E_bin.Hrana(0)))) & "11001" & NumtoCrNumStrBin2((B_výstup_LED.Tlak_zpet(2) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(5) = "FFFFFFFF"
            Str_2stv_b(6) = "FFFFFFFF"
        End If

        If (B_výstup_LED.Hrana(3)) <> 0 Then
            Str_2stv_b(7) = StrBintoStrHex(BooltoStr(CBool(B_výstup_LED.Hrana(3) - 1)) & "000001" & NumtoCrNumStrBin2((B_výstup_LED.Tlak_tam(3) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            ' Point 4 is the last possible point, so its end bit is always 1.
            Str_2stv_b(8) = StrBintoStrHex("1" & BooltoStr(CBool(B_výstup_TOC.Hrana(0)) Or CBool(B_výstup_Relé.Hrana(0)) Or CBool(B_výstup_E_bin.Hrana(0))) & "11001" & NumtoCrNumStrBin2((B_výstup_LED.Tlak_zpet(3) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(7) = "FFFFFFFF"
            Str_2stv_b(8) = "FFFFFFFF"
        End If

        ' Any change to an output control may enable saving.
        tsb_Save_Update()
    End Sub

End Class
