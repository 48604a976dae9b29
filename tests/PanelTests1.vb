''' <summary>
''' Drives the display, two-state and analog output panels of the connected form, checking each load
''' against the sensor's registers and each save against the words read back. Body and Obraz reduce
''' what a panel shows to a string or an array that the tests compare. Tests that save write the
''' touched registers back in Finally, so the shared sensor keeps its values for the rest of the
''' collection.
''' </summary>
<Collection("Hlavní okno")>
Public Class PanelTests1

    ''' <summary>Start level, then edge:threshold/hysteresis of each point, per output LED;TOC;relay;binary.</summary>
    Shared Function Body(ByVal f As Form_S_Config) As String
        ' Example: '0 2:600/100;' is an output that starts at 0 with one point of Hrana 2,
        ' threshold 600 and hysteresis 100; points whose Hrana is 0 are left out.
        Dim s = ""
        For Each b In {f.B_výstup_LED, f.B_výstup_TOC, f.B_výstup_Relé, f.B_výstup_E_bin}
            Dim h = {b.nud_Hrana_1, b.nud_Hrana_2, b.nud_Hrana_3, b.nud_Hrana_4}, y = {b.nud_Hystereze_1, b.nud_Hystereze_2, b.nud_Hystereze_3, b.nud_Hystereze_4}
            s &= If(b.Label_Init.ImageIndex = 1, "1", "0")
            For i = 0 To 3
                If b.Hrana(i) > 0 Then s &= " " & b.Hrana(i) & ":" & h(i).Value & "/" & y(i).Value
            Next
            s &= ";"
        Next
        Return s
    End Function

    ''' <summary>Input range, output range, low and high limit (-1 when off), binary thresholds, as shown.</summary>
    Shared Function Obraz(ByVal a As uc_A_výstup) As Double()
        ' Rounding to two places lets values such as 3.8 compare equal to the Double literals the
        ' tests expect.
        Return Array.ConvertAll({a.nud_in_L.Value, a.nud_in_H.Value, a.nud_E_L.Value, a.nud_E_H.Value, If(a.cb_l_limit.Checked, a.nud_lim_L.Value, -1D),
                                 If(a.cb_h_limit.Checked, a.nud_lim_H.Value, -1D), a.nud_bin_L.Value, a.nud_bin_H.Value}, Function(v) Math.Round(CDbl(v), 2))
    End Function

    <Fact>
    Sub Display_panel_loads_R27_and_saves_the_contrast()
        Dim f = Připojený()
        f.tsb_Nastavení_displeje.PerformClick()
        Dim d = f.uc_Displej
        Assert.True(f.Panel_Displej.Visible)
        Assert.True(d.rb_Displej_on.Checked And d.rb_2_2.Checked)
        Assert.Equal(1, d.tc_Podsvit.SelectedIndex)
        Assert.Equal(32D, d.nud_Kontrast.Value)
        d.nud_Kontrast.Value = 40
        Assert.True(f.tsb_Konfig_Save.Enabled)
        Try
            f.tsb_Konfig_Save.PerformClick()
            ' Contrast 40 is 0x28, so only R27's low byte changes, from 0x20 (32) to 0x28.
            Assert.Equal("0033C228", Registr(f, "27"))
            f.tsb_Konfig_Load.PerformClick()
            Assert.Equal(40D, d.nud_Kontrast.Value)
        Finally
            f.Data_Debug(">**W270033C220", "")
        End Try
    End Sub

    <Fact>
    Sub Two_state_panel_loads_R9F_down_and_saves_an_edge()
        Dim f = Připojený()
        f.tsb_Dvoustavové_výstupy.PerformClick()
        Assert.True(f.Panel_Dvoustavové_výstupy.Visible)
        Assert.Equal("0 1:2000/200;0 2:600/100;1 1:2200/100;0 1:1000/100 2:1500/100;", Body(f))
        f.B_výstup_LED.nud_Hrana_1.Value = 2100
        Assert.True(f.tsb_Konfig_Save.Enabled)
        Try
            f.tsb_Konfig_Save.PerformClick()
            ' One save rewrites the block from R9F down. R9F's low three bytes are the threshold
            ' in the 25-bit form: 0289FA00 is 2^10 × 1.953 = 2000 and 028A8340 is 2^11 × 1.0254 =
            ' 2100. R9E moves from 1800 to 1900, the threshold less the hysteresis 200, and R95
            ' after the last point stays FFFFFFFF.
            Assert.Equal({"028A8340", "F289ED80", "84889600", "468A8980", "B289AF00", "FFFFFFFF"}, Array.ConvertAll({"9F", "9E", "9D", "9B", "96", "95"}, Function(a) Registr(f, a)))
            f.tsb_Konfig_Load.PerformClick()
            Assert.StartsWith("0 1:2100/200;", Body(f))
        Finally
            f.Data_Debug(">**W9F0289FA00", "")
            f.Data_Debug(">**W9EF289E100", "")
        End Try
    End Sub

    ''' <summary>Words from R9F down: LED with four points starting on; then relay and binary output alone,
    ''' in a unit with an offset q (thresholds move by q, hysteresis does not).</summary>
    <Theory>
    <InlineData("C288FA00 3288E100 02899600 32898980 8289BB80 3289AF00 0289FA00 B289E100", 0.0F, "1 2:1000/100 1:1200/100 2:1500/100 1:2000/200;0;0;0;")>
    <InlineData("06879600 F286FA00 C888AF00 B288A280", 100.0F, "0;0;0 1:400/50;1 2:800/50;")>
    Sub Two_state_words_decode_to_the_panel_and_encode_back_unchanged(ByVal Slova As String, ByVal q As Single, ByVal Obraz As String)
        Dim f = Připojený()
        ' A closing FFFFFFFF marks the end of the points; each register from R9F (159) downward is
        ' saved first, then written from w.
        Dim w = (Slova & " FFFFFFFF").Split(" "c), Původní(w.Length - 1) As String
        f.Jednotka.q = q
        Try
            For i = 0 To w.Length - 1
                Původní(i) = Registr(f, Hex(159 - i))
                f.Data_Debug(">**W" & Hex(159 - i) & w(i), "")
            Next
            f.tsb_Dvoustavové_výstupy.PerformClick()
            Assert.Equal(Obraz, Body(f))
            ' Re-encoding must give the same words, with unset ones left out, so decoding loses
            ' nothing; Finally resets q and writes every saved word back.
            Assert.Equal(Slova, String.Join(" ", Array.FindAll(f.Str_2stv_b, Function(s) s IsNot Nothing AndAlso s <> "FFFFFFFF")))
        Finally
            f.Jednotka.q = 0
            For i = 0 To w.Length - 1
                f.Data_Debug(">**W" & Hex(159 - i) & Původní(i), "")
            Next
        End Try
    End Sub

    <Fact>
    Sub Analog_panel_loads_the_four_outputs_and_saves_the_F_range()
        Dim f = Připojený()
        f.tsb_Analogový_výstup.PerformClick()
        Dim a = f.uc_A_výstup_F
        Assert.True(f.Panel_Analogový_výstup.Visible And f.rb_F.Checked And f.rb_A_vystup_on.Checked And f.tsmi_E_analog.Checked)
        Assert.Equal({0, 2500, 4, 20, 3.8, 20.5, 4, 20}, Obraz(a))
        Assert.Equal({0, 2500, 0, 10, -1, -1, 0, 10}, Obraz(f.uc_A_výstup_H2))
        Assert.Equal(1250D, f.uc_A_výstup_G.nud_W.Value)
        a.nud_in_H.Value = 2000
        Assert.True(f.tsb_Konfig_Save.Enabled)
        ' All four registers are kept for Finally, but only R22 is required to change once
        ' nud_in_H is 2000.
        Dim Adresy = {"22", "21", "20", "1F"}, Před = Array.ConvertAll(Adresy, Function(r) Registr(f, r))
        Try
            f.tsb_Konfig_Save.PerformClick()
            Assert.NotEqual(Před(0), Registr(f, "22"))
            f.tsb_Konfig_Load.PerformClick()
            Assert.Equal({0, 2000, 4, 20, 3.8, 20.5, 4, 20}, Obraz(a))
        Finally
            For i = 0 To 3
                f.Data_Debug(">**W" & Adresy(i) & Před(i), "")
            Next
        End Try
    End Sub

    <Fact>
    Sub PID_anti_windup_bounds_move_together_with_X0()
        Dim f = Připojený()
        f.tsb_Analogový_výstup.PerformClick()
        Dim a = f.uc_A_výstup_G
        ' Moving X0 from 10 to 12 must shift both anti-windup bounds by the same amount, so the
        ' ratio of their shifts stays within 1 %.
        a.nud_Kp.Value = 2 : a.nud_Ti.Value = 10 : a.nud_X0.Value = 10
        ' Iawmax and Iawmin stand at 41 and 49 of Nastavení_PID.
        Dim Před = a.Nastavení_PID
        a.nud_X0.Value = 12
        Dim Po = a.Nastavení_PID
        ' Posun decodes the two-row number at a character offset, before and after the move, and
        ' takes the difference.
        Dim Posun = Function(i As Integer) LanriZa.CrNumStrHex2toNum(Po.Substring(i, 8)) - LanriZa.CrNumStrHex2toNum(Před.Substring(i, 8))
        Assert.InRange(Posun(41) / Posun(49), 0.99F, 1.01F)
    End Sub

    ''' <summary>Init takes R37…R34 (or the G, H1, H2 rows), R23, e f g h, limits, external range and binary
    ''' thresholds; Nastavení gives back the output's digit of R23 and the rest from e on.</summary>
    <Theory>
    <InlineData(0, "04001400 03200FA0 032A0F96 4000C000 00008999 7983126F 7FA45A1D 83A00000 88C6C000 03020FF9 FFFFFFFF 032A0F96", New Double() {0, 2500, 4, 20, 3.8, 20.5, 4, 20})>
    <InlineData(1, "00001400 00C80FA0 00D10F96 4000C000 00008999 7983126F 7FCD4FDF 83A00000 81A00000 0000FFFF FFFFFFFF 000A0F96", New Double() {0, 2500, 0, 20, -1, -1, 0, 20})>
    <InlineData(2, "00000500 00C80FA0 00D10F96 4000C000 00008999 7983126F 7FCD4FDF 83A00000 81A00000 0000FFFF FFFFFFFF 000A095E", New Double() {0, 2500, 0, 5, -1, -1, 0, 3})>
    <InlineData(3, "00000A00 00C80FA0 00D10F96 4000C000 00008999 7983126F 7FCD4FDF 83A00000 81A00000 0000FFFF FFFFFFFF 000A0F96", New Double() {0, 2500, 0, 10, -1, -1, 0, 10})>
    Sub Analog_output_Init_and_Nastavení_give_each_other_back(ByVal t As Integer, ByVal Init As String, ByVal Hodnoty As Double())
        Dim f = Připojený()
        ' t picks the output as in the data rows: 0 F, 1 G, 2 H1, 3 H2.
        Dim a = {f.uc_A_výstup_F, f.uc_A_výstup_G, f.uc_A_výstup_H1, f.uc_A_výstup_H2}(t)
        Init = Init.Replace(" ", "")
        a.Init = Init
        Assert.Equal(Hodnoty, Obraz(a))
        ' Init is twelve 8-digit words; the fifth is R23, and its character at 36 + t is this
        ' output's digit. Nastavení is that digit followed by the 56 characters from position 40
        ' on.
        Assert.Equal(Init.Substring(36 + t, 1) & Init.Substring(40), a.Nastavení)
        ' An inverted input range and an external output range inside the old one, read back.
        a.nud_in_L.Value = 2000 : a.nud_in_H.Value = 500
        a.nud_E_L.Value += 1 : a.nud_E_H.Value -= 1
        Dim n = a.Nastavení
        ' The new Init splices Nastavení's digit in at 36 + t and its tail at 40, keeping the row
        ' words and the other outputs' digits unchanged.
        a.Init = Init.Substring(0, 36 + t) & n.Substring(0, 1) & Init.Substring(37 + t, 3) & n.Substring(1)
        ' Expected: the input range reversed to 2000 ÷ 500, and the external range narrowed by 1
        ' at each end.
        Hodnoty(0) = 2000 : Hodnoty(1) = 500 : Hodnoty(2) += 1 : Hodnoty(3) -= 1
        Assert.Equal(Hodnoty, Obraz(a))
        Assert.Equal(n, a.Nastavení)
    End Sub

End Class
