' Encodes and loads settings for the form's switching and analog outputs. TOC_Update, Relé_Update
' and E_bin_Update rerun on Zmena events and re-encode up to four pressure edges per output into
' pairs of 8-digit hex words in Str_2stv_b slots 9–16, 17–24 and 25–32. A slot holds "FFFFFFFF"
' when its edge is unset. The return word of an output's last edge flags whether a later output,
' in the order TOC, Relé, E_bin, has its first edge set, so earlier outputs also listen to the
' later outputs' events. Konfig_Load_Analogový_výstup reads the analog output registers through
' Data_Debug and passes the setup and PID strings to the four output controls. It then restores
' the stored output selection, the on/off state and the electric output mode from the
' configuration word.
Partial Public Class Form_S_Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each edge i with a nonzero Hrana(i) yields a forward word from Tlak_tam(i) and a return word
    ''' from Tlak_zpet(i), each a 32-character binary string (1+1+5+25 or 1+6+25 characters) turned
    ''' into hex by StrBintoStrHex. It also handles Relé and E_bin changes because the return word
    ''' of TOC's last set edge depends on whether either has edge 0 set.
    ''' </summary>
    Public Sub TOC_Update() Handles B_výstup_TOC.Zmena, B_výstup_Relé.Zmena, B_výstup_E_bin.Zmena
        ' Only edge 0 carries Startovní_úroveň as its second bit before the code 00010; edges 1–3
        ' put a 0 there, which is why their literal is the six-character 000010.
        If B_výstup_TOC.Hrana(0) Then
            ' The leading bit is CBool(Hrana - 1): a Hrana of 1 gives False, any other nonzero
            ' value True. The pressure becomes a raw count as (value - q) / k, e.g. 2.5 with q =
            ' 0.5 and k = 0.01 gives 200, and its binary text is left-padded with zeros to 25
            ' characters.
            Str_2stv_b(9) = StrBintoStrHex(BooltoStr(CBool(B_výstup_TOC.Hrana(0) - 1)) & _
               BooltoStr(B_výstup_TOC.Startovní_úroveň) & "00010" & _
               NumtoCrNumStrBin2((B_výstup_TOC.Tlak_tam(0) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            ' Return word: the first bit is Not Hrana(1), True when edge 1 is unset and this edge
            ' is therefore the last. The second bit ANDs that with Relé or E_bin having edge 0, so
            ' only a last edge can carry it. 11001 is the fixed code of every return word.
            Str_2stv_b(10) = StrBintoStrHex(BooltoStr(Not (CBool(B_výstup_TOC.Hrana(1)))) & _
               BooltoStr(Not (CBool(B_výstup_TOC.Hrana(1))) And (CBool(B_výstup_Relé.Hrana(0)) Or CBool(B_výstup_E_bin.Hrana(0)))) & _
               "11001" & NumtoCrNumStrBin2((B_výstup_TOC.Tlak_zpet(0) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            ' An unset edge blanks both of its slots with all-ones words; later edges are still
            ' encoded independently if they are set.
            Str_2stv_b(9) = "FFFFFFFF"
            Str_2stv_b(10) = "FFFFFFFF"
        End If
        ' Edges 1–3 follow the same pattern, with slot pairs advancing by two per edge.
        If B_výstup_TOC.Hrana(1) Then
            Str_2stv_b(11) = StrBintoStrHex(BooltoStr(CBool(B_výstup_TOC.Hrana(1) - 1)) & _
                    "000010" & NumtoCrNumStrBin2((B_výstup_TOC.Tlak_tam(1) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            Str_2stv_b(12) = StrBintoStrHex(BooltoStr(Not (CBool(B_výstup_TOC.Hrana(2)))) & _
               BooltoStr(Not (CBool(B_výstup_TOC.Hrana(2))) And (CBool(B_výstup_Relé.Hrana(0)) Or CBool(B_výstup_E_bin.Hrana(0)))) & _
               "11001" & NumtoCrNumStrBin2((B_výstup_TOC.Tlak_zpet(1) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(11) = "FFFFFFFF"
            Str_2stv_b(12) = "FFFFFFFF"
        End If
        If B_výstup_TOC.Hrana(2) Then
            Str_2stv_b(13) = StrBintoStrHex(BooltoStr(CBool(B_výstup_TOC.Hrana(2) - 1)) & _
                   "000010" & NumtoCrNumStrBin2((B_výstup_TOC.Tlak_tam(2) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            Str_2stv_b(14) = StrBintoStrHex(BooltoStr(Not (CBool(B_výstup_TOC.Hrana(3)))) & _
               BooltoStr(Not (CBool(B_výstup_TOC.Hrana(3))) And (CBool(B_výstup_Relé.Hrana(0)) Or CBool(B_výstup_E_bin.Hrana(0)))) & _
               "11001" & NumtoCrNumStrBin2((B_výstup_TOC.Tlak_zpet(2) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(13) = "FFFFFFFF"
            Str_2stv_b(14) = "FFFFFFFF"
        End If
        If B_výstup_TOC.Hrana(3) Then
            Str_2stv_b(15) = StrBintoStrHex(BooltoStr(CBool(B_výstup_TOC.Hrana(3) - 1)) & _
                   "000010" & NumtoCrNumStrBin2((B_výstup_TOC.Tlak_tam(3) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            ' Edge 3 has no successor, so its last-edge bit is the literal 1 and the follow-on bit
            ' depends only on Relé and E_bin.
            Str_2stv_b(16) = StrBintoStrHex("1" & _
               BooltoStr((CBool(B_výstup_Relé.Hrana(0)) Or CBool(B_výstup_E_bin.Hrana(0)))) & _
               "11001" & NumtoCrNumStrBin2((B_výstup_TOC.Tlak_zpet(3) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(15) = "FFFFFFFF"
            Str_2stv_b(16) = "FFFFFFFF"
        End If
    End Sub
    ''' <summary>
    ''' Same layout as TOC_Update with output code 00011 into slots 17–24. Here the follow-on bit of
    ''' a last edge looks only at E_bin edge 0, which is why this handler also runs on E_bin.Zmena.
    ''' </summary>
    Public Sub Relé_Update() Handles B_výstup_Relé.Zmena, B_výstup_E_bin.Zmena
        If B_výstup_Relé.Hrana(0) Then
            Str_2stv_b(17) = StrBintoStrHex(BooltoStr(CBool(B_výstup_Relé.Hrana(0) - 1)) & _
               BooltoStr(B_výstup_Relé.Startovní_úroveň) & "00011" & _
               NumtoCrNumStrBin2((B_výstup_Relé.Tlak_tam(0) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            ' Unlike TOC, the second bit is E_bin edge 0 alone, not ANDed with the last-edge
            ' condition.
            Str_2stv_b(18) = StrBintoStrHex(BooltoStr(Not (CBool(B_výstup_Relé.Hrana(1)))) & _
               BooltoStr((CBool(B_výstup_E_bin.Hrana(0)))) & _
               "11001" & NumtoCrNumStrBin2((B_výstup_Relé.Tlak_zpet(0) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(17) = "FFFFFFFF"
            Str_2stv_b(18) = "FFFFFFFF"
        End If
        If B_výstup_Relé.Hrana(1) Then
            Str_2stv_b(19) = StrBintoStrHex(BooltoStr(CBool(B_výstup_Relé.Hrana(1) - 1)) & _
                "000011" & NumtoCrNumStrBin2((B_výstup_Relé.Tlak_tam(1) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            Str_2stv_b(20) = StrBintoStrHex(BooltoStr(Not (CBool(B_výstup_Relé.Hrana(2)))) & _
               BooltoStr((CBool(B_výstup_E_bin.Hrana(0)))) & _
               "11001" & NumtoCrNumStrBin2((B_výstup_Relé.Tlak_zpet(1) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(19) = "FFFFFFFF"
            Str_2stv_b(20) = "FFFFFFFF"
        End If
        If B_výstup_Relé.Hrana(2) Then
            Str_2stv_b(21) = StrBintoStrHex(BooltoStr(CBool(B_výstup_Relé.Hrana(2) - 1)) & _
               "000011" & NumtoCrNumStrBin2((B_výstup_Relé.Tlak_tam(2) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            Str_2stv_b(22) = StrBintoStrHex(BooltoStr(Not (CBool(B_výstup_Relé.Hrana(3)))) & _
               BooltoStr((CBool(B_výstup_E_bin.Hrana(0)))) & _
               "11001" & NumtoCrNumStrBin2((B_výstup_Relé.Tlak_zpet(2) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(21) = "FFFFFFFF"
            Str_2stv_b(22) = "FFFFFFFF"
        End If
        If B_výstup_Relé.Hrana(3) Then
            Str_2stv_b(23) = StrBintoStrHex(BooltoStr(CBool(B_výstup_Relé.Hrana(3) - 1)) & _
                "000011" & NumtoCrNumStrBin2((B_výstup_Relé.Tlak_tam(3) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            ' The edge 3 return word again has a fixed last-edge bit of 1.
            Str_2stv_b(24) = StrBintoStrHex("1" & _
               BooltoStr((CBool(B_výstup_E_bin.Hrana(0)))) & _
               "11001" & NumtoCrNumStrBin2((B_výstup_Relé.Tlak_zpet(3) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(23) = "FFFFFFFF"
            Str_2stv_b(24) = "FFFFFFFF"
        End If
    End Sub
    ''' <summary>
    ''' Output code 00100 into slots 25–32. E_bin is last in the chain, so the second bit of its
    ''' return words is a literal 0, embedded in 011001, and only its own Zmena event triggers this
    ''' handler.
    ''' </summary>
    Public Sub E_bin_Update() Handles B_výstup_E_bin.Zmena
        If B_výstup_E_bin.Hrana(0) Then
            Str_2stv_b(25) = StrBintoStrHex(BooltoStr(CBool(B_výstup_E_bin.Hrana(0) - 1)) & _
               BooltoStr(B_výstup_E_bin.Startovní_úroveň) & "00100" & _
               NumtoCrNumStrBin2((B_výstup_E_bin.Tlak_tam(0) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            Str_2stv_b(26) = StrBintoStrHex(BooltoStr(Not (CBool(B_výstup_E_bin.Hrana(1)))) & _
               "011001" & NumtoCrNumStrBin2((B_výstup_E_bin.Tlak_zpet(0) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(25) = "FFFFFFFF"
            Str_2stv_b(26) = "FFFFFFFF"
        End If
        If B_výstup_E_bin.Hrana(1) Then
            Str_2stv_b(27) = StrBintoStrHex(BooltoStr(CBool(B_výstup_E_bin.Hrana(1) - 1)) & _
                "000100" & NumtoCrNumStrBin2((B_výstup_E_bin.Tlak_tam(1) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            Str_2stv_b(28) = StrBintoStrHex(BooltoStr(Not (CBool(B_výstup_E_bin.Hrana(2)))) & _
               "011001" & NumtoCrNumStrBin2((B_výstup_E_bin.Tlak_zpet(1) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(27) = "FFFFFFFF"
            Str_2stv_b(28) = "FFFFFFFF"
        End If
        If B_výstup_E_bin.Hrana(2) Then
            Str_2stv_b(29) = StrBintoStrHex(BooltoStr(CBool(B_výstup_E_bin.Hrana(2) - 1)) & _
               "000100" & NumtoCrNumStrBin2((B_výstup_E_bin.Tlak_tam(2) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            Str_2stv_b(30) = StrBintoStrHex(BooltoStr(Not (CBool(B_výstup_E_bin.Hrana(3)))) & _
                "011001" & NumtoCrNumStrBin2((B_výstup_E_bin.Tlak_zpet(2) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(29) = "FFFFFFFF"
            Str_2stv_b(30) = "FFFFFFFF"
        End If
        If B_výstup_E_bin.Hrana(3) Then
            Str_2stv_b(31) = StrBintoStrHex(BooltoStr(CBool(B_výstup_E_bin.Hrana(3) - 1)) & _
               "000100" & NumtoCrNumStrBin2((B_výstup_E_bin.Tlak_tam(3) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
            ' The first seven characters are fixed: 1 for last edge, 0 for no follow-on output,
            ' then the return code 11001.
            Str_2stv_b(32) = StrBintoStrHex("1011001" & NumtoCrNumStrBin2((B_výstup_E_bin.Tlak_zpet(3) - Jednotka.q) / Jednotka.k).PadLeft(25, "0"c))
        Else
            Str_2stv_b(31) = "FFFFFFFF"
            Str_2stv_b(32) = "FFFFFFFF"
        End If
    End Sub
    ''' <summary>
    ''' Reads the four analog outputs' setup and PID registers in a fixed sequence and hands them to
    ''' uc_A_výstup_F, G, H1 and H2, then restores the saved choices in the UI. Each reply left in R
    ''' is appended to str1 in the order the reads are issued, so reordering the reads changes the
    ''' strings passed to Init and Nastavení_PID.
    ''' </summary>
    Private Sub Konfig_Load_Analogový_výstup()
        Dim str1 As String, str2 As String
        Dim R As String
        Dim R_bool As Boolean
        ' Stays True for the whole register read and is cleared only after the last Nastavení_PID
        ' assignment.
        Probíhá_čtení_konfigurace = True
        ' 75 matches the PerformStep calls below: 12 for F, 11 each for G, H1 and H2, 2 for R24
        ' and RC3, and 7 for each of the four PID blocks (12 + 33 + 2 + 28 = 75).
        tssl_Port.Maximum = 75
        R = ""
        str1 = "" : str2 = ""
        ' The loops count down, so the highest register is appended first. All loop addresses are
        ' at least &H10, so Hex always gives two digits, matching literal commands such as >**R23.
        For addr = 55 To 52 Step -1 '$R37 to $R34 - 4 byte - TOC
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        ' R23 is read once into str2 and appended unchanged to the F, G, H1 and H2 setup strings.
        ' The later blocks reuse it without another read or progress step.
        Data_Debug(">**R23", str2)
        str1 &= str2
        tssl_Port.PerformStep()
        For addr = 34 To 31 Step -1 '$R22 to $R1F - 4 byte - Relé
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        Data_Debug(">**R77", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**R6D", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RAD", R)
        str1 &= R
        tssl_Port.PerformStep()
        ' Init receives the replies of four descending registers, R23, four more descending
        ' registers, then three single registers.
        uc_A_výstup_F.Init = str1
        ' F also stays unselectable while Nastaveni(BoolTag.Bin) is True.
        rb_F.Enabled = uc_A_výstup_F.Enabled And Not Nastaveni(BoolTag.Bin)
        uc_A_výstup_F.Jednotka = tssl_Jednotka.Text
        str1 = ""
        For addr = 51 To 48 Step -1 '$R33 to $R30 - 4 byte - E-binary & alarm, Konfig
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        ' Shared R23 value again; there is no PerformStep here, so G counts 11 steps instead of
        ' F's 12.
        str1 &= str2
        For addr = 30 To 27 Step -1 '$R1E to $R1B - 4 byte - El. výstup +
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        Data_Debug(">**R76", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**R6C", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RAC", R)
        str1 &= R
        tssl_Port.PerformStep()
        uc_A_výstup_G.Init = str1
        rb_G.Enabled = uc_A_výstup_G.Enabled
        uc_A_výstup_G.Jednotka = tssl_Jednotka.Text
        str1 = ""
        For addr = 47 To 44 Step -1 '$R2F to $R2C - 4 byte - E-binary & alarm, Konfig
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        str1 &= str2
        For addr = 26 To 23 Step -1 '$R1A to $R17 - 4 byte - El. výstup +
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        Data_Debug(">**R75", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**R6B", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RAB", R)
        str1 &= R
        tssl_Port.PerformStep()
        ' H1 repeats G's pattern with the next lower register groups.
        uc_A_výstup_H1.Init = str1
        rb_H1.Enabled = uc_A_výstup_H1.Enabled
        uc_A_výstup_H1.Jednotka = tssl_Jednotka.Text
        str1 = ""
        For addr = 43 To 40 Step -1 '$R2B to $R28 - 4 byte - E-binary & alarm, Konfig
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        str1 &= str2
        For addr = 22 To 19 Step -1 '$R16 to $R13 - 4 byte - El. výstup +
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        Data_Debug(">**R74", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**R6A", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RAA", R)
        str1 &= R
        tssl_Port.PerformStep()
        uc_A_výstup_H2.Init = str1
        ' Konfigurace is read before the PID blocks; its bits drive the selection logic at the
        ' end.
        Data_Debug(">**R24", Konfigurace)
        tssl_Port.PerformStep()
        ' str2 now holds RC3, which starts each of the four PID strings. This overwrites the R23
        ' value, so every setup string must already be built at this point.
        Data_Debug(">**RC3", str2)
        str1 = str2
        tssl_Port.PerformStep()
        For addr = 194 To 191 Step -1 '$RC2 to $RBF - 4 byte - PID nastavení
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        Data_Debug(">**RD7", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RD4", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RD3", R)
        str1 &= R
        tssl_Port.PerformStep()
        ' Each PID string is RC3, four descending registers, then three single registers.
        uc_A_výstup_F.Nastavení_PID = str1
        str1 = str2
        For addr = 190 To 187 Step -1 '$RBE to $RBB - 4 byte - PID nastavení
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        Data_Debug(">**RD2", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RCF", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RCE", R)
        str1 &= R
        tssl_Port.PerformStep()
        uc_A_výstup_G.Nastavení_PID = str1
        str1 = str2
        For addr = 186 To 183 Step -1 '$RBA to $RB7 - 4 byte - PID nastavení
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        Data_Debug(">**RCD", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RCA", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RC9", R)
        str1 &= R
        tssl_Port.PerformStep()
        uc_A_výstup_H1.Nastavení_PID = str1
        str1 = str2
        For addr = 182 To 179 Step -1 '$RB6 to $RB3 - 4 byte - PID nastavení
            Data_Debug(">**R" & Hex(addr), R)
            str1 &= R
            tssl_Port.PerformStep()
        Next
        Data_Debug(">**RC8", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RC5", R)
        str1 &= R
        tssl_Port.PerformStep()
        Data_Debug(">**RC4", R)
        str1 &= R
        tssl_Port.PerformStep()
        uc_A_výstup_H2.Nastavení_PID = str1
        ' Cleared before H2's Enabled and Jednotka are set and before any radio button or menu
        ' item is changed below, so anything reacting to those changes sees the reading as
        ' finished.
        Probíhá_čtení_konfigurace = False
        rb_H2.Enabled = uc_A_výstup_H2.Enabled
        uc_A_výstup_H2.Jednotka = tssl_Jednotka.Text
        ' Konfigurace is expanded to a binary string indexed from 0 on the left. Characters 30–31
        ' choose the active output, e.g. 10 gives 2 and checks rb_H1. Two characters can only give
        ' 0–3, so every value has a case.
        Select Case Convert.ToByte(StrHextoStrBin(Konfigurace).Substring(30, 2), 2)
            Case 0 : rb_F.Checked = True
            Case 1 : rb_G.Checked = True
            Case 2 : rb_H1.Checked = True
            Case 3 : rb_H2.Checked = True
        End Select
        ' Character 29 stores whether the analog output is on, and the on and off buttons are set
        ' as opposites.
        R_bool = Convert.ToByte(StrHextoStrBin(Konfigurace).Substring(29, 1), 2) <> 0
        rb_A_vystup_on.Checked = R_bool
        rb_A_vystup_off.Checked = Not (R_bool)
        ' Switching the output on is offered only when at least one of the four controls reports
        ' itself enabled.
        rb_A_vystup_on.Enabled = uc_A_výstup_F.Enabled Or uc_A_výstup_G.Enabled Or uc_A_výstup_H1.Enabled Or uc_A_výstup_H2.Enabled
        ' Characters 19 and 20 hold the binary and PID flags of the electric output.
        El_výstup_bin = Convert.ToByte(StrHextoStrBin(Konfigurace).Substring(19, 1), 2) <> 0
        El_výstup_PID = Convert.ToByte(StrHextoStrBin(Konfigurace).Substring(20, 1), 2) <> 0
        ' Binary mode takes precedence over PID. PID is chosen only when Firmware_Od_Verze accepts
        ' S 9.01; otherwise the analog item is clicked as the fallback.
        If El_výstup_bin Then
            tsmi_E_bin.PerformClick()
        ElseIf El_výstup_PID And Firmware_Od_Verze("S 9.01") Then
            tsmi_E_PID.PerformClick()
        Else : tsmi_E_analog.PerformClick()
        End If
        ' The PID item is enabled by the same firmware test, after the mode item has already been
        ' clicked.
        tsmi_E_PID.Enabled = Firmware_Od_Verze("S 9.01")
    End Sub
End Class
