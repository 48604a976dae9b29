''' <summary>
''' Drives the main form's configuration panels against a connected sensor, checking that each panel
''' shows the register values, that Save writes the expected register words and that Load reads them
''' back. Toolbar buttons are clicked through Klepni, which turns on the advanced-options item only
''' for the click, and factory mode is entered through Výroba, which sends real Ctrl+F7 F8 key
''' events and waits for the fitted-hardware button to change state. Each save test restores the
''' registers it touched in a Finally block through Obnov, since all tests share one form and one
''' device, and factory-mode tests toggle the mode back the same way. Theory tests set a panel's
''' Nastavení string directly and compare it as read back.
''' </summary>
<Collection("Hlavní okno")>
Public Class PanelTests3

    ''' <summary>Writes registers given as "xx=HHHHHHHH" and reads the sensor info again, as a save does.</summary>
    Shared Sub Obnov(ByVal f As Form_S_Config, ByVal ParamArray Registry() As String)
        For Each r In Registry
            ' Address and data are run together into one ">**W" command, so "6E=00000102" is sent
            ' as ">**W6E00000102"; the reply argument is left empty because a write's answer is
            ' not read here.
            f.Data_Debug(">**W" & r.Replace("=", ""), "")
        Next
        ' Rereading the sensor info refreshes the form from the restored registers, so the next
        ' test starts from the state a save would leave.
        f.Sensor_Info()
    End Sub

    ''' <summary>Clicks a toolbar button that only the advanced options show, then leaves the options as they were.</summary>
    Shared Sub Klepni(ByVal f As Form_S_Config, ByVal Tlačítko As ToolStripButton)
        ' The previous check state is put back after the click, so a test that was not in advanced
        ' mode is not left in it.
        Dim Bylo = f.tsmi_nastaveni.Checked
        f.tsmi_nastaveni.Checked = True
        Tlačítko.PerformClick()
        f.tsmi_nastaveni.Checked = Bylo
    End Sub

    ''' <summary>Ctrl held while F7 and F8 are pressed, as X key events to the main form: toggles factory mode.</summary>
    Shared Sub Výroba(ByVal f As Form_S_Config)
        Dim Bylo = f.tsb_Osazení.Enabled
        ' Real key events go through the X server, and the mouse is moved onto the window first so
        ' that the keys reach this form; WaitForExit lets the whole sequence finish before
        ' polling.
        Process.Start("xdotool", String.Format("mousemove --window {0} 200 200 keydown ctrl key F7 F8 keyup ctrl", f.Handle)).WaitForExit()
        ' The toggle is confirmed by the fitted-hardware button's Enabled state flipping; Počkej
        ' pumps messages so the form can handle the keys, and it returns False after its default
        ' timeout.
        Assert.True(Ui.Počkej(Function() f.tsb_Osazení.Enabled <> Bylo))
    End Sub

    <Fact>
    Sub Button_panel_loads_and_saves_R6E()
        Dim f = Připojený()
        Dim t = f.uc_Tlačítko
        ' Opening the panel loads it from the device, so the radio buttons reflect register 6E as
        ' read.
        f.tsb_Tlačítko.PerformClick()
        Assert.True(t.rb_TL1_1.Checked)
        Assert.True(t.rb_TL2_2.Checked)
        t.rb_TL2_3.Checked = True
        ' Changing a choice marks the configuration as changed, which is what enables Save.
        Assert.True(f.tsb_Konfig_Save.Enabled)
        Try
            f.tsb_Konfig_Save.PerformClick()
            Assert.Equal("00000103", Registr(f, "6E"))
            f.tsb_Konfig_Load.PerformClick()
            Assert.True(t.rb_TL2_3.Checked)
        Finally
            ' Restoring in Finally leaves register 6E as the other tests expect even when an
            ' assertion fails.
            Obnov(f, "6E=00000102")
        End Try
    End Sub

    <Theory>
    <InlineData("01000201", "0100020400")>
    <InlineData("00000709", "0000000000")>
    Sub Button_codes_read_back_with_detector_kinds_forcing_button_2_to_4(ByVal R6E As String, ByVal Zapsáno As String)
        ' Setting and reading Nastavení rewrites the code: each row's read-back string is longer
        ' than the one set and need not contain it.
        Ui.Hlavní.uc_Tlačítko.Nastavení = R6E
        Assert.Equal(Zapsáno, Ui.Hlavní.uc_Tlačítko.Nastavení)
    End Sub

    <Fact>
    Sub Sensitivity_correction_loads_and_saves_R39_R79()
        Dim f = Připojený()
        Dim k = f.uc_Korekce_citlivosti
        Klepni(f, f.tsb_Korekce_citlivosti)
        ' The expected text is formatted with the current culture, as the text box is, so the
        ' check holds under either decimal separator.
        Assert.Equal(1.02.ToString("0.000"), k.tb_aktualni_korekce_l.Text)
        Assert.Equal(0.98.ToString("0.000"), k.tb_aktualni_korekce_h.Text)
        k.nud_l.Value = 1.01D
        Assert.True(f.tsb_Konfig_Save.Enabled)
        Try
            f.tsb_Konfig_Save.PerformClick()
            ' Both halves are written on save, even though only the low correction was changed.
            Assert.Equal("007F83DD", Registr(f, "39"))
            Assert.Equal("007EFAE1", Registr(f, "79"))
            f.tsb_Konfig_Load.PerformClick()
            ' After Load the text box shows the value derived from the registers as read back,
            ' which the test expects to be 1.03 rather than the 1.01 entered.
            Assert.Equal(1.03.ToString("0.000"), k.tb_aktualni_korekce_l.Text)
        Finally
            ' Register 39 is put back in Finally, so a failing assertion does not leave it
            ' changed.
            Obnov(f, "39=007F828F")
        End Try
    End Sub

    <Theory>
    <InlineData("0080A000FFFFFFFF", "007F8CCC007F8000")>
    <InlineData("017E8000018C8000", "016EBBB9CF53BBCB")>
    <InlineData("0000000000000000", "007EE666007EE666")>
    Sub Sensitivity_correction_is_kept_between_0_9_and_1_1(ByVal Registry As String, ByVal Zapsáno As String)
        Dim f = Připojený()
        Klepni(f, f.tsb_Korekce_citlivosti)
        ' Each row sets both 8-digit halves at once and expects both rewritten, so the read-back
        ' string shows the limit applied to each half on its own.
        f.uc_Korekce_citlivosti.Nastavení = Registry
        Assert.Equal(Zapsáno, f.uc_Korekce_citlivosti.Nastavení)
    End Sub

    <Fact>
    Sub Shared_sensitivity_correction_keeps_the_second_half_between_0_9_and_1_1()
        Dim f = Připojený()
        Klepni(f, f.tsb_Korekce_citlivosti)
        Dim k = f.uc_Korekce_citlivosti
        k.Nastavení = "007EE666007F8CCC"
        ' With shared correction on, changing the low value also drives the second half, which is
        ' why the second half is checked after only nud_l changes.
        k.cb_společná_korekce.Checked = True
        Try
            k.nud_l.Value = 1.2D
            ' Substring(8) takes the second 8-digit half of the 16-digit string, and LanriZa's
            ' helper turns it into a number for the range check.
            Assert.InRange(LanriZa.CrNumStrHex2toNum(k.Nastavení.Substring(8)), 0.9F, 1.1F)
        Finally
            ' Unchecking in Finally returns the panel to separate corrections for later tests.
            k.cb_společná_korekce.Checked = False
        End Try
    End Sub

    <Fact>
    Sub Zero_offset_loads_and_saves_R3F()
        Dim f = Připojený()
        Dim o = f.uc_Nulovací_ofset
        Klepni(f, f.tsb_Nulovací_hodnota)
        Assert.Equal(12.5D, o.nud_ofset_value.Value)
        Assert.Equal("Pa", o.Jednotka.Trim)
        o.nud_ofset_value.Value = 20
        Assert.True(f.tsb_Konfig_Save.Enabled)
        Try
            f.tsb_Konfig_Save.PerformClick()
            Assert.Equal("0083A000", Registr(f, "3F"))
            f.tsb_Konfig_Load.PerformClick()
            Assert.Equal(20D, o.nud_ofset_value.Value)
        Finally
            Obnov(f, "3F=0082C800")
        End Try
    End Sub

    <Theory>
    <InlineData("0182C800", 0.001F, -0.0125, "0182C800")>
    <InlineData("0083A000", 0.01F, 0.2, "0083A000")>
    Sub Zero_offset_is_shown_in_the_unit_and_written_in_pascal(ByVal R3F As String, ByVal k As Single, ByVal Zobrazeno As Double, ByVal Zapsáno As String)
        Dim f = Připojený()
        Klepni(f, f.tsb_Nulovací_hodnota)
        ' The unit multiplier belongs to the shared form, so it is saved here and restored in
        ' Finally.
        Dim k0 = f.Jednotka.k
        f.Jednotka.k = k
        Try
            f.uc_Nulovací_ofset.Nastavení = R3F
            ' The displayed value depends on k while the written string does not change: with k
            ' 0.01, "0083A000" is shown as 0.2 and written back as "0083A000".
            Assert.Equal(CDec(Zobrazeno), f.uc_Nulovací_ofset.nud_ofset_value.Value)
            Assert.Equal(Zapsáno, f.uc_Nulovací_ofset.Nastavení)
        Finally
            f.Jednotka.k = k0
        End Try
    End Sub

    <Fact>
    Sub Fitted_hardware_only_in_factory_mode_saves_R66_and_rereads_the_sensor()
        Dim f = Připojený()
        Dim o = f.uc_Osazení_snímače
        ' Factory-only buttons start disabled; Výroba turns factory mode on here and off again in
        ' Finally, and the last assertion confirms it ended off.
        Assert.False(f.tsb_Osazení.Enabled)
        Výroba(f)
        Try
            Klepni(f, f.tsb_Osazení)
            Assert.True(o.cb_3.Checked)
            Assert.False(o.cb_2.Checked)
            Assert.True(o.cb_18.Checked)
            o.cb_3.Checked = False
            Assert.True(f.tsb_Konfig_Save.Enabled)
            f.tsb_Konfig_Save.PerformClick()
            Assert.Equal("FFFE1FF9", Registr(f, "66"))
            ' The save rereads the fitted hardware, so Osazeni(29) already reflects the new
            ' register without a Load.
            Assert.False(f.Osazeni(29))
            f.tsb_Konfig_Load.PerformClick()
            Assert.False(o.cb_3.Checked)
        Finally
            Obnov(f, "66=FFFE1FFD")
            Výroba(f)
        End Try
        Assert.False(f.tsb_Osazení.Enabled)
    End Sub

    <Theory>
    <InlineData("00000000", "FFFC0000")>
    <InlineData("0003FFFF", "FFFFFFFF")>
    Sub Fitted_hardware_keeps_the_14_unused_high_bits_set(ByVal R66 As String, ByVal Zapsáno As String)
        ' The low 18 bits come from the input and the 14 high bits read back set in both rows,
        ' e.g. "00000000" becomes "FFFC0000".
        Ui.Hlavní.uc_Osazení_snímače.Nastavení = R66
        Assert.Equal(Zapsáno, Ui.Hlavní.uc_Osazení_snímače.Nastavení)
    End Sub

    <Fact>
    Sub Type_designation_in_factory_mode_saves_RA3_to_RA0()
        Dim f = Připojený()
        Výroba(f)
        Try
            Klepni(f, f.tsb_Typové_označení)
            Assert.Equal("PT 0-2500 Pa", f.uc_Typ.tb_Typ.Text)
            f.uc_Typ.tb_Typ.Text = "PT 0-2500 Pa X"
            Assert.True(f.tsb_Konfig_Save.Enabled)
            f.tsb_Konfig_Save.PerformClick()
            ' The type text spans the registers from A3 down to A0, and only the first and last of
            ' them are compared here.
            Assert.Equal("50542030", Registr(f, "A3"))
            Assert.Equal("20582020", Registr(f, "A0"))
            ' The status bar takes the saved type straight away, without a Load.
            Assert.Equal("PT 0-2500 Pa X", f.tssl_Info.Text_H)
            f.tsb_Konfig_Load.PerformClick()
            Assert.Equal("PT 0-2500 Pa X", f.uc_Typ.tb_Typ.Text)
        Finally
            Obnov(f, "A0=20202020")
            Výroba(f)
        End Try
    End Sub

    <Fact>
    Sub Range_limits_in_factory_mode_save_the_range_unit_and_ADAM_limits()
        Dim f = Připojený()
        Dim l = f.uc_Limity
        Výroba(f)
        Try
            Klepni(f, f.tsb_Limity_rozsahu)
            ' The order is max high, max low, calibration high, calibration low, all shown in Pa.
            Assert.Equal({3750D, -250D, 2500D, 0D}, {l.nud_max_high.Value, l.nud_max_low.Value, l.nud_kalib_high.Value, l.nud_kalib_low.Value})
            Assert.Equal("Pa", l.Jednotka_název.Trim)
            l.nud_max_high.Value = 4000
            Assert.True(f.tsb_Konfig_Save.Enabled)
            f.tsb_Konfig_Save.PerformClick()
            Assert.Equal("008AFA00", Registr(f, "62"))
            Assert.Equal("61202020", Registr(f, "59"))
            Assert.Equal("20202030", Registr(f, "A6"))
            Assert.Equal("32353030", Registr(f, "A4"))
            f.tsb_Konfig_Load.PerformClick()
            Assert.Equal(4000D, l.nud_max_high.Value)
            ' Register 60 is overwritten on the device before a second Load; the max value must
            ' still read 4000 and the read-in-progress flag must be cleared, so that load runs to
            ' its end.
            f.Data_Debug(">**W60FFFFFFFF", "")
            f.tsb_Konfig_Load.PerformClick()
            Assert.Equal(4000D, l.nud_max_high.Value)
            Assert.False(f.Probíhá_čtení_konfigurace)
        Finally
            ' Every register the save or the direct write can touch is restored in one call,
            ' followed by a single reread.
            Obnov(f, "60=007F8000", "62=008AEA60", "5F=FFFFFFFF", "5E=FFFFFFFF", "5A=20202020", "59=20205061", "A7=FFFFFFFF", "A6=FFFFFFFF", "A5=FFFFFFFF", "A4=FFFFFFFF")
            Výroba(f)
        End Try
    End Sub

    <Theory>
    <InlineData(1.0F, 3750.0, 2500.0, "007F8000008AEA60", "    2500")>
    <InlineData(1000.0F, 3.75, 2.5, "0088FA000080F000", "     2.5")>
    Sub Range_limits_are_shown_in_the_unit_and_written_with_its_multiplier(ByVal Násobek As Single, ByVal Max As Double, ByVal Kalib As Double, ByVal R60_R62 As String, ByVal Adam_horní As String)
        Dim l = Ui.Hlavní.uc_Limity
        ' Násobek_Pa scales the shown values, so with 1000 the 3750 and 2500 become 3.75 and 2.5,
        ' and the first 16 digits written change with it, as R60_R62 shows.
        l.Násobek_Pa = Násobek
        l.Nastavení = "007F8000008AEA600186FA00007F8000008A9C4000000000"
        Assert.Equal({CDec(Max), CDec(Kalib)}, {l.nud_max_high.Value, l.nud_kalib_high.Value})
        Assert.Equal(R60_R62, l.Nastavení.Substring(0, 16))
        ' The ADAM upper limit is compared as the hex of its right-aligned 8-character text, taken
        ' from position 16 of Limit_Adam.
        Assert.Equal(LanriZa.StrChartoStrHex(Adam_horní).ToUpper, l.Limit_Adam.Substring(16))
    End Sub

End Class
