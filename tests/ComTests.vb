''' <summary>
''' Checks that the port button picks the device that answers and that Disconnect resets the shared
''' main window. The serial port names come from COMn files in the working folder, so a socat pty
''' link named COM2 shows up as a port. Each test first calls Ui.Odpoj so it starts unconnected.
''' </summary>
<Collection("Hlavní okno")>
Public Class ComTests

    <Fact>
    Sub Port_button_finds_the_sensor_on_COM3_and_fills_the_status_strip()
        Ui.Odpoj()
        Dim f = Ui.Hlavní
        f.tsb_Nastavení_Portu.PerformClick()
        Assert.True(f.RadioButton3.Enabled)
        Assert.Equal(Form_S_Config.Typ_Komunikace.COM, f.Připojení)
        Assert.Equal(Global.S_Config.My.Resources.str_pripojeno_com & "COM3", f.tssl_Port.Text)
        Assert.True(f.tssl_Port.Connected)
        Assert.Equal("S 9.05", f.tssl_Info.Text_L)
        Assert.Equal("24060123", f.tssl_Info.Text_M)
        Assert.Equal("PT 0-2500 Pa", f.tssl_Info.Text_H)
        Assert.Equal("2500", f.tssl_Kalib.Text_H)
        Assert.Equal("0", f.tssl_Kalib.Text_L)
        Assert.Equal("Pa", f.tssl_Jednotka.Text.Trim)
        Assert.Equal(Form_S_Config.Typ.Snímač, f.Model)
    End Sub

    <Fact>
    Sub A_port_that_does_not_answer_is_passed_over_and_Disconnect_clears_the_form()
        Ui.Odpoj()
        Dim f = Ui.Hlavní
        ' COM2 is joined to cat, so it only echoes what is sent and never gives a reply; discovery
        ' must pass over it and settle on COM3.
        Using Echo = Process.Start("socat", "pty,link=COM2,raw,echo=0 EXEC:cat")
            Assert.True(Ui.Počkej(Function() IO.File.Exists("COM2")))
            Try
                f.tsb_Nastavení_Portu.PerformClick()
                Assert.True(f.RadioButton2.Enabled)
                Assert.Equal("COM3", f.Vybraný_port)
                Assert.Equal(Form_S_Config.Typ_Komunikace.COM, f.Připojení)
            Finally
                ' Killing socat and deleting the link keeps COM2 out of the port list for the
                ' tests that follow.
                Echo.Kill()
                IO.File.Delete("COM2")
            End Try
        End Using
        f.uc_Připojení_COM.b_Disconnect.PerformClick()
        Assert.False(f.SerialPort1.IsOpen)
        Assert.Equal(Form_S_Config.Typ_Komunikace.NIC, f.Připojení)
        Assert.False(f.tssl_Port.Connected)
        Assert.Equal("", f.tssl_Info.Text_M)
        Assert.False(f.tsb_Nastavení_filtru.Enabled)
        f.RadioButton21.Checked = True
        Assert.Equal(19200, f.SerialPort1.BaudRate)
        f.RadioButton20.Checked = True
    End Sub

End Class
