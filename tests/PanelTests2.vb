''' <summary>
''' Checks the filter, valve, display unit input, pressure unit and digital output panels: load
''' fills the controls from the sensor's registers, save writes words that are then read back, and
''' Finally blocks write the starting words again through W. The filter theories trace how k and τ
''' convert into each other and how the time base follows R24 and R27; the unit theory traces the
''' reciprocal factor kept in R3B.
''' </summary>
<Collection("Hlavní okno")>
Public Class PanelTests2

    ''' <summary>
    ''' Each argument is two hex digits of address and eight of value; for example, "2401200084"
    ''' sets R24 to 01200084.
    ''' </summary>
    Private Sub W(ByVal f As Form_S_Config, ByVal ParamArray Zápisy() As String)
        For Each z In Zápisy
            f.Data_Debug(">**W" & z, "")
        Next
    End Sub

    <Fact>
    Sub Filter_loads_k_and_tau_and_saves_k_with_its_complement()
        Dim f = Připojený()
        f.tsb_Nastavení_filtru.PerformClick()
        Assert.Equal(0.9, f.uc_Filtr.nud_k.Value, 3)
        Assert.Equal(0.355, f.uc_Filtr.nud_tau.Value, 3)
        Assert.False(f.tsb_Konfig_Save.Enabled)
        Try
            f.uc_Filtr.nud_k.Value = 0.8D
            Assert.True(f.tsb_Konfig_Save.Enabled)
            f.tsb_Konfig_Save.PerformClick()
            ' These are in the exponent-first form of LanriZaTests (7FC00000 = 1.5): 7ECCCCCD is
            ' 2^−1 × 1.6 = 0.8, and 7CCCCCCC is 2^−3 × 1.6 = 0.2, the complement 1 − k.
            Assert.Equal("7ECCCCCD7CCCCCCC", Registr(f, "25", "26"))
            f.TabControl_Filtr.SelectedIndex = 1
            Assert.Equal(0.8, f.uc_Filtr.nud_k.Value, 3)
        Finally
            f.TabControl_Filtr.SelectedIndex = 0
            W(f, "257EE66666", "267BCCCCCD")
        End Try
    End Sub

    <Fact>
    Sub Valve_loads_and_saves_its_interval()
        Dim f = Připojený()
        f.tsb_Ventil.PerformClick()
        With f.uc_Ventil
            Assert.True(.rb_on.Checked And .rb_nulovani_hned_on.Checked And .rb_Q1_yes.Checked)
            Assert.Equal({2D, 15D, 10D}, {.nud_hod.Value, .nud_min.Value, .nud_Q1.Value})
            Try
                .nud_hod.Value = 3
                Assert.True(f.tsb_Konfig_Save.Enabled)
                f.tsb_Konfig_Save.PerformClick()
                ' The second byte holds the hours (02 → 03), followed by minutes 15 = 0F and Q1 10
                ' = 0A.
                Assert.Equal("03030F0A", Registr(f, "72"))
                f.tsb_Konfig_Load.PerformClick()
                Assert.Equal(3D, .nud_hod.Value)
            Finally
                W(f, "7203020F0A")
            End Try
        End With
    End Sub

    <Fact>
    Sub Display_unit_analog_input_loads_and_saves_its_line()
        Dim f = Ui.Hlavní
        Ui.Odpoj()
        Dim Sensor = IO.Path.GetFullPath("../../../../stubs/Sensor/bin/Debug/net48/Sensor.exe")
        ' Ui.Odpoj has freed the form, so the port button searches again. This second Sensor gets
        ' 5C = 00818000 (2^2 = 4) and 5D = 0083A000 (2^4 × 1.25 = 20), which are the 4 and 20 the
        ' panel must show.
        Using z = Process.Start("socat", "pty,link=COM1,raw,echo=0 ""EXEC:mono " & Sensor & " 24=01200004 5C=00818000 5D=0083A000 5A=20202020 59=20206D41""")
            Try
                Assert.True(Ui.Počkej(Function() IO.File.Exists("COM1")))
                f.tsb_Nastavení_Portu.PerformClick()
                Assert.Equal(Form_S_Config.Typ.Zobrazovač, f.Model)
                f.tsb_Analogový_výstup.PerformClick()
                With f.uc_Zobrazovač
                    Assert.Equal({4D, 20D, 0D, 2500D}, {.nud_E_L.Value, .nud_E_H.Value, .nud_p_L.Value, .nud_p_H.Value})
                    Assert.Equal("Pa", .ComboBox1.Text)
                    .nud_p_H.Value = 5000
                    Assert.True(f.tsb_Konfig_Save.Enabled)
                    f.tsb_Konfig_Save.PerformClick()
                    Assert.Equal("00879C4001899C40007F80002020205061202020", Registr(f, "58", "57", "56", "55", "54"))
                    f.tsb_Konfig_Load.PerformClick()
                    Assert.Equal(5000D, .nud_p_H.Value)
                End With
            Finally
                Ui.Odpoj()
                z.Kill()
                IO.File.Delete("COM1")
            End Try
        End Using
        ' With COM1 gone, the port button finds the Snímač again for the tests that follow.
        f.tsb_Nastavení_Portu.PerformClick()
        Assert.Equal(Form_S_Config.Typ.Snímač, f.Model)
    End Sub

    <Fact>
    Sub Pressure_unit_loads_and_saves_factor_and_name()
        Dim f = Připojený()
        f.tsb_Jednotka.PerformClick()
        Assert.Equal(1, f.uc_Jednotka.ComboBox1.SelectedIndex)
        Try
            f.uc_Jednotka.ComboBox1.SelectedIndex = 2
            Assert.True(f.tsb_Konfig_Save.Enabled)
            f.tsb_Konfig_Save.PerformClick()
            ' For kPa, R3B = 00758312 is 2^(0x75 − 127) × (1 + 0x0312/32768) = 2^−10 × 1.024 =
            ' 0.001, one over 1000 Pa; R3A stays unset.
            Assert.Equal("00758312FFFFFFFF2020206B50612020", Registr(f, "3B", "3A", "3E", "3D"))
            Assert.Equal("kPa", f.tssl_Jednotka.Text.Trim)
            f.tsb_Konfig_Load.PerformClick()
            Assert.Equal("kPa", f.uc_Jednotka.ComboBox1.Text)
        Finally
            ' Writes back factor 1 (007F8000), offset 0 and the name, then runs b_Jednotka_Click
            ' so the form's unit, which was kPa after the save, is taken up again.
            W(f, "3B007F8000", "3A00000000", "3E20202050", "3D61202020")
            f.uc_Připojení_COM.b_Jednotka_Click(f, EventArgs.Empty)
        End Try
    End Sub

    <Fact>
    Sub Digital_output_loads_and_saves_the_protocol()
        Dim f = Připojený()
        f.tsb_Digitální_výstup.PerformClick()
        With f.uc_D_výstup
            Assert.True(.rb_dig_vystup_1.Checked And .rb_dig_off.Checked And .rb_checksum_on.Checked)
            Assert.Equal({3D, 5D, 7D}, {.nud_Adresa.Value, .nud_Adresa_ADAM.Value, .nud_Adresa_MODBUS.Value})
            Assert.Equal({"±99.999", "19200", "38400", "sudá"}, {.cb_Formát_ADAM.Text, .cb_Baudrate_ADAM.Text, .cb_Baudrate_MODBUS.Text, .cb_Parity_MODBUS.Text})
            Try
                .rb_dig_vystup_3.Checked = True
                Assert.True(f.tsb_Konfig_Save.Enabled)
                f.tsb_Konfig_Save.PerformClick()
                Assert.Equal("0120008402000104", Registr(f, "24", "6E"))
                Assert.Equal("0502074003FFFFFF07FF0802", Registr(f, "6F", "70", "71"))
                f.tsb_Konfig_Load.PerformClick()
                Assert.True(.rb_dig_vystup_3.Checked And .gb_Modbus.Visible)
            Finally
                W(f, "6E00000102")
            End Try
        End With
    End Sub

    ' The filter's time base comes from R24's mode and R27's period when the sensor connects; τ = -t / ln k.
    <Theory>
    <InlineData("01200084", "0033C220", 0.355)>
    <InlineData("01200084", "0066C220", 0.71)>
    <InlineData("02200084", "0033C220", 1.42)>
    <InlineData("1E200084", "0033C220", 2.84)>
    Sub Filter_time_constant_follows_the_mode_and_period(ByVal R24 As String, ByVal R27 As String, ByVal tau As Double)
        Dim f = Připojený()
        Try
            W(f, "24" & R24, "27" & R27)
            ' Zjisti_Tvz recomputes the time base after the writes without reconnecting. With t =
            ' 0.0374 s, τ = −t / ln 0.9 = 0.355; changing the period byte from 33 to 66 doubles τ,
            ' mode 02 makes it four times as large and 1E eight times.
            f.Smart_Info.Zjisti_Tvz()
            f.tsb_Nastavení_filtru.PerformClick()
            Assert.Equal(tau, f.uc_Filtr.nud_tau.Value, 3)
        Finally
            W(f, "2401200084", "270033C220")
            f.Smart_Info.Zjisti_Tvz()
        End Try
    End Sub

    <Theory>
    <InlineData("k", 0.5, 0.5, 0.054)>
    <InlineData("tau", 1.0, 0.963, 1.0)>
    <InlineData("k", 0.999, 0.999, 37.38)>
    <InlineData("tau", 0.0, 0.0, 0.0)>
    Sub Filter_k_and_tau_follow_each_other(ByVal Co As String, ByVal x As Double, ByVal k As Double, ByVal tau As Double)
        Dim f = Připojený()
        f.tsb_Nastavení_filtru.PerformClick()
        With f.uc_Filtr
            ' Each box updates the other using that t: k 0.5 gives τ = 0.0374 / ln 2 = 0.054, τ 1
            ' gives k = e^−0.0374 = 0.963, and τ 0 gives k 0, which leaves RadioButton_on
            ' unchecked.
            If Co = "k" Then .nud_k.Value = x Else .nud_tau.Value = x
            Assert.Equal(k, .nud_k.Value, 3)
            Assert.Equal(tau, .nud_tau.Value, 2)
            Assert.Equal(k, .Hodnota, 3)
            Assert.Equal(k > 0, .RadioButton_on.Checked)
        End With
    End Sub

    ' R3B holds 1 / (Pa per unit) in the two-row format, then R3A unset, then the centred name.
    <Theory>
    <InlineData(2, "", "00758312", "   kPa  ")>
    <InlineData(10, "", "00729815", "   psi  ")>
    <InlineData(0, "hPa", "0078A3D7", "   hPa  ")>
    Sub Unit_factor_is_stored_as_its_reciprocal_and_read_back(ByVal i As Integer, ByVal Vlastní As String, ByVal Hex As String, ByVal Název As String)
        Dim f = Připojený()
        f.tsb_Jednotka.PerformClick()
        With f.uc_Jednotka
            .ComboBox1.SelectedIndex = i
            ' Index 0 is the custom unit, with its name taken from TextBox1 and its Pa per unit
            ' from NumericUpDown1, so hPa at 100 stores 0078A3D7 = 2^−7 × 1.28 = 0.01.
            If i = 0 Then .TextBox1.Text = Vlastní : .NumericUpDown1.Value = 100
            Dim s = .Nastavení_new
            Assert.Equal(Hex & "FFFFFFFF" & LanriZa.StrChartoStrHex(Název).ToUpper, s.ToUpper)
            f.tsb_Jednotka.PerformClick()
            .NumericUpDown1.Value = 5
            ' As Load hands it: R3C (unused), then R3B, which the getter gives first, then the name.
            .Nastavení_new = "FFFFFFFF" & s.Remove(8, 8)
            Assert.Equal(i, .ComboBox1.SelectedIndex)
            If i = 0 Then Assert.Equal("hPa 100.000", .TextBox1.Text & " " & .NumericUpDown1.Value.ToString("0.000"))
        End With
    End Sub

End Class
