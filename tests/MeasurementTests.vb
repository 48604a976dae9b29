Imports System.Text.RegularExpressions

<Collection("Hlavní okno")>
Public Class MeasurementTests

    ' Confirms the save dialog as its Save button does, without showing it.
    Shared Function Ulož(ByVal d As SaveFileDialog) As String()
        d.FileName = IO.Path.GetTempFileName()
        ' OnFileOk is not public, so reflection calls it with an uncancelled CancelEventArgs; that
        ' raises FileOk, and the form's handler writes the file named above, as a click on Save
        ' would.
        GetType(FileDialog).GetMethod("OnFileOk", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {New ComponentModel.CancelEventArgs})
        Dim Řádky = IO.File.ReadAllLines(d.FileName)
        IO.File.Delete(d.FileName)
        Return Řádky
    End Function

    <Fact>
    Sub Measurement_polls_plots_zeroes_and_saves_the_run()
        Dim f = Připojený()
        Dim R3F = Registr(f, "3F")
        f.tsb_Datalogger.PerformClick()
        Assert.True(f.Panel_Datalogger.Visible)
        f.ts_nud_Interval.Value = 300
        Assert.Equal(300, f.Timer2.Interval)
        ' Presetting 0 lets the wait pass only on a polled reading; the sensor's pressure stays
        ' between 10 % and 90 % of its range, which is at least 250 for 0 ÷ 2500.
        f.Tlak = 0
        f.tsb_Datalogger_Start.PerformClick()
        Assert.True(f.Timer2.Enabled)
        Assert.True(Ui.Počkej(Function() f.Tlak > 200))
        ' Zero sends Z, which stores the current pressure in R3F as the offset, so the readings
        ' that follow sit near 0.
        f.tsb_zero.PerformClick()
        Assert.True(Ui.Počkej(Function() Math.Abs(f.Tlak) < 50))
        f.tsb_Datalogger_Stop.PerformClick()
        Assert.False(f.Timer2.Enabled)
        f.ts_nud_Interval.Value = 200
        Assert.NotEqual(R3F, Registr(f, "3F"))
        f.Data_Debug(">**W3F" & R3F, "")
        Dim Řádky = Ulož(f.SaveFileDialog2)
        Assert.Equal("", Řádky.Last)
        Assert.InRange(Řádky.Length, 3, 1000)
    End Sub

    ' With the range 0 ÷ 0 and no zero offset the sensor reads R3A alone; the plot spans 0 ÷ 2500.
    <Theory>
    <InlineData("0180A000", 1, "-2.500", 200)>
    <InlineData("00899C40", 2, "1250,000", 100)>
    <InlineData("008A9C40", 0, "2500{0}000", 0)>
    Sub Pressure_reply_is_plotted_and_saved_with_the_chosen_separator(ByVal R3A As String, ByVal Volba As Integer, ByVal Csv As String, ByVal Y As Integer)
        Dim f = Připojený()
        Dim Oddělovač = {Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator, ".", ","}(Volba)
        Call {f.tsmi_do_auto, f.tsmi_do_tečka, f.tsmi_do_čárka}(Volba).PerformClick()
        Dim R3F = Registr(f, "3F")
        f.Data_Debug(">**W5D00000000", "")
        f.Data_Debug(">**W3F00000000", "")
        ' Worked values: 0180A000 is −2.5, 00899C40 is 2^10 × 1.2207 = 1250, and 008A9C40 is 2500;
        ' the expected plot Y drops from 200 to 0 over that span.
        f.Data_Debug(">**W3A" & R3A, "")
        Try
            f.Tlak = -1
            f.tsb_Datalogger.PerformClick()
            f.tsb_Datalogger_Start.PerformClick()
            Assert.True(Ui.Počkej(Function() f.Tlak <> -1))
            f.tsb_Datalogger_Stop.PerformClick()
        Finally
            f.Data_Debug(">**W5D008A9C40", "")
            f.Data_Debug(">**W3A00000000", "")
            f.Data_Debug(">**W3F" & R3F, "")
        End Try
        Assert.Equal(Y, f.aPoint(300).Y)
        Dim Řádky = Ulož(f.SaveFileDialog2)
        ' The second-to-last line holds the newest reading: the time with milliseconds after the
        ' separator, the date, then the value; in the third case String.Format puts the culture's
        ' separator into {0}.
        Assert.Matches("^\d+:\d+:\d+" & Regex.Escape(Oddělovač) & "\d{3} \d+\.\d+\.\d{4}; " & Regex.Escape(String.Format(Csv, Oddělovač)) & "$", Řádky(Řádky.Length - 2))
    End Sub

    ''' <summary>
    ''' Confirms the next modal dialog: every 200 ms the timer checks the newest open form and, once
    ''' it is modal, disposes itself and clicks its accept button. It must be started before the
    ''' click that opens the dialog, because ShowDialog blocks the test while its message loop keeps
    ''' the timer ticking.
    ''' </summary>
    Shared Sub Ano_v_dotazu()
        Dim t As New Timer With {.Interval = 200, .Enabled = True}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms(Application.OpenForms.Count - 1)
                               If d.Modal Then t.Dispose() : d.AcceptButton.PerformClick()
                           End Sub
    End Sub

    <Fact>
    Sub Logger_settings_load_and_save_then_the_log_downloads_saves_and_clears()
        Dim f = Připojený()
        Dim c = f.uc_Datalogger_Cfg
        f.tsb_Datalogger_cfg.PerformClick()
        Assert.True(f.Panel_Datalogger_Cfg.Visible)
        Assert.True(c.rb_on.Checked And c.rb_Y.Checked And Not c.rb_z0.Checked)
        Assert.Equal(1D, c.nud_sec.Value)
        Assert.True(f.tsb_Data_delete.Enabled)
        c.nud_sec.Value = 2
        f.tsb_Konfig_Save.PerformClick()
        ' The word is XXHHMMSS with a 2 s period; the top bytes 17 and 07 differ only in bit 4,
        ' which the sensor reads as logging round the buffer.
        Assert.Equal("17000002", Registr(f, "73"))
        f.tsb_Konfig_Load.PerformClick()
        Assert.Equal(2D, c.nud_sec.Value)
        f.Data_Debug(">**W7307000002", "")
        f.tsb_Konfig_Load.PerformClick()
        Assert.True(c.rb_z1.Checked And c.rb_X.Checked)
        Assert.Equal("07000002", c.Nastaveni)
        f.Data_Debug(">**W73FFFFFFFF", "")
        f.tsb_Konfig_Load.PerformClick()
        Assert.True(c.rb_off.Checked)
        Assert.Equal("FFFFFFFF", c.Nastaveni)
        f.Data_Debug(">**W7317000001", "")

        f.tsmi_do_tečka.PerformClick()
        f.tsb_data_load.PerformClick()
        Assert.True(f.tsb_data_save.Enabled)
        Dim Řádky = Ulož(f.SaveFileDialog1)
        Assert.Equal(f.Jednotka.název, Řádky(0))
        Assert.Contains("", Řádky.Skip(1))
        Assert.All(Řádky.Skip(1), Sub(ř) Assert.Matches("^(-?\d+\.\d{3})?$", ř))
        Assert.InRange(Řádky.Count(Function(ř) ř <> ""), 5, 8192)

        Ano_v_dotazu()
        f.tsb_Data_delete.PerformClick()
        Assert.False(f.tsb_Data_delete.Enabled)
        Dim Strana As String = ""
        f.Data_Debug(">**L00", Strana)
        ' Each command first logs the records due at the 1 s period, so a few records may come
        ' before the end mark 58000000 on the first page after clearing.
        Assert.InRange(Array.IndexOf(Strana.Replace(vbCr, "").Split(CChar(vbLf)), "58000000"), 0, 4)
    End Sub

    <Theory>
    <InlineData("S 9.05", "kPa" & vbCrLf & vbCrLf & "13,000" & vbCrLf & "3,000" & vbCrLf & vbCrLf & "-4,000" & vbCrLf)>
    <InlineData("S 5.10", vbCrLf & "6,000" & vbCrLf & "1,000" & vbCrLf & vbCrLf & "-2,500" & vbCrLf)>
    Sub Logger_dump_becomes_lines_in_the_unit_older_records_first(ByVal Firmware As String, ByVal Výsledek As String)
        Dim f = Ui.Hlavní
        Dim Byl = f.Firmware, Jednotka = f.Jednotka
        f.Firmware = Firmware
        f.Jednotka = New Form_S_Config.Str_Jednotka With {.k = 2, .q = 1, .název = "kPa"}
        ' Under S 9.05 each value becomes k × x + q (6 → 13, 1 → 3, −2.5 → −4) after the unit
        ' name; under S 5.10 the values stay raw and the name is left out. The records after the
        ' wrap mark 59 are the older ones, so 6 comes before those from the start, and the empty
        ' record 7C gives an empty line.
        Dim Záznamy = {"007F8000", "7C000000", "0180A000", "59000000", "0081C000", "58000000"}.Concat(Enumerable.Repeat("FFFFFFFF", 8186))
        Try
            Assert.Equal(Výsledek, LanriZa.ProcessData(String.Concat(Záznamy.Select(Function(z) z & vbLf))))
        Finally
            f.Firmware = Byl
            f.Jednotka = Jednotka
        End Try
    End Sub

End Class
