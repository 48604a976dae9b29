' Reads and writes the meter's configuration registers through Data_Debug, and drives the toolbar
' and E1 menu that choose how the four output editors F, G, H1 and H2 are shown. Each exchange is
' a text command: '>**R' plus a two-digit hex address reads a register, and '>**W' plus the
' address and eight characters writes one. Writes that check their reply treat only '!' as success
' and stop at the first failure. Each Konfig_ routine first sets tssl_Port.Maximum to the number
' of PerformStep calls in a complete run, and retry loops raise Maximum once per repeat. Load
' routines raise Probíhá_čtení_konfigurace for the whole read, and the long downloads are guarded
' by Busy_Flag.
Option Explicit On
#Const DEBUG = True

Imports System.IO.Ports


Partial Public Class Form_S_Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Character 0 of each Nastavení and Nastavení_PID string goes into a header register.
    ''' Characters 1–32 are cut into 8-character register words. Characters 33–56 of Nastavení hold
    ''' three switching values per output, so each Nastavení must be at least 57 characters long.
    ''' </summary>
    Private Sub Konfig_Save_Analogový_výstup()

        'Opravené zpracování uložení konfigurace ZMĚŘENÍ měřiče pro převodní charakteristiku nový FIFO

        'PŘÍPRAVA dat pro výstupy
        Dim dataline1, dataline2 As String
        Dim dataline, msg As String
        msg = ""

        ' Four 32-character blocks make a 128-character line, which the loop below sends as 16
        ' words of 8 characters.
        dataline1 = uc_A_výstup_F.Nastavení.Substring(1, 32) + uc_A_výstup_G.Nastavení.Substring(1, 32) + _
                    uc_A_výstup_H1.Nastavení.Substring(1, 32) + uc_A_výstup_H2.Nastavení.Substring(1, 32)
        ' 66 = 1 header + 16 words + 1 header + 16 + 20 + 1 for the E1 word + 11 steps among the
        ' twelve switching-value writes, because the last of those writes adds no step.
        tssl_Port.Maximum = 66

        ' Register 23 gets '0000' followed by the first character of each output's Nastavení, in
        ' the order F, G, H1, H2.
        Data_Debug(">**W230000" & uc_A_výstup_F.Nastavení.Substring(0, 1) & uc_A_výstup_G.Nastavení.Substring(0, 1) & _
                  uc_A_výstup_H1.Nastavení.Substring(0, 1) & uc_A_výstup_H2.Nastavení.Substring(0, 1), msg)
        tssl_Port.PerformStep()

        ' If the header write fails, nothing later is sent.
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : Exit Sub


        ' Addresses run downward from 0x22 to 0x13, so output F's first 8 characters land at the
        ' highest address; for example, addr 33 (0x21) takes characters 8–15. Hex yields two
        ' digits here because every address is at least 16.
        For addr = 34 To 19 Step -1
            Data_Debug(">**W" & Hex(addr) & dataline1.Substring((34 - addr) * 8, 8), msg)
            tssl_Port.PerformStep()
            If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : Exit Sub
        Next


        ' The PID parameters use the same layout: characters 1–32 of each Nastavení_PID, with the
        ' header going to register C3.
        dataline2 = uc_A_výstup_F.Nastavení_PID.Substring(1, 32) + uc_A_výstup_G.Nastavení_PID.Substring(1, 32) + _
                    uc_A_výstup_H1.Nastavení_PID.Substring(1, 32) + uc_A_výstup_H2.Nastavení_PID.Substring(1, 32)

        Data_Debug(">**WC30000" & uc_A_výstup_F.Nastavení_PID.Substring(0, 1) & uc_A_výstup_G.Nastavení_PID.Substring(0, 1) & _
                  uc_A_výstup_H1.Nastavení_PID.Substring(0, 1) & uc_A_výstup_H2.Nastavení_PID.Substring(0, 1), msg)
        tssl_Port.PerformStep()

        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : Exit Sub

        ' Sixteen words go from 0xC2 down to 0xB3, each taken at offset (194 - addr) * 8; for
        ' example, addr 180 takes characters 112–119.
        For addr = 194 To 179 Step -1
            Data_Debug(">**W" & Hex(addr) & dataline2.Substring((194 - addr) * 8, 8), msg)
            tssl_Port.PerformStep()
            If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : Exit Sub
        Next

        'Konfigurace E3
        dataline = uc_A_výstup_F.Nastavení_PID.Substring(33, 40) + uc_A_výstup_G.Nastavení_PID.Substring(33, 40) + _
                   uc_A_výstup_H1.Nastavení_PID.Substring(33, 40) + uc_A_výstup_H2.Nastavení_PID.Substring(33, 40)

        ' Characters 33–72 of each Nastavení_PID (4 × 40 = 160 characters) fill twenty words from
        ' 0xD7 down to 0xC4, so Nastavení_PID must be at least 73 characters long.
        For addr = 215 To 196 Step -1
            Data_Debug(">**W" & Hex(addr) & dataline.Substring((215 - addr) * 8, 8), msg)
            tssl_Port.PerformStep()
            If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : Exit Sub
        Next

        'Konfigurace USTALENI E1
        Data_Debug(">**W24" & LanriZa.StrBintoStrHex( _
                   LanriZa.StrHextoStrBin(Konfigurace).Substring(0, 19) & LanriZa.BooltoStr(El_výstup_bin) & LanriZa.BooltoStr(El_výstup_PID) & LanriZa.StrHextoStrBin(Konfigurace).Substring(21, 8) & _
                   LanriZa.BooltoStr(rb_A_vystup_on.Checked) & LanriZa.BooltoStr(rb_H1.Checked Or rb_H2.Checked) & LanriZa.BooltoStr(rb_G.Checked Or rb_H2.Checked)), msg)
        ' The word written to register 24 just above rebuilds Konfigurace bit by bit. Bits 0–18
        ' and 21–28 are kept, and bits 19 and 20 take El_výstup_bin and El_výstup_PID. The last
        ' three bits are the output switch, then H1-or-H2, then G-or-H2, so F=00, G=01, H1=10,
        ' H2=11. The 32-bit string is turned back into hex before sending.
        tssl_Port.PerformStep()

        'Konfigurace HODNOTY SPINAcE
        Data_Debug(">**W77" & uc_A_výstup_F.Nastavení.Substring(33, 8), msg)
        ' From here a failed write also resets the progress bar to 0. Registers 77–74 take
        ' characters 33–40 of Nastavení for F, G, H1 and H2 in turn, 6D–6A take characters 41–48,
        ' and AD–AA take characters 49–56.
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**W76" & uc_A_výstup_G.Nastavení.Substring(33, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**W75" & uc_A_výstup_H1.Nastavení.Substring(33, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**W74" & uc_A_výstup_H2.Nastavení.Substring(33, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**W6D" & uc_A_výstup_F.Nastavení.Substring(41, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**W6C" & uc_A_výstup_G.Nastavení.Substring(41, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**W6B" & uc_A_výstup_H1.Nastavení.Substring(41, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**W6A" & uc_A_výstup_H2.Nastavení.Substring(41, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**WAD" & uc_A_výstup_F.Nastavení.Substring(49, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**WAC" & uc_A_výstup_G.Nastavení.Substring(49, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**WAB" & uc_A_výstup_H1.Nastavení.Substring(49, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**WAA" & uc_A_výstup_H2.Nastavení.Substring(49, 8), msg)
        If msg <> "!" Then Debug.Print("chyba při zápisu konfigurace") : tssl_Port.Value = 0 : Exit Sub


    End Sub

    'Tlačítka toolbar
    '================
    Private Sub tsb_převod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_převod.Click

        ' The four view buttons act as one radio group: each click checks its own button, clears
        ' the other three and switches all four output editors to the matching frame.
        tsb_limit.Checked = False
        tsb_převod.Checked = True
        tsb_bin.Checked = False
        tsb_pid.Checked = False

        uc_A_výstup_F.Funkce = uc_A_výstup.Frame.Nastavení
        uc_A_výstup_G.Funkce = uc_A_výstup.Frame.Nastavení
        uc_A_výstup_H1.Funkce = uc_A_výstup.Frame.Nastavení
        uc_A_výstup_H2.Funkce = uc_A_výstup.Frame.Nastavení

    End Sub

    Private Sub tsb_limit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_limit.Click

        tsb_převod.Checked = False
        tsb_limit.Checked = True

        tsb_bin.Checked = False
        tsb_pid.Checked = False

        uc_A_výstup_F.Funkce = uc_A_výstup.Frame.Limity
        uc_A_výstup_G.Funkce = uc_A_výstup.Frame.Limity
        uc_A_výstup_H1.Funkce = uc_A_výstup.Frame.Limity
        uc_A_výstup_H2.Funkce = uc_A_výstup.Frame.Limity

    End Sub

    Private Sub tsb_bin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_bin.Click

        tsb_převod.Checked = False
        tsb_limit.Checked = False
        tsb_bin.Checked = True
        tsb_pid.Checked = False

        ' tsmi_E_ab_Click enables tsb_bin only in its binary branch, which is the only mode where
        ' this view is offered.
        uc_A_výstup_F.Funkce = uc_A_výstup.Frame.Binární_výstup
        uc_A_výstup_G.Funkce = uc_A_výstup.Frame.Binární_výstup
        uc_A_výstup_H1.Funkce = uc_A_výstup.Frame.Binární_výstup
        uc_A_výstup_H2.Funkce = uc_A_výstup.Frame.Binární_výstup


    End Sub

    Private Sub tsb_pid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_pid.Click

        tsb_převod.Checked = False
        tsb_limit.Checked = False
        tsb_bin.Checked = False
        tsb_pid.Checked = True

        ' In PID mode tsmi_E_ab_Click also leaves tsb_limit enabled, so limits and PID are the two
        ' views available there.
        uc_A_výstup_F.Funkce = uc_A_výstup.Frame.PID_regulátor
        uc_A_výstup_G.Funkce = uc_A_výstup.Frame.PID_regulátor
        uc_A_výstup_H1.Funkce = uc_A_výstup.Frame.PID_regulátor
        uc_A_výstup_H2.Funkce = uc_A_výstup.Frame.PID_regulátor

    End Sub

    Private Sub tssb_E_ab_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tssb_E_ab.ButtonClick

        ' Clicking the main part of the split button opens the same drop-down as its arrow, so
        ' each mode change goes through tsmi_E_ab_Click.
        tssb_E_ab.ShowDropDown()

    End Sub

    'sloučená podprogramm menu E1
    Private Sub tsmi_E_ab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmi_E_analog.Click, _
        tsmi_E_bin.Click, tsmi_E_PID.Click


        ' m remembers whether the analog mode was showing limits at the moment tsb_převod was
        ' disabled, and n does the same for the PID mode when tsb_pid was disabled. Being Static,
        ' they persist between clicks and start False, so the first return to a mode opens its
        ' main view.
        Static m As Boolean = False
        Static n As Boolean = False

        ' Each branch checks its menu item, enables the view buttons its mode allows, and copies
        ' the item's image onto the split button. It stores the mode in
        ' El_výstup_bin/El_výstup_PID, calling tsb_Save_Update only when that mode changes, and
        ' then clicks the view to restore.
        If sender.Equals(tsmi_E_analog) Then
            tsmi_E_analog.Checked = True
            tsmi_E_bin.Checked = False
            tsmi_E_PID.Checked = False

            tsb_převod.Enabled = True
            tsb_limit.Enabled = True
            tsb_bin.Enabled = False
            ' n is saved only while tsb_pid is still enabled, that is, when leaving PID mode, so a
            ' repeated analog click cannot overwrite it with the analog view.
            If tsb_pid.Enabled = True Then
                n = tsb_limit.Checked
                tsb_pid.Enabled = False
            End If

            tssb_E_ab.Image = tsmi_E_analog.Image
            'uložení
            If El_výstup_bin Or El_výstup_PID Then
                El_výstup_bin = False
                El_výstup_PID = False
                tsb_Save_Update()
            End If

            ' For example, with limits shown in analog mode, switching to binary sets m = True,
            ' and coming back clicks tsb_limit again.
            If m = True Then tsb_limit.PerformClick() Else tsb_převod.PerformClick()


        ElseIf sender.Equals(tsmi_E_bin) Then
            tsmi_E_bin.Checked = True
            tsmi_E_analog.Checked = False
            tsmi_E_PID.Checked = False

            tsb_bin.Enabled = True
            If tsb_pid.Enabled = True Then
                n = tsb_limit.Checked
                tsb_pid.Enabled = False
            End If
            If tsb_převod.Enabled = True Then
                m = tsb_limit.Checked
                tsb_převod.Enabled = False
            End If
            tsb_limit.Enabled = False

            tssb_E_ab.Image = tsmi_E_bin.Image
            'uložení
            If El_výstup_bin = False Then
                tsb_Save_Update()
                El_výstup_bin = True
                El_výstup_PID = False
            End If


            tsb_bin.PerformClick()

        Else

            tsmi_E_PID.Checked = True
            tsmi_E_bin.Checked = False
            tsmi_E_analog.Checked = False

            tsb_bin.Enabled = False
            tsb_pid.Enabled = True
            If tsb_převod.Enabled = True Then
                m = tsb_limit.Checked
                tsb_převod.Enabled = False
            End If
            tsb_limit.Enabled = True

            tssb_E_ab.Image = tsmi_E_PID.Image
            'uložení
            If El_výstup_PID = False Then
                El_výstup_PID = True
                El_výstup_bin = False
                tsb_Save_Update()
            End If


            ' For example, leaving PID mode while limits were shown sets n = True, so returning
            ' clicks tsb_limit instead of tsb_pid.
            If n = True Then tsb_limit.PerformClick() Else tsb_pid.PerformClick()

        End If

        ' Runs after every branch, once the flags and enabled view buttons are settled.
        Tlačítka_Enable()

    End Sub

    Private Sub rb_A_výstup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_A_vystup_on.CheckedChanged, rb_A_vystup_off.CheckedChanged, rb_F.CheckedChanged, rb_G.CheckedChanged, rb_H1.CheckedChanged, rb_H2.CheckedChanged

        ' Any change of the output switch or of the selected output enables the save button,
        ' except while Busy_Flag is set.
        If Busy_Flag = False Then tsb_Konfig_Save.Enabled = True

    End Sub

    'ČTENÍ KONFIGURACE SENZORU MĚŘIČE
    Sub Konfig_Load_Analogový_vstup()

        Dim msg As String = ""
        Dim dataline As String = ""

        ' The flag stays raised until uc_Zobrazovač.Nastavení has been given the whole string.
        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 7

        tssl_Port.PerformStep()
        ' Seven registers are read in the order 58, 57, 5C, 5D, 56, 55, 54, and their replies are
        ' joined unchanged.
        Data_Debug(">**R58", msg)
        dataline = msg

        tssl_Port.PerformStep()
        Data_Debug(">**R57", msg)
        dataline += msg

        tssl_Port.PerformStep()
        Data_Debug(">**R5C", msg)
        dataline += msg

        tssl_Port.PerformStep()
        Data_Debug(">**R5D", msg)
        dataline += msg

        tssl_Port.PerformStep()
        Data_Debug(">**R56", msg)
        dataline += msg

        tssl_Port.PerformStep()
        Data_Debug(">**R55", msg)
        dataline += msg

        tssl_Port.PerformStep()
        Data_Debug(">**R54", msg)
        dataline += msg

        uc_Zobrazovač.Nastavení = dataline

        Probíhá_čtení_konfigurace = False

    End Sub

    'ULOŽENÍ KONFIGURACE SENZORU MĚŘIČE
    Sub Konfig_Save_Analogový_vstup()

        Dim msg As String
        msg = ""

        tssl_Port.Maximum = 5

        'ZAPIS_KONFIGURACE_ULOŽENÍ USTALENI E1
        tssl_Port.PerformStep()
        ' Five registers are written from fixed 8-character slices of Nastavení: 58 from 0–7, 57
        ' from 8–15, 56 from 16–23, 55 from 24–31 and 54 from 32–39. Any reply other than '!' ends
        ' the save at once.
        Data_Debug(">**W58" & uc_Zobrazovač.Nastavení.Substring(0, 8), msg)
        If msg <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**W57" & uc_Zobrazovač.Nastavení.Substring(8, 8), msg)
        If msg <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**W56" & uc_Zobrazovač.Nastavení.Substring(16, 8), msg)
        ' The unit label in the status bar is updated after the third write, even when that write
        ' then turns out to have failed.
        tssl_Jednotka.Text = uc_Zobrazovač.X_label
        If msg <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**W55" & uc_Zobrazovač.Nastavení.Substring(24, 8), msg)
        If msg <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**W54" & uc_Zobrazovač.Nastavení.Substring(32, 8), msg)
        If msg <> "!" Then Exit Sub

    End Sub

    Sub Konfig_Load_Jednotka()

        Dim msg As String = ""
        Dim dataline As String = ""

        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 4

        tssl_Port.PerformStep()
        ' Registers 3C, 3B, 3E and 3D are concatenated in that order.
        Data_Debug(">**R3C", msg)
        dataline = msg

        tssl_Port.PerformStep()
        Data_Debug(">**R3B", msg)
        dataline += msg

        tssl_Port.PerformStep()
        Data_Debug(">**R3E", msg)
        dataline += msg

        tssl_Port.PerformStep()
        Data_Debug(">**R3D", msg)
        dataline += msg

        'U firmware 3.00
        Select Case Firmware.Substring(0, 4)
            ' Firmware strings beginning 'S 1.' through 'S 6.' go to Nastavení, and any other
            ' prefix goes to Nastavení_new. Firmware needs at least four characters for
            ' Substring(0, 4).
            Case "S 1.", "S 2.", "S 3.", "S 4.", "S 5.", "S 6."
                uc_Jednotka.Nastavení = dataline
            Case Else
                uc_Jednotka.Nastavení_new = dataline

        End Select


        Probíhá_čtení_konfigurace = False

    End Sub

    Sub Konfig_Save_Jednotka()

        Dim msg As String = ""

        ' Six steps: two writes from the format chosen by firmware, two from Nastavení, then one
        ' step before and one after refreshing the connection control.
        tssl_Port.Maximum = 6


        'U firmware 3.00
        Select Case Firmware.Substring(0, 4)
            Case "S 1.", "S 2.", "S 3.", "S 4.", "S 5.", "S 6."

                'Konfigurace NOVÉ_USTALENI J1
                tssl_Port.PerformStep()
                ' Registers 3B and 3A take characters 0–15 of Nastavení for the listed firmware
                ' prefixes, and of Nastavení_new otherwise.
                Data_Debug(">**W3B" & uc_Jednotka.Nastavení.Substring(0, 8), msg)
                If msg <> "!" Then Exit Sub
                tssl_Port.PerformStep()
                Data_Debug(">**W3A" & uc_Jednotka.Nastavení.Substring(8, 8), msg)
                If msg <> "!" Then Exit Sub
            Case Else
                'Konfigurace NOVÉ_USTALENI J1
                tssl_Port.PerformStep()
                Data_Debug(">**W3B" & uc_Jednotka.Nastavení_new.Substring(0, 8), msg)
                If msg <> "!" Then Exit Sub
                tssl_Port.PerformStep()
                Data_Debug(">**W3A" & uc_Jednotka.Nastavení_new.Substring(8, 8), msg)
                If msg <> "!" Then Exit Sub

        End Select

        tssl_Port.PerformStep()
        ' Registers 3E and 3D always come from characters 16–31 of Nastavení, whatever the
        ' firmware.
        Data_Debug(">**W3E" & uc_Jednotka.Nastavení.Substring(16, 8), msg)
        If msg <> "!" Then Exit Sub
        tssl_Port.PerformStep()
        Data_Debug(">**W3D" & uc_Jednotka.Nastavení.Substring(24, 8), msg)
        If msg <> "!" Then Exit Sub


        tssl_Port.PerformStep()
        ' After a complete write, b_Jednotka_Click of the active connection control is called
        ' directly. For any other Připojení value nothing is called, but the step is still
        ' counted.
        Select Case Připojení
            Case Typ_Komunikace.COM : uc_Připojení_COM.b_Jednotka_Click(Me, EventArgs.Empty)
            Case Typ_Komunikace.USB : uc_Připojení_USB.b_Jednotka_Click(Me, EventArgs.Empty)
        End Select
        tssl_Port.PerformStep()


    End Sub

    'ČTENÍ KONFIGURACE SENZORU MĚŘIČE
    Sub Konfig_Load_Filtr()

        Dim msg As String = ""
        Dim dataline As String = ""

        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 4

        ' Registers 24 and 27 form a shared prefix. uc_Filtr gets that prefix plus register 25,
        ' and uc_Odezva gets it plus register 26, so msg is not accumulated after the second read.
        tssl_Port.PerformStep()
        Data_Debug(">**R24", msg)
        dataline = msg

        tssl_Port.PerformStep()
        Data_Debug(">**R27", msg)
        dataline += msg

        tssl_Port.PerformStep()
        Data_Debug(">**R25", msg)
        uc_Filtr.Nastavit = dataline + msg

        tssl_Port.PerformStep()
        Data_Debug(">**R26", msg)
        uc_Odezva.Nastavení = dataline + msg


        Probíhá_čtení_konfigurace = False

    End Sub

    'ULOŽENÍ KONFIGURACE SENZORU MĚŘIČE
    Sub Konfig_Save_Filtr()

        Dim msg As String
        msg = ""

        tssl_Port.Maximum = 3

        tssl_Port.PerformStep()
        ' Register 26 gets 1 - Hodnota and register 25 gets Hodnota, so the two values passed to
        ' NumtoCrHexStr sum to 1; for example, 0.3 sends 0.7 to 26 and 0.3 to 25.
        Data_Debug(">**W26" & LanriZa.NumtoCrHexStr(1 - uc_Filtr.Hodnota), msg)
        If msg <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**W25" & LanriZa.NumtoCrHexStr(uc_Filtr.Hodnota), msg)
        If msg <> "!" Then Exit Sub
        tssl_Port.PerformStep()

    End Sub

    Private Sub TabControl_Filtr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl_Filtr.SelectedIndexChanged

        ' Switching to the second tab reloads the configuration through the toolbar's load button.
        If TabControl_Filtr.SelectedIndex = 1 Then tsb_Konfig_Load.PerformClick()

    End Sub

    Sub Konfig_Save_Datalogger_Cfg()

        'ULOŽENÍ KONFIGURACE Datalogger
        tssl_Port.Maximum = 2
        tssl_Port.PerformStep()
        ' The setting string goes out as one write, and no reply is checked.
        Data_Debug(">**W73" & uc_Datalogger_Cfg.Nastaveni, "")
        tssl_Port.PerformStep()

    End Sub

    Sub Konfig_Load_Datalogger_Cfg()

        Dim msg As String = ""

        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 2
        'ČTENÍ KONFIGURACE Datalogger
        tssl_Port.PerformStep()
        ' The reply is written straight into uc_Datalogger_Cfg.Nastaveni.
        Data_Debug(">**R73", uc_Datalogger_Cfg.Nastaveni)
        'ZJIŠTĚNÍ VELIKOSTI ZÁZNAMU
        While True
            tssl_Port.PerformStep()
            ' The size query repeats while the reply is '-', each repeat adding one progress step,
            ' and ends at the first other reply.
            Data_Debug(">**K8003000000", msg)
            If msg <> "-" Then Exit While
            tssl_Port.Maximum += 1
        End While
        'VYHODNOCENÍ PODLE OBDRŽENÉ ODPOVĚDI
        Select Case msg
            ' Only the replies '00', '01' and '7C' enable the delete button, and any other reply
            ' disables it.
            Case "00", "01", "7C"
                tsb_Data_delete.Enabled = True
            Case Else
                tsb_Data_delete.Enabled = False
        End Select

        Probíhá_čtení_konfigurace = False

    End Sub

    'MAKRO PRO VYMAZÁNÍ DATALOGGERU 
    Private Sub Logger_Clear(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb_Data_delete.Click

        ' The clear runs only after the user confirms, and it sets Busy_Flag so the handlers that
        ' test the flag stay idle until it finishes.
        If Busy_Flag = False Then
            If Windows.Forms.MessageBox.Show(My.Resources.str_datalogger_clear_1 & vbCr & vbCr & My.Resources.str_datalogger_clear_2, _
                           My.Resources.str_datalogger_clear_t, _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Busy_Flag = True
                Cursor = Cursors.WaitCursor
                tssl_Port.Maximum = 3
                tssl_Port.PerformStep()
                Dim dataout As String = ""
                While True
                    ' The clear command is resent while the reply is '-#', each resend extending
                    ' the progress bar by one step.
                    Data_Debug(">**K8002000058", dataout)
                    tssl_Port.PerformStep()
                    If dataout <> "-#" Then Exit While
                    tssl_Port.Maximum += 1 'pro čekání (odebírat 0.5 s z (tssl_Port.Maximum ... tssl_Port.Value) 
                End While
                'ulož restartování
                Sensor_Reset()
                tssl_Port.PerformStep()
                Cursor = Cursors.Default
                Busy_Flag = False
                ' The delete button stays disabled after clearing until Konfig_Load_Datalogger_Cfg
                ' receives one of its accepted replies.
                tsb_Data_delete.Enabled = False
                tssl_Port.Value = 0
            End If
        End If


    End Sub

    'Načtení dat z datalogeru jednotky v hodnotách

    Private Sub tsb_data_load_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb_data_load.Click
        Dim m As Integer 'pro cyklus
        Dim msg, dataline As String

        If Busy_Flag = False Then
            Busy_Flag = True

            Cursor = Cursors.WaitCursor

            tssl_Port.Maximum = 128 '(128 strany ze 512 bytů)
            m = 0
            msg = ""
            dataline = ""

            'CYKLUS PŘEČTĚ ČÁST DATA LOGU MĚŘIČE PRO VÝPOČET TĚŽIŠTĚ DAT
            '==========================================================

            For m = 0 To 127
                tssl_Port.PerformStep()
                ' Block numbers are sent as two uppercase hex digits with the long delay; for
                ' example, m = 10 gives '>**L0A' and m = 127 gives '>**L7F'.
                Data_Debug(">**L" & Convert.ToString(m, 16).PadLeft(2, "0"c).ToUpper, msg, Prodleva.Dlouhá)
                If msg = "-" Then
                    ' On '-' the counter steps back so that Next requests the same block again,
                    ' and Maximum grows by one so the extra PerformStep still fits. The loop ends
                    ' only after all 128 blocks have answered with something other than '-'.
                    m -= 1
                    'Pokud je chyba v komunikaci, tak se daný blok načítá do okamžiku zdaru, počet kroků cyklu (m -= 1) zůstane stejným, ale přidá se PerformStep
                    tssl_Port.Maximum += 1
                Else
                    dataline += msg
                End If
                'CHRÁNÍ PROGRAM pokud je zrušena komunikace s měřičem 
                Application.DoEvents()
            Next


            'UKONČENÍ
            '========
            Cursor = Cursors.Default
            Busy_Flag = False
            tssl_Port.Value = 0

            ' Carriage returns from the replies are removed before LanriZa.ProcessData parses the
            ' joined blocks.
            dataline = dataline.Replace(vbCr, "")

            Datalogger_String = LanriZa.ProcessData(dataline)
            Debug.Print("=> " & Datalogger_String)
            ' An empty result keeps tsb_data_save disabled, and tsb_data_save_Click tests the same
            ' string again before opening the dialog.
            If Datalogger_String = "" Then tsb_data_save.Enabled = False Else tsb_data_save.Enabled = True

        End If

    End Sub

    'Uložení dat datalogeru měřiče
    Private Sub tsb_data_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsb_data_save.Click

        If Datalogger_String <> "" Then SaveFileDialog1.ShowDialog()

    End Sub


    Sub Konfig_Save_Ventil()
        tssl_Port.Maximum = 2
        tssl_Port.PerformStep()
        ' The valve settings go out in one write to register 72, and the reply is not checked.
        Data_Debug(">**W72" & uc_Ventil.Nastaveni, "")
        tssl_Port.PerformStep()

    End Sub

    Sub Konfig_Load_Ventil()

        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 1
        tssl_Port.PerformStep()
        ' Register 72 is read straight into uc_Ventil.Nastaveni, the same property
        ' Konfig_Save_Ventil sends.
        Data_Debug(">**R72", uc_Ventil.Nastaveni)

        Probíhá_čtení_konfigurace = False
    End Sub

End Class
