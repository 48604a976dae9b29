''' <summary>
''' Exercises the USB connection through the toolbar button, with the FTD2XX_PORT environment
''' variable set to the port each test uses. One test connects to a responding device and checks the
''' device list, the status bar and the disconnect. The other points at a pseudo-terminal that only
''' echoes, which must leave the form unconnected and the device closed again. Each test sets the
''' variable back to "none" in Finally.
''' </summary>
<Collection("Hlavní okno")>
Public Class UsbTests

    <Fact>
    Sub USB_button_lists_the_device_connects_and_reads_the_sensor_then_disconnects()
        Dim f = Ui.Hlavní
        Ui.Odpoj()
        Environment.SetEnvironmentVariable("FTD2XX_PORT", "USB0")
        Try
            f.tsb_USB.PerformClick()
            Assert.True(f.Panel_USB_Port.Visible)
            Assert.Equal("QuareLin", f.dgv_USB.Item(2, 0).Value)
            Assert.Equal("QL000001", f.dgv_USB.Item(1, 0).Value)
            Assert.Equal("QL000001", f.TextBox_USB_Serial_Number.Text)
            Assert.Equal(Form_S_Config.Typ_Komunikace.USB, f.Připojení)
            Assert.Equal(Global.S_Config.My.Resources.str_pripojeno_usb, f.tssl_Port.Text)
            Assert.Equal("S 9.05", f.tssl_Info.Text_L)
            Assert.Equal("24060123", f.tssl_Info.Text_M)
            Assert.Equal("Pa", f.tssl_Jednotka.Text.Trim)
            f.uc_Připojení_USB.b_Disconnect.PerformClick()
            Assert.Equal(Form_S_Config.Typ_Komunikace.NIC, f.Připojení)
            Assert.Equal("", f.tssl_Info.Text_L)
        Finally
            Environment.SetEnvironmentVariable("FTD2XX_PORT", "none")
        End Try
    End Sub

    <Fact>
    Sub A_device_that_does_not_answer_is_left_unconnected_and_closed()
        Ui.Odpoj()
        Dim f = Ui.Hlavní
        ' socat links a pseudo-terminal named USB1 to cat, so whatever is sent comes straight back
        ' instead of a sensor's reply.
        Using Echo = Process.Start("socat", "pty,link=USB1,raw,echo=0 EXEC:cat")
            Assert.True(Ui.Počkej(Function() IO.File.Exists("USB1")))
            Environment.SetEnvironmentVariable("FTD2XX_PORT", "USB1")
            Try
                f.tsb_USB.PerformClick()
                Assert.Equal(Form_S_Config.Typ_Komunikace.NIC, f.Připojení)
                Assert.False(f.tssl_Port.Connected)
                Dim h As IntPtr
                ' Opening the device by description succeeds only because the failed connect
                ' closed it again.
                Assert.Equal(S_DLL.FT_OK, S_DLL.FT_OpenByDescription("QuareLin", 2, h))
                S_DLL.FT_Close(h)
            Finally
                Environment.SetEnvironmentVariable("FTD2XX_PORT", "none")
                Echo.Kill()
                IO.File.Delete("USB1")
            End Try
        End Using
    End Sub

End Class
