' Runs the configuration form's startup and its USB link to the device through the FT_ driver
' calls. Loading restores saved settings, fills the point and port-button arrays, checks for the
' driver DLL, sets the icon size and decimal separator, and starts in the disconnected state.
' Connecting lists devices into dgv_USB, picks a row, then opens and configures the device. Only
' the later test, when the device answers "!", sets Připojení to USB and enables the buttons.
' FT_Handle, FT_Status, DeviceCount and Připojení are shared between these handlers, so autodetect
' must call connect before test.
Imports System.Globalization 'pro kontrolu zda je tečka/čárka

Partial Public Class Form_S_Config
    Inherits System.Windows.Forms.Form

    Private Sub Form_S_Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Int32 = 0

        ' Reloads stored settings first, so the ButtonSize and Decimal_point branches below read
        ' the persisted values rather than any in-memory changes.
        My.Settings.Reload()

        ' Fills 301 points, indexes 0 to 300, as a flat line with Y = 100 and X = i. aPoint needs
        ' at least 301 elements.
        For i = 0 To 300
            aPoint(i).X = i
            aPoint(i).Y = 100
        Next i

        ' Slot 0 is left unset, so port buttons are addressed 1 to 12.
        Tlačítko_portu(1) = RadioButton1
        Tlačítko_portu(2) = RadioButton2
        Tlačítko_portu(3) = RadioButton3
        Tlačítko_portu(4) = RadioButton4
        Tlačítko_portu(5) = RadioButton5
        Tlačítko_portu(6) = RadioButton6
        Tlačítko_portu(7) = RadioButton7
        Tlačítko_portu(8) = RadioButton8
        Tlačítko_portu(9) = RadioButton9
        Tlačítko_portu(10) = RadioButton10
        Tlačítko_portu(11) = RadioButton11
        Tlačítko_portu(12) = RadioButton12

        Try
            ' Only checks that the DLL file is in the system directory. If the check itself
            ' throws, the error text is shown and USB stays disabled.
            If System.IO.File.Exists(Environment.SystemDirectory & "\FTD2XX.DLL") Then
                Label_stav_knihovny.Text = My.Resources.str_lib_ok
                uc_Připojení_USB.Enabled = True
            Else
                Label_stav_knihovny.Text = My.Resources.str_lib_no
                uc_Připojení_USB.Enabled = False
            End If
        Catch
            Label_stav_knihovny.Text = My.Resources.str_lib_err
            uc_Připojení_USB.Enabled = False
        End Try

        Try
            Me.Text = "S Config - 3.27"
        Catch
        End Try

        Jednotka.Reset()

        ' Size compares by width and height. A saved size other than 16, 24 or 32 square leaves
        ' every icon menu item unchecked, but the resize still runs.
        Select Case My.Settings.ButtonSize
            Case New System.Drawing.Size(16, 16)
                tsmi_ico_16.Checked = True
            Case New System.Drawing.Size(24, 24)
                tsmi_ico_24.Checked = True
            Case New System.Drawing.Size(32, 32)
                tsmi_ico_32.Checked = True
        End Select
        Tlačítka_Resize()

        ' Any other stored value leaves both the menu and Desetinný_oddělovač untouched.
        Select Case My.Settings.Decimal_point
            Case "Auto", "" ' Mono saves an untouched string default as ""
                tsmi_do_auto.Checked = True
                Desetinný_oddělovač = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
            Case "Tečka"
                tsmi_do_tečka.Checked = True
                Desetinný_oddělovač = "."
            Case "Čárka"
                tsmi_do_čárka.Checked = True
                Desetinný_oddělovač = ","
        End Select

        ' The form starts in the disconnected state; a connection enables the buttons.
        Tlačítka_Disable()

        ' Runs last, after the controls and settings above are in place.
        Timer_Startup.Start()

    End Sub

    ''' <summary>
    ''' Test sets Připojení from the device's reply, so it must follow connect. On success the
    ''' serial number, firmware, sensor data and pressure unit are read in turn. DoEvents lets the
    ''' form repaint between these reads. On failure the handle is closed and the form is reset.
    ''' </summary>
    Private Sub Button_USB_Autodetect_Click() Handles uc_Připojení_USB.Autodetect

        Cursor = Cursors.WaitCursor

        Button_USB_Připojit_Click()
        Button_USB_Test_Click()

        If Připojení = Typ_Komunikace.USB Then

            Button_Výrobní_číslo_Click()
            My.Application.DoEvents()

            Button_Verze_firmware_Click()
            My.Application.DoEvents()

            Sensor_Info()
            My.Application.DoEvents()

            Button_Jednotka_tlaku_Click()
            My.Application.DoEvents()

            Smart_Info.Zjisti_Tvz()

        Else
            Button_USB_Odpojit_Click()
        End If

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Rebuilds the device grid. Column 0 is a check mark, column 1 the serial number and column 2
    ''' the description. A row is unchecked if either string fails to read.
    ''' </summary>
    Sub USB_seznam()

        dgv_USB.SelectAll()
        dgv_USB.ClearSelection()

        ' A failed count exits with the grid as it was before.
        FT_Status = FT_GetNumberOfDevices(DeviceCount, Chr(0), &H80000000)
        If FT_Status <> FT_OK Then
            Exit Sub
        Else
            TextBox_USB_Number_Devices.Text = DeviceCount.ToString
        End If

        ' With no devices the grid keeps any rows from an earlier listing, and DeviceCount stays 0
        ' for the caller's loops.
        If DeviceCount < 1 Then
            Label_stav_přípravku.Text = My.Resources.str_CressProg_missing
            Exit Sub
        End If

        ' Columns first: Mono adds no cells to rows that exist before the columns.
        dgv_USB.ColumnCount = 3
        dgv_USB.RowCount = DeviceCount

        For i = 0 To (DeviceCount - 1)

            dgv_USB.Item(0, i).Value = True

            ' The description gets a 64-character buffer and the serial number a 16-character one.
            ' The text before the first Chr(0) is kept.
            TempDevString = Space(64)
            FT_Status = FT_GetDeviceString(i, TempDevString, &H40000002)
            If FT_Status = FT_OK Then
                ' This assumes the driver wrote a Chr(0) terminator into the buffer; the text
                ' before it is kept, so "QuareLin" plus Chr(0) and padding gives "QuareLin".
                FT_Description = Strings.Left(TempDevString, InStr(1, TempDevString, Chr(0)) - 1)
                dgv_USB.Item(2, i).Value = FT_Description
            Else
                dgv_USB.Item(0, i).Value = False
            End If

            TempDevString = Space(16)
            FT_Status = FT_GetDeviceString(i, TempDevString, &H40000001)
            If FT_Status = FT_OK Then
                FT_Serial_Number = Strings.Left(TempDevString, InStr(1, TempDevString, Chr(0)) - 1)
                dgv_USB.Item(1, i).Value = FT_Serial_Number
            Else
                dgv_USB.Item(0, i).Value = False
            End If

        Next i

    End Sub

    ''' <summary>
    ''' Lists devices, chooses one row, then opens it and configures it. Any failing step exits,
    ''' leaving Připojení unchanged.
    ''' </summary>
    Private Sub Button_USB_Připojit_Click() Handles uc_Připojení_USB.Connect

        Dim DeviceIndex As Int32

        Try

            USB_seznam()

            'vezme první zatrženou řádku
            For i = 0 To (DeviceCount - 1)
                ' Checked rows only. With one checked row at index 2, DeviceIndex becomes 2 unless
                ' a later loop finds a preferred description.
                If dgv_USB.Item(0, i).Value = True Then
                    DeviceIndex = i
                    Exit For
                End If
            Next i

            'vezme první co obsahuje v popisu tento text
            For i = 0 To (DeviceCount - 1)
                If dgv_USB.Item(0, i).Value = True And dgv_USB.Item(2, i).Value = "Evnoren Pressure Sensor" Then
                    DeviceIndex = i
                    Exit For
                End If
            Next i

            'vezme první co obsahuje v popisu tento text
            For i = 0 To (DeviceCount - 1)
                ' The three loops run in order and each later match overrides the earlier one, so
                ' a checked "QuareLin" row wins over a checked "Evnoren Pressure Sensor" row,
                ' which wins over the first checked row. If no row is checked, DeviceIndex stays
                ' 0.
                If dgv_USB.Item(0, i).Value = True And dgv_USB.Item(2, i).Value = "QuareLin" Then
                    DeviceIndex = i
                    Exit For
                End If
            Next i

            'Device info
            TempDevString = Space(64)
            ' The description is read again for the chosen index rather than taken from the grid.
            ' A failure stops before any open is attempted.
            FT_Status = FT_GetDeviceString(DeviceIndex, TempDevString, &H40000002)
            If FT_Status <> FT_OK Then
                Label_stav_přípravku.Text = My.Resources.str_Comm_device_missing
                Exit Sub
            End If
            FT_Description = Strings.Left(TempDevString, InStr(1, TempDevString, Chr(0)) - 1)
            TextBox_USB_Description.Text = FT_Description
            ' The serial number comes from grid column 1, filled by USB_seznam.
            TextBox_USB_Serial_Number.Text = dgv_USB.Item(1, DeviceIndex).Value

            ' Only the label depends on the description. Any device that opens is configured the
            ' same way.
            Select Case FT_Description
                Case "QuareLin"
                    Label_stav_přípravku.Text = My.Resources.str_CressProg_ok
                Case "Evnoren Pressure Sensor"
                    Label_stav_přípravku.Text = My.Resources.str_Smart_ok
                Case Else
                    Label_stav_přípravku.Text = My.Resources.str_CressProg_missing
            End Select

            'open and initialise
            FT_Status = FT_OpenByDescription(FT_Description, 2, FT_Handle)
            If FT_Status <> FT_OK Then
                MsgBox("Failed to open device.")
                Exit Sub
            End If

            ' A failed setup step closes the opened device again.
            FT_Status = FT_ResetDevice(FT_Handle)
            If FT_Status <> FT_OK Then
                FT_Close(FT_Handle)
                Exit Sub
            End If

            ' Purges both the receive and transmit buffers before the line settings are applied.
            FT_Status = FT_Purge(FT_Handle, 3)
            If FT_Status <> FT_OK Then
                FT_Close(FT_Handle)
                Exit Sub
            End If

            ' 9600 baud with 8 data bits, one stop bit and no parity, and no flow control below.
            ' The device must use the same settings.
            FT_Status = FT_SetBaudRate(FT_Handle, 9600)
            If FT_Status <> FT_OK Then
                FT_Close(FT_Handle)
                Exit Sub
            End If

            FT_Status = FT_SetDataCharacteristics(FT_Handle, 8, 0, 0)
            If FT_Status <> FT_OK Then
                FT_Close(FT_Handle)
                Exit Sub
            End If

            FT_Status = FT_SetFlowControl(FT_Handle, 0, 0, 0)
            If FT_Status <> FT_OK Then
                FT_Close(FT_Handle)
                Exit Sub
            End If

            ' Enables test and disconnect and locks the port settings button. The other buttons
            ' stay disabled until the test succeeds.
            uc_Připojení_USB.b_Test.Enabled = True
            uc_Připojení_USB.b_Disconnect.Enabled = True
            tsb_Nastavení_Portu.Enabled = False
            tssl_Port.Text = My.Resources.str_pripojeno_usb
            tssl_Port.Connected = True


        Catch ex As Exception
            ' Any exception is shown as its full text, and the connection is left as far as it
            ' got.
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub Button_USB_Odpojit_Click() Handles uc_Připojení_USB.Disconnect

        ' The close status is ignored. The form is reset whether or not a device was open.
        FT_Status = FT_Close(FT_Handle)

        Label_stav_snímače.Text = My.Resources.str_snimac_nepripojen
        TextBox_USB_Description.Text = ""
        TextBox_USB_Number_Devices.Text = ""
        TextBox_USB_Serial_Number.Clear()

        tsb_Nastavení_Portu.Enabled = True

        Vymazání_lišty()
        Tlačítka_Disable()

    End Sub

    ''' <summary>
    ''' Sends the probe "&gt;**?" with the short delay. Only an exact "!" reply sets USB mode and
    ''' enables the buttons. Anything else, including an empty reply, sets NIC.
    ''' </summary>
    Private Sub Button_USB_Test_Click() Handles uc_Připojení_USB.Test

        Dim ReplyChar As String = ""

        USB_Data_Debug(">**?", ReplyChar, Prodleva.Krátká)

        If ReplyChar = "!" Then
            Label_stav_snímače.Text = My.Resources.str_snimac_ok
            uc_Připojení_USB.Test_OK()
            Připojení = Typ_Komunikace.USB
            Tlačítka_Enable()
        Else
            Label_stav_snímače.Text = My.Resources.str_snimac_nepripojen
            Připojení = Typ_Komunikace.NIC
        End If

    End Sub

    ''' <summary>
    ''' Wraps USB_Data and writes the sent and received strings to the debug output. ReplyString is
    ''' filled by USB_Data before the second print.
    ''' </summary>
    Sub USB_Data_Debug(ByVal SendString As String, ByRef ReplyString As String, ByVal Delay As Prodleva)
        Diagnostics.Debug.Print("-> " & SendString)
        USB_Data(SendString, ReplyString, Delay)
        Diagnostics.Debug.Print("<- " & ReplyString)
    End Sub

End Class
