' Exchanges command strings with a connected device, over the serial port or through the FT_ USB
' functions, and shows what it reads on the form's status bar and graphs. Each exchange writes a
' command, sleeps for the chosen delay and reads the reply with its # terminator removed. Data
' chooses the COM or USB path from Připojení, and the Debug wrappers log each request and reply.
' Autodetect tries each usable COM port in turn: it connects, sends the >**? test and, when the
' device answers "!", reads the firmware, serial number, configuration bits, unit and range. Those
' status bar fields then drive the two PictureBox painters, while Timer2 polls pressure with >**M.
' USB_Busy, COM_Busy and Busy_Flag keep a second exchange or detection run from starting inside
' one already running, since DoEvents lets other events run in the middle.
Partial Public Class Form_S_Config
    Inherits System.Windows.Forms.Form

#Region " USB přenos "

    ''' <summary>
    ''' If another exchange is running, this returns at once and leaves ReplyString as the caller
    ''' passed it. On any FT_ failure, ReplyString stays empty and the busy flag is cleared.
    ''' </summary>
    Sub USB_Data(ByVal SendString As String, ByRef ReplyString As String, ByVal Delay As Prodleva)
        Dim rep_bytes As Integer
        Dim Bytes_Written As Integer
        Dim Reply_Buffer As String
        If USB_Busy = False Then
            USB_Busy = True
            ReplyString = ""

            FT_Status = FT_Write_String(FT_Handle, SendString, Len(SendString), Bytes_Written)
            If FT_Status <> FT_OK Then
                USB_Busy = False
                Exit Sub
            End If

            ' The reply is not awaited: only what has reached the receive queue by the end of this
            ' 100 ms or 700 ms sleep is read.
            Select Case Delay
                Case Prodleva.Krátká
                    System.Threading.Thread.Sleep(100)
                Case Prodleva.Dlouhá
                    System.Threading.Thread.Sleep(700)
            End Select

            FT_Status = FT_GetQueueStatus(FT_Handle, FT_RxQ_Bytes)
            If FT_Status <> FT_OK Then
                USB_Busy = False
                Exit Sub
            End If
            ' The buffer is one space longer than the queued byte count. Trim later removes that
            ' padding together with any spaces the device sent at either end.
            Reply_Buffer = Space(FT_RxQ_Bytes + 1)
            FT_Status = FT_Read_String(FT_Handle, Reply_Buffer, FT_RxQ_Bytes, rep_bytes)
            If FT_Status <> FT_OK Then
                USB_Busy = False
                Exit Sub
            End If
            ' Removes every #, not just a trailing terminator. For example, a reply of "!#"
            ' becomes "!".
            ReplyString = Trim(Reply_Buffer).Replace("#", "")
            USB_Busy = False
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Fills ListBox1 with every port name the system reports. SerialPortSetup relies on this list
    ''' before testing each port.
    ''' </summary>
    Public Sub GetSerialPortNames()
        ' Get a list of serial port names.
        ListBox1.Items.Clear()

        For Each port As String In My.Computer.Ports.SerialPortNames
            ListBox1.Items.Add(port)
        Next port
    End Sub

    ''' <summary>
    ''' Handles COM1 through COM12 only; the loop stops once x reaches 13. A port button is enabled
    ''' only if its name made it into ListBox2, that is, only if it could be opened.
    ''' </summary>
    Private Sub SerialPortButtonsUpdate()
        Dim x As Integer = 1
        Do
            Tlačítko_portu(x).Enabled = ListBox2.Items.Contains("COM" & x.ToString)
            x += 1
        Loop Until x >= 13
    End Sub

    ''' <summary>
    ''' ListBox2 ends up holding only the ports that opened and closed without an exception. A port
    ''' that is in use or missing is skipped silently.
    ''' </summary>
    Private Sub SerialPortSetup()
        Dim i As Integer
        Dim portName As String

        GetSerialPortNames()

        ListBox2.Items.Clear()
        For i = 1 To ListBox1.Items.Count
            portName = CStr(ListBox1.Items.Item(i - 1))
            Try
                SerialPort1.PortName = portName
                SerialPort1.Open()
                SerialPort1.Close()
                ListBox2.Items.Add(portName)
            Catch
            End Try
        Next

        SerialPortButtonsUpdate()
    End Sub

    ''' <summary>
    ''' Each of the 12 buttons is checked in order, so if several were checked the highest number
    ''' would win. If none is checked, Vybraný_port keeps its previous value.
    ''' </summary>
    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        RadioButton1.CheckedChanged, _
        RadioButton2.CheckedChanged, _
        RadioButton3.CheckedChanged, _
        RadioButton4.CheckedChanged, _
        RadioButton5.CheckedChanged, _
        RadioButton6.CheckedChanged, _
        RadioButton7.CheckedChanged, _
        RadioButton8.CheckedChanged, _
        RadioButton9.CheckedChanged, _
        RadioButton10.CheckedChanged, _
        RadioButton11.CheckedChanged, _
        RadioButton12.CheckedChanged
        Dim i As Integer

        For i = 1 To 12
            If Tlačítko_portu(i).Checked Then Vybraný_port = "COM" & i.ToString
        Next
    End Sub

    ''' <summary>
    ''' This fires both when a button is unchecked and when one is checked. Only the newly checked
    ''' one changes the rate. CInt throws if the button text is not a number.
    ''' </summary>
    Private Sub RadioButton_Baudrate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        RadioButton18.CheckedChanged, _
        RadioButton19.CheckedChanged, _
        RadioButton20.CheckedChanged, _
        RadioButton21.CheckedChanged, _
        RadioButton22.CheckedChanged, _
        RadioButton23.CheckedChanged, _
        RadioButton24.CheckedChanged

        ' Each button's text is its baud rate.
        If CType(sender, RadioButton).Checked Then SerialPort1.BaudRate = CInt(CType(sender, RadioButton).Text)
    End Sub
    ''' <summary>
    ''' The two-argument overload always uses the short delay.
    ''' </summary>
    Sub COM_Data_Debug(ByVal SendString As String, ByRef ReplyString As String)
        Debug.Print("-> " & SendString)
        COM_Data(SendString, ReplyString, Prodleva.Krátká)
        Debug.Print("<- " & ReplyString)
    End Sub
    Sub COM_Data_Debug(ByVal SendString As String, ByRef ReplyString As String, ByVal Delay As Prodleva)
        Debug.Print("-> " & SendString)
        COM_Data(SendString, ReplyString, Delay)
        Debug.Print("<- " & ReplyString)
    End Sub
    ''' <summary>
    ''' Unlike Data, this always uses the serial port, whatever Připojení says. That is why
    ''' Button_Test can call it before Připojení is set to COM.
    ''' </summary>
    Sub COM_Data(ByVal SendString As String, ByRef ReplyString As String, ByVal Delay As Prodleva)
        If COM_Busy = False Then
            COM_Busy = True
            ReplyString = ""

            Try
                ' If the write throws, the user control's disconnect button is clicked in code.
                ' Exit Try only leaves this block.
                SerialPort1.Write(SendString)
            Catch ex As Exception
                Debug.Print(ex.ToString)
                uc_Připojení_COM.b_Disconnect.PerformClick()
                Exit Try
            End Try

            Select Case Delay
                Case Prodleva.Krátká
                    System.Threading.Thread.Sleep(100)
                Case Prodleva.Dlouhá
                    System.Threading.Thread.Sleep(700)
            End Select

            Try
                ' ReadTo returns the text before the first # and consumes the #. If no # arrives
                ' before the port's read timeout, it throws and the catch below runs.
                ReplyString = SerialPort1.ReadTo("#")
            Catch ex As Exception
                Debug.Print(ex.ToString)
                uc_Připojení_COM.b_Disconnect.PerformClick()
                Exit Try
            End Try

        End If
        ' This is cleared even when the If above was skipped because another exchange was already
        ' running.
        COM_Busy = False
    End Sub

    Private Sub SerialPort1_ErrorReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles SerialPort1.ErrorReceived
        MsgBox(My.Resources.str_chyba_komunikace)
        Debug.Print("Chyba komunikace")
    End Sub

    ''' <summary>
    ''' Busy_Flag blocks a second run, which the DoEvents calls below would otherwise allow, for
    ''' example through a second click.
    ''' </summary>
    Private Sub Button_Autodetect_Click() Handles uc_Připojení_COM.Autodetect
        Dim iPort As Integer

        If Busy_Flag = True Then Exit Sub
        Busy_Flag = True

        Me.Cursor = Cursors.WaitCursor

        ListBox4.Items.Clear()

        If SerialPort1.IsOpen Then
            SerialPort1.Close()
            Button_Odpojit_Click()
        End If

        For iPort = 1 To 12
            If Tlačítko_portu(iPort).Enabled Then
                ' Checking the button raises RadioButton_CheckedChanged, which sets Vybraný_port.
                ' The status text and Button_Pripojit_Click then use that port.
                Tlačítko_portu(iPort).Checked = True
                tssl_Port.Text = My.Resources.str_testuji_port & Vybraný_port
                Application.DoEvents()

                Button_Pripojit_Click()
                Button_Test_Click()

                My.Application.DoEvents()

                ' Button_Test_Click appends one line to ListBox4 per attempt, so only the last
                ' line reflects this port. The list was cleared at the start so old results do not
                ' match.
                If ListBox4.Items.Count > 0 Then

                    If ListBox4.Items(ListBox4.Items.Count - 1) = My.Resources.str_snimac_ok Then
                        Debug.Print("snímač detekován " & Vybraný_port)

                        My.Application.DoEvents()
                        ' The order matters. Firmware must be read before
                        ' Button_Jednotka_tlaku_Click, which branches on its first four
                        ' characters. Sensor_Info sets Model, which that method also branches on.
                        Button_Verze_firmware_Click()
                        My.Application.DoEvents()
                        Button_Výrobní_číslo_Click()
                        My.Application.DoEvents()
                        Sensor_Info()
                        My.Application.DoEvents()
                        Button_Jednotka_tlaku_Click()
                        My.Application.DoEvents()
                        Smart_Info.Zjisti_Tvz()
                        Exit For
                    Else
                        Button_Odpojit_Click()
                        My.Application.DoEvents()
                    End If
                Else
                    Button_Odpojit_Click()
                    My.Application.DoEvents()
                End If

            End If

        Next
        ' If no port passed the test, the USB button is made available again, because each
        ' successful connect disables it.
        If Připojení = Typ_Komunikace.NIC Then tsb_USB.Enabled = True
        Me.Cursor = Cursors.Default

        Busy_Flag = False
    End Sub

    ''' <summary>
    ''' Vymazání_lišty also resets Připojení to NIC. After that, Data sends nothing until a new test
    ''' succeeds.
    ''' </summary>
    Private Sub Button_Odpojit_Click() Handles uc_Připojení_COM.Disconnect
        Try
            SerialPort1.Close()
            uc_Připojení_COM.b_Connect.Enabled = True
            Tlačítka_Disable()
            tsb_USB.Enabled = True
            Vymazání_lišty()
        Catch ex As Exception
            MsgBox(My.Resources.str_chyba_pri_zavirani_portu)
        End Try
    End Sub

    ''' <summary>
    ''' A port that fails to open shows a message box. During autodetect, each such port can raise
    ''' one.
    ''' </summary>
    Private Sub Button_Pripojit_Click() Handles uc_Připojení_COM.Connect
        Try
            SerialPort1.PortName = Vybraný_port
            SerialPort1.Open()
            uc_Připojení_COM.b_Disconnect.Enabled = True
            uc_Připojení_COM.b_Test.Enabled = True
            tssl_Port.Text = My.Resources.str_pripojeno_com & Vybraný_port
            tssl_Port.Connected = True
            tsb_USB.Enabled = False
        Catch ex As Exception
            MsgBox(My.Resources.str_chyba_pri_otevirani_portu)
        End Try
    End Sub

    ''' <summary>
    ''' The device must answer "&gt;**?" with exactly "!". The first ListBox4 line added here is
    ''' what autodetect compares. The second line also sets Připojení to NIC, so Data stops sending.
    ''' </summary>
    Private Sub Button_Test_Click() Handles uc_Připojení_COM.Test
        Dim replyData As String
        If SerialPort1.IsOpen Then
            replyData = ""
            COM_Data_Debug(">**?", replyData, Prodleva.Krátká)
            If replyData = "!" Then
                ListBox4.Items.Add(My.Resources.str_snimac_ok)

                uc_Připojení_COM.Test_OK()
                Připojení = Typ_Komunikace.COM
                Tlačítka_Enable()
            Else
                ListBox4.Items.Add(My.Resources.str_snimac_nepripojen)
                Připojení = Typ_Komunikace.NIC
            End If
        End If
    End Sub

    ''' <summary>
    ''' Data_Debug writes the reply straight into Firmware through ByRef. The status bar shows the
    ''' raw text before trimming.
    ''' </summary>
    Private Sub Button_Verze_firmware_Click() Handles uc_Připojení_USB.Firmware, uc_Připojení_COM.Firmware
        Data_Debug(">**I", Firmware)

        tssl_Info.Text_L = Firmware

        ' TrimEnd strips every trailing repeat, so "S 2.1eb" becomes "S 2.1e" and then "S 2.1". A
        ' trailing "e" followed by "b" is removed only in that order.
        Firmware = Firmware.TrimEnd("b"c)
        Firmware = Firmware.TrimEnd("e"c)

        uc_Osazení_snímače.Firmware = Firmware
    End Sub

    Private Sub Button_Reset_Click() Handles uc_Připojení_USB.Reset, uc_Připojení_COM.Reset
        Sensor_Reset()
    End Sub

    ''' <summary>
    ''' Reads the four RA registers from RA3 down to RA0 and joins their hex replies in that order.
    ''' If "FF" appears anywhere in the joined text, the text is not shown. Then one 32-position bit
    ''' string from R24 sets Model and the configuration flags, and another from R66 fills Osazeni.
    ''' </summary>
    Sub Sensor_Info()
        Dim hexData As String
        Dim replyData As String

        replyData = ""
        hexData = ""

        Data_Debug(">**RA3", replyData)
        hexData = replyData

        Data_Debug(">**RA2", replyData)
        hexData = hexData & replyData

        Data_Debug(">**RA1", replyData)
        hexData = hexData & replyData

        Data_Debug(">**RA0", replyData)
        hexData = hexData & replyData

        If Not hexData.Contains("FF") Then tssl_Info.Text_H = LanriZa.StrHextoStrChar(hexData).Trim

        Data_Debug(">**R24", replyData)
        ' The positions are character indexes, counted from 0, into the string from
        ' LanriZa.StrHextoStrBin. That string must be at least 32 characters long, or Substring
        ' throws.
        If LanriZa.StrHextoStrBin(replyData).Substring(24, 1) = "1" Then
            Model = Typ.Snímač
        Else
            Model = Typ.Zobrazovač
        End If

        ' Each flag takes one character, "0" or "1", from the R24 bit string. PID is true if
        ' either position 30 or position 31 is "1".
        Nastaveni(BoolTag.Bin) = Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(replyData).Substring(9, 1)))
        Nastaveni(BoolTag.PID) = Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(replyData).Substring(30, 1))) Or _
        Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(replyData).Substring(31, 1)))
        Nastaveni(BoolTag.Z_kalib) = Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(replyData).Substring(10, 1)))
        ' Convert.ToByte with base 2 turns the single bit character into 0 or 1.
        El_výstup_bin = Convert.ToByte(LanriZa.StrHextoStrBin(replyData).Substring(19, 1), 2)
        El_výstup_PID = Convert.ToByte(LanriZa.StrHextoStrBin(replyData).Substring(20, 1), 2)
        uc_Korekce_citlivosti.Zlom = Nastaveni(BoolTag.Z_kalib)


        Data_Debug(">**R66", replyData)
        Dim i As Byte
        ' Osazeni(0) to Osazeni(31) take R66's bits in string order, so Osazeni must have at least
        ' 32 slots.
        For i = 0 To 31
            Osazeni(i) = Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(replyData).Substring(i, 1)))
        Next

        Tlačítka_Enable()
    End Sub

    Sub Sensor_Reset()
        ' The reply to the reset command is discarded; the literal is passed ByRef as a temporary.
        Data_Debug(">**X", "")
    End Sub

    ''' <summary>
    ''' If Připojení is NIC, or any value other than COM or USB, nothing is sent and Replystring
    ''' keeps its incoming value. Callers that reuse one reply variable then see the previous reply.
    ''' </summary>
    Sub Data(ByVal Sendstring As String, ByRef Replystring As String, ByVal Delay As Prodleva)
        Select Case Připojení
            Case Typ_Komunikace.COM
                COM_Data(Sendstring, Replystring, Delay)
            Case Typ_Komunikace.USB
                USB_Data(Sendstring, Replystring, Delay)
        End Select
    End Sub

    Sub Data_Debug(ByVal SendString As String, ByRef ReplyString As String)
        Debug.Print("-> " & SendString)
        Data(SendString, ReplyString, Prodleva.Krátká)
        Debug.Print("<- " & ReplyString)
    End Sub

    Sub Data_Debug(ByVal SendString As String, ByRef ReplyString As String, ByVal Delay As Prodleva)
        Debug.Print("-> " & SendString)
        Data(SendString, ReplyString, Delay)
        Debug.Print("<- " & ReplyString)
    End Sub

    ''' <summary>
    ''' Every read below stops the method when the reply equals FFFFFFFF. Fields filled before that
    ''' stay as they are. For a Snímač, the unit name comes from R3E and R3D and the range from the
    ''' R5x registers. For a Zobrazovač, the range, label and unit come from R5C down to R54.
    ''' </summary>
    Private Sub Button_Jednotka_tlaku_Click() Handles uc_Připojení_USB.Jednotka, uc_Připojení_COM.Jednotka
        Dim replyData As String
        Dim přepočítané_K As Single
        replyData = ""
        přepočítané_K = 0.0F
        Jednotka.Reset()

        Select Case Model
            Case Typ.Snímač
                tssl_Kalib.Ikonka = My.Resources.kalib
                Data_Debug(">**R3E", replyData)
                If replyData = "FFFFFFFF" Then Exit Sub
                tssl_Jednotka.Text = LanriZa.StrHextoStrChar(replyData)
                Data_Debug(">**R3D", replyData)
                If replyData = "FFFFFFFF" Then Exit Sub

                tssl_Jednotka.Text += LanriZa.StrHextoStrChar(replyData)
                My.Application.DoEvents()

                Jednotka.název = tssl_Jednotka.Text

                ' Firmware must be at least four characters long, or Substring throws. Prefixes "S
                ' 1." to "S 6." use the first scaling path.
                Select Case Firmware.Substring(0, 4)
                    Case "S 1.", "S 2.", "S 3.", "S 4.", "S 5.", "S 6."
                        Data_Debug(">**R5B", replyData)
                        If replyData = "FFFFFFFF" Then Exit Sub
                        ' The factor is R5B divided by R3B; each register then scales R5D (high)
                        ' and R5C (low). For example, a factor of 0.5 and an R5D value of 25.25
                        ' give 12.625, which "0.##" rounds to "12.63".
                        přepočítané_K = LanriZa.CrNumStrHex2toNum(replyData)

                        Data_Debug(">**R3B", replyData)
                        If replyData = "FFFFFFFF" Then Exit Sub
                        přepočítané_K /= LanriZa.CrNumStrHex3toNum(replyData)

                        Data_Debug(">**R5D", replyData)
                        If replyData = "FFFFFFFF" Then Exit Sub
                        tssl_Kalib.Text_H = (přepočítané_K * LanriZa.CrNumStrHex2toNum(replyData)).ToString("0.##")

                        Data_Debug(">**R5C", replyData)
                        If replyData = "FFFFFFFF" Then Exit Sub
                        tssl_Kalib.Text_L = (přepočítané_K * LanriZa.CrNumStrHex2toNum(replyData)).ToString("0.##")
                    Case Else
                        ' Passing Jednotka's properties ByRef writes the R3B and R3A replies back
                        ' into them. Jednotka.k is then presumably derived from them and used in
                        ' the two range values below.
                        Data_Debug(">**R3B", Jednotka.K_hex2num)
                        Data_Debug(">**R3A", Jednotka.Q_hex2num)
                        Data_Debug(">**R5B", replyData)
                        If replyData = "FFFFFFFF" Then Exit Sub
                        Dim převod As Single = LanriZa.CrNumStrHex2toNum(replyData)
                        Data_Debug(">**R5D", replyData)
                        If replyData = "FFFFFFFF" Then Exit Sub
                        tssl_Kalib.Text_H = LanriZa.Zaokrouhlit(Jednotka.k * převod * LanriZa.CrNumStrHex2toNum(replyData))
                        Data_Debug(">**R5C", replyData)
                        If replyData = "FFFFFFFF" Then Exit Sub
                        tssl_Kalib.Text_L = LanriZa.Zaokrouhlit(Jednotka.k * převod * LanriZa.CrNumStrHex2toNum(replyData))
                End Select

            Case Typ.Zobrazovač
                tssl_Kalib.Ikonka = My.Resources.s_input
                ' The high text becomes "R5C ÷ R5D", for example "0 ÷ 250". The low text holds the
                ' label from R5A and R59.
                Data_Debug(">**R5C", replyData)
                If replyData = "FFFFFFFF" Then Exit Sub
                tssl_Kalib.Text_H = LanriZa.CrNumStrHex2toNum(replyData).ToString
                Data_Debug(">**R5D", replyData)
                If replyData = "FFFFFFFF" Then Exit Sub
                tssl_Kalib.Text_H += " ÷ " & LanriZa.CrNumStrHex2toNum(replyData).ToString

                Data_Debug(">**R5A", replyData)
                If replyData = "FFFFFFFF" Then Exit Sub
                tssl_Kalib.Text_L = LanriZa.StrHextoStrChar(replyData)
                Data_Debug(">**R59", replyData)
                If replyData = "FFFFFFFF" Then Exit Sub
                tssl_Kalib.Text_L += LanriZa.StrHextoStrChar(replyData)
                tssl_Kalib.Text_L = tssl_Kalib.Text_L.Trim

                uc_Zobrazovač.E_label = tssl_Kalib.Text_L

                My.Application.DoEvents()

                Data_Debug(">**R55", replyData)
                If replyData = "FFFFFFFF" Then Exit Sub

                tssl_Jednotka.Text = LanriZa.StrHextoStrChar(replyData)

                Data_Debug(">**R54", replyData)
                If replyData = "FFFFFFFF" Then Exit Sub

                tssl_Jednotka.Text += LanriZa.StrHextoStrChar(replyData)
                My.Application.DoEvents()

        End Select

    End Sub

    ''' <summary>
    ''' Text_M is not cleared first. If R12 returns FFFFFFFF, the R11 part is appended to whatever
    ''' Text_M already held.
    ''' </summary>
    Private Sub Button_Výrobní_číslo_Click() Handles uc_Připojení_USB.Výrobní_číslo, uc_Připojení_COM.Výrobní_číslo
        Dim replyData As String
        replyData = ""
        Data_Debug(">**R12", replyData)
        If replyData <> "FFFFFFFF" Then tssl_Info.Text_M = LanriZa.StrHextoStrChar(replyData)
        Data_Debug(">**R11", replyData)
        If replyData <> "FFFFFFFF" Then tssl_Info.Text_M += LanriZa.StrHextoStrChar(replyData)
    End Sub

    ''' <summary>
    ''' Resets every status bar field the connect and read methods fill, and sets Připojení to NIC.
    ''' </summary>
    Sub Vymazání_lišty()
        tssl_Port.Text = My.Resources.str_nepripojeno
        tssl_Port.Connected = False
        tssl_Info.Text_H = ""
        tssl_Info.Text_M = ""
        tssl_Info.Text_L = ""
        tssl_Jednotka.Text = ""
        tssl_Kalib.Text_H = ""
        tssl_Kalib.Text_L = ""
        Připojení = Typ_Komunikace.NIC
    End Sub

    ''' <summary>
    ''' A green midline is drawn at y = 100. A second line at y = 200 × Text_H / Rozsah marks the
    ''' high limit. For example, Text_H 10 and Text_L −10 give Rozsah 20 and y = 100. An empty or
    ''' non-numeric Text_H makes Convert throw, and only the midline is redrawn.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        e.Graphics.Clear(Color.LightYellow)
        e.Graphics.DrawLine(Pens.Green, 1, 100, 299, 100)
        Try
            e.Graphics.DrawLine(Pens.Green, 1, 200 * Convert.ToSingle(tssl_Kalib.Text_H) / Rozsah, 299, 200 * Convert.ToSingle(tssl_Kalib.Text_H) / Rozsah)
        Catch ex As Exception
            e.Graphics.DrawLine(Pens.Green, 1, 100, 299, 100)
        End Try
        ' aPoint holds the pressure trace drawn over the background.
        e.Graphics.DrawLines(Pens.Chocolate, aPoint)
    End Sub

    Private Sub PictureBox2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint
        e.Graphics.Clear(Color.LightBlue)

        ' Rozsah is set here, so PictureBox1 scales with the value from the most recent paint of
        ' this box. "0" is printed only for a symmetric range, where H + L = 0. Otherwise the
        ' default scale runs from −100 to 100 with Rozsah 200.
        If Not tssl_Kalib.Text_H = "" And Model = Typ.Snímač Then
            If Convert.ToSingle(tssl_Kalib.Text_H) + Convert.ToSingle(tssl_Kalib.Text_L) = 0 Then
                e.Graphics.DrawString("   0", aFont, Brushes.Black, 5, 100)
            End If
            e.Graphics.DrawString(tssl_Kalib.Text_H, aFont, Brushes.Black, 5, 0)
            e.Graphics.DrawString(tssl_Kalib.Text_L, aFont, Brushes.Black, 5, 200)
            ' For example, H = 2.5 and L = −2.5 give Rozsah = 5.
            Rozsah = Math.Abs(System.Convert.ToSingle(tssl_Kalib.Text_H) - System.Convert.ToSingle(tssl_Kalib.Text_L))
        Else
            e.Graphics.DrawString("   0", aFont, Brushes.Black, 5, 100)
            e.Graphics.DrawString(" 100", aFont, Brushes.Black, 5, 0)
            e.Graphics.DrawString("-100", aFont, Brushes.Black, 5, 200)
            Rozsah = 200
        End If
        ' The strip on the right is repainted before the current pressure is written beside the
        ' trace, at the height of aPoint(300). This needs aPoint to have at least 301 points.
        e.Graphics.FillRectangle(Brushes.LightBlue, 345, 1, 50, 211)
        e.Graphics.DrawString(Tlak.ToString("0.00"), aFont, Brushes.Black, 345, aPoint(300).Y)
    End Sub

    ''' <summary>
    ''' A pending zero request is sent before the measurement, so the reading from the same tick
    ''' already follows it.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If Zero_flag = True Then Vynuluj_tlak()
        Pošli_dotaz_na_tlak()
    End Sub

    Private Sub Pošli_dotaz_na_tlak()
        Dim replyData As String
        replyData = ""
        Data_Debug(">**M", replyData)
        Graf_připiš_tlak(replyData)
    End Sub

    ''' <summary>
    ''' If &gt;**Z is not answered with "!", &gt;**N is sent as well. Zero_flag is cleared in either
    ''' case, so the request is not repeated on the next tick.
    ''' </summary>
    Private Sub Vynuluj_tlak()
        Dim replyData As String
        replyData = ""
        Data_Debug(">**Z", replyData)
        If replyData <> "!" Then Data_Debug(">**N", replyData)
        Zero_flag = False
    End Sub

    ''' <summary>
    ''' The control's Decimal value is converted to the timer's integer interval in milliseconds.
    ''' Timer.Interval rejects values below 1.
    ''' </summary>
    Private Sub ts_nud_Interval_ValueChanged() Handles ts_nud_Interval.ValueChanged
        Timer2.Interval = ts_nud_Interval.Value
    End Sub
End Class
