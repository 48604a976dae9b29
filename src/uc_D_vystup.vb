''' <summary>
''' A user control that keeps an output configuration as a 40-character hex string in Konfigurace
''' and shows it in radio buttons, numeric boxes and combo boxes. The Nastavení setter parses a
''' string into those controls, and the getter rebuilds the string from them. One handler reacts to
''' any control change: it toggles the group boxes, patches characters 14–15 of Konfigurace and
''' raises Zmena. The getter copies characters 10–15, and on some firmware branches 0–7, from the
''' stored string, so those parts survive only if Set has loaded them first.
''' </summary>
Public Class uc_D_výstup

#Region "PUBLIC EVENTS"
    ''' <summary>
    '''     Událost vyvolaná při změně uživatelem ovlivňovaného parametru
    ''' </summary>
    Public Event Zmena()

#End Region

#Region "PRIVATE PROPERTIES"
    ''' <summary>
    ''' Holds the most recent string passed to Set or built by Get. The all-F default is the same
    ''' value the setter ignores, so a fresh control keeps this value until a real configuration
    ''' arrives.
    ''' </summary>
    Private Konfigurace As String = "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
#End Region

#Region "PUBLIC PROPERTIES"
    ''' <summary>
    '''     Trvale uložitelná nastavení
    ''' </summary>
    ''' <remarks>
    ''' Formát nastavení je řetězec 40 hexa znaků
    '''		1..8    Číslo konfigurace
    '''		9..16   Digitální výstup
    '''	    17..24  ADVANTECH
    '''     25..32  Adresa
    '''     33..40  MODBUS
    ''' </remarks>
    Public Property Nastavení() As String
        Get

            Dim strAN_1 As String = ""
            ' Stays "FFFFFFFF" only when none of the three output-type radio buttons is checked.
            Dim Konfig_DOUT_string As String = "FFFFFFFF"
            ' These initial values, and the one for Konfig_Modbus, are always replaced before use.
            Dim Konfig_Advantech As String = "00040600"
            Dim Konfig_Modbus As String = "01FF0600"

            Dim temp_string As String = ""

            ' Or and And do not short-circuit, so every Firmware_Od_Verze call runs, and an
            ' exception from any of them lands in the Catch.
            Try

                'Zjistí jestli je verze firmware 9.02 a novější, 8.09 až 8.xx nebo 7.14 až 7.xx
                If LanriZa.Firmware_Od_Verze("S 9.02") Or
                   (LanriZa.Firmware_Od_Verze("S 8.09") And Not LanriZa.Firmware_Od_Verze("S 9.00")) Or  'pro verzi 8.xx
                   (LanriZa.Firmware_Od_Verze("S 7.14") And Not LanriZa.Firmware_Od_Verze("S 8.00")) Then 'pro verzi 7.xx

                    'prvních osm znaků zůstává beze změny
                    strAN_1 = Konfigurace.Substring(0, 8)
                Else
                    'starší verze firmware mají adresu uloženou na 5. a 6. znaku
                    strAN_1 = Konfigurace.Substring(0, 4) + Convert.ToString(Convert.ToUInt16(nud_Adresa.Value), 16).PadLeft(2, "0"c) + Konfigurace.Substring(6, 2)
                End If

            Catch ex As Exception
                ' On failure the first eight characters are kept unchanged, the same result as the
                ' first firmware branch.
                strAN_1 = Konfigurace.Substring(0, 8)
            End Try

            'vloží D_out on/off
            'digitální výstup
            temp_string = LanriZa.StrHextoStrBin(strAN_1)
            ' Replaces the character at zero-based position 9 with the on/off state of rb_dig_on.
            ' Positions 0–8, the new one and 22 more give 9 + 1 + 22 = 32 characters, so the
            ' binary form of strAN_1 must have at least 32 characters.
            temp_string = temp_string.Substring(0, 9) & LanriZa.BooltoStr(rb_dig_on.Checked) & temp_string.Substring(10, 22)
            strAN_1 = LanriZa.StrBintoStrHex(temp_string)

            'ADVANATECH
            Konfig_Advantech = Convert.ToString(Convert.ToByte(nud_Adresa_ADAM.Value), 16).PadLeft(2, "0"c)
            ' Any unmatched text gives "04", which the setter shows as "±9999.9".
            Select Case cb_Formát_ADAM.Text
                Case "±9.9999"
                    Konfig_Advantech &= "01"
                Case "±99.999"
                    Konfig_Advantech &= "02"
                Case "±999.99"
                    Konfig_Advantech &= "03"
                Case Else
                    Konfig_Advantech &= "04"
            End Select
            ' Baud codes run from 03 (1200) to 08 (38400), and unknown text falls back to 06, the
            ' same code as 9600. For example, ADAM address 1, format "±99.999", 9600 baud and
            ' checksum on build "01020640".
            Select Case cb_Baudrate_ADAM.Text
                Case "1200"
                    Konfig_Advantech &= "03"
                Case "2400"
                    Konfig_Advantech &= "04"
                Case "4800"
                    Konfig_Advantech &= "05"
                Case "9600"
                    Konfig_Advantech &= "06"
                Case "19200"
                    Konfig_Advantech &= "07"
                Case "38400"
                    Konfig_Advantech &= "08"
                Case Else
                    Konfig_Advantech &= "06"
            End Select

            ' The setter treats only "40" as checksum on, so these two codes round-trip.
            If rb_checksum_off.Checked = True Then
                Konfig_Advantech &= "00"
            Else
                Konfig_Advantech &= "40"
            End If

            'konfigurace datových výstupů
            Select Case True

                ' Characters 10–15 are carried over from the stored string. For example, stored
                ' "…0104AB1204…" with output 1 selected gives "00AB1204".
                Case rb_dig_vystup_1.Checked
                    Konfig_DOUT_string = "00" & Konfigurace.Substring(10, 6)

                ' Outputs 2 and 3 keep characters 10–13 but always force characters 14–15 to "04",
                ' overriding the "00" the handler writes there.
                Case rb_dig_vystup_2.Checked
                    Konfig_DOUT_string = "01" & Konfigurace.Substring(10, 4) & "04"

                Case rb_dig_vystup_3.Checked
                    Konfig_DOUT_string = "02" & Konfigurace.Substring(10, 4) & "04"

            End Select

            'MODBUS
            Konfig_Modbus = Convert.ToString(Convert.ToByte(nud_Adresa_MODBUS.Value), 16).PadLeft(2, "0"c) & "FF"
            ' Uses the same baud code table as the ADVANTECH field; characters 34–35 are always
            ' "FF".
            Select Case cb_Baudrate_MODBUS.Text
                Case "1200"
                    Konfig_Modbus &= "03"
                Case "2400"
                    Konfig_Modbus &= "04"
                Case "4800"
                    Konfig_Modbus &= "05"
                Case "9600"
                    Konfig_Modbus &= "06"
                Case "19200"
                    Konfig_Modbus &= "07"
                Case "38400"
                    Konfig_Modbus &= "08"
                Case Else
                    Konfig_Modbus &= "06"
            End Select

            ' Maps the parity index directly to its code. Any other index, including -1 when
            ' nothing is selected, gives "00".
            Select Case cb_Parity_MODBUS.SelectedIndex
                Case 0
                    Konfig_Modbus &= "00"
                Case 1
                    Konfig_Modbus &= "01"
                Case 2
                    Konfig_Modbus &= "02"
                Case Else
                    Konfig_Modbus &= "00"
            End Select

            'Získá konfigurační řetezec pro aktuální nastavení
            Konfigurace = strAN_1 & Konfig_DOUT_string & Konfig_Advantech & Convert.ToString(Convert.ToUInt16(nud_Adresa.Value), 16).PadLeft(2, "0"c).ToUpper & "FFFFFF" & Konfig_Modbus

            ' The field is overwritten before returning, so every read of Nastavení also updates
            ' Konfigurace. The layout is 8 + 8 + 8 + 2 + 6 + 8 = 40 characters, with the main
            ' address uppercased at characters 24–25.
            Return Konfigurace

        End Get
        Set(ByVal value As String)

            'Načte parametry z konfigurační řetezce
            If value <> "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF" Then

                'zkopíruje konfigurační řetezec do parametrů
                Konfigurace = value

                'pokud je již komponenta vytvořena
                If Me.Created Then

                    'Zjistí verzi firmwaru
                    Try

                        'Zjistí jestli je verze firmware 9.02 a novější, 8.09 až 8.xx nebo 7.14 až 7.xx
                        If LanriZa.Firmware_Od_Verze("S 9.02") Or
                           (LanriZa.Firmware_Od_Verze("S 8.09") And Not LanriZa.Firmware_Od_Verze("S 9.00")) Or  'pro verzi 8.xx
                           (LanriZa.Firmware_Od_Verze("S 7.14") And Not LanriZa.Firmware_Od_Verze("S 8.00")) Then 'pro verzi 7.xx

                            'adresa uložena na 25. a 26. znaku
                            nud_Adresa.Value = Convert.ToByte(Konfigurace.Substring(24, 2), 16)
                        Else
                            'starší verze firmware mají adresu uloženou na 5. a 6. znaku
                            nud_Adresa.Value = Convert.ToByte(Konfigurace.Substring(4, 2), 16)
                        End If

                    Catch ex As Exception
                        ' If the firmware query fails, the address is read from characters 24–25,
                        ' the layout the getter writes.
                        nud_Adresa.Value = Convert.ToByte(Konfigurace.Substring(24, 2), 16)
                    End Try

                Else
                    ' Before the control is created, firmware is not queried and characters 24–25
                    ' are used.
                    nud_Adresa.Value = Convert.ToByte(Konfigurace.Substring(24, 2), 16)
                End If

                'Vyčte hodnoty 
                Dim CDigIN, CDOUT_ON As Boolean

                'D_out on/off
                CDigIN = Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(Konfigurace).Substring(9, 1)))

                'digitální výstup
                CDOUT_ON = Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(Konfigurace).Substring(30, 1))) Or
                           Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(Konfigurace).Substring(31, 1)))

                'D_out_ON lze měnit pouze pokud je D_out nastaven
                rb_dig_on.Enabled = CDOUT_ON
                ' Bit 9 is the same position the getter writes. rb_dig_on is enabled only when bit
                ' 30 or bit 31 of the binary form is 1.
                rb_dig_on.Checked = CDigIN
                rb_dig_off.Checked = Not CDigIN

                'ADVANTECH
                nud_Adresa_ADAM.Value = Convert.ToByte(Konfigurace.Substring(16, 2), 16)
                ' value and Konfigurace hold the same string here. An unknown format code displays
                ' as "±9999.9", which the getter turns back into "04".
                Select Case value.Substring(18, 2)
                    Case "01"
                        cb_Formát_ADAM.Text = "±9.9999"
                    Case "02"
                        cb_Formát_ADAM.Text = "±99.999"
                    Case "03"
                        cb_Formát_ADAM.Text = "±999.99"
                    Case Else
                        cb_Formát_ADAM.Text = "±9999.9"
                End Select
                ' This is the inverse of the getter's baud table; unknown codes show 9600.
                Select Case value.Substring(20, 2)
                    Case "03"
                        cb_Baudrate_ADAM.Text = "1200"
                    Case "04"
                        cb_Baudrate_ADAM.Text = "2400"
                    Case "05"
                        cb_Baudrate_ADAM.Text = "4800"
                    Case "06"
                        cb_Baudrate_ADAM.Text = "9600"
                    Case "07"
                        cb_Baudrate_ADAM.Text = "19200"
                    Case "08"
                        cb_Baudrate_ADAM.Text = "38400"
                    Case Else
                        cb_Baudrate_ADAM.Text = "9600"
                End Select

                ' Only "40" selects checksum on; any other code, including "00", selects off.
                Select Case value.Substring(22, 2)
                    Case "40"
                        rb_checksum_on.Checked = True
                    Case Else
                        rb_checksum_off.Checked = True
                End Select

                'typ digitálního výstupu
                Select Case value.Substring(8, 2)
                    ' Setting Checked can fire D_výstup_CheckedChanged, which sets visibility and
                    ' raises Zmena. The explicit visibility lines that follow then take effect
                    ' afterwards.
                    Case "00"
                        rb_dig_vystup_1.Checked = True
                        gb_Addr.Visible = True
                        gb_Advantech.Visible = False
                        gb_Modbus.Visible = False
                    Case "01"
                        rb_dig_vystup_2.Checked = True
                        gb_Addr.Visible = False
                        gb_Advantech.Visible = True
                        gb_Modbus.Visible = False
                    Case "02"
                        rb_dig_vystup_3.Checked = True
                        gb_Addr.Visible = False
                        gb_Advantech.Visible = False
                        gb_Modbus.Visible = True
                    Case Else
                        ' An unknown type code checks output 1 but hides all three group boxes.
                        ' Any later control change that reaches the handler recomputes visibility
                        ' from the radio buttons and shows gb_Addr again.
                        rb_dig_vystup_1.Checked = True
                        gb_Addr.Visible = False
                        gb_Advantech.Visible = False
                        gb_Modbus.Visible = False
                End Select

                ' Output 3 can only be chosen when Firmware_Od_Verze("S 9.04") returns True. This
                ' is evaluated on every non-sentinel Set.
                rb_dig_vystup_3.Enabled = LanriZa.Firmware_Od_Verze("S 9.04")

                'MODBUS
                nud_Adresa_MODBUS.Value = Convert.ToByte(Konfigurace.Substring(32, 2), 16)
                ' Characters 34–35 are skipped; the getter always writes "FF" there.
                Select Case value.Substring(36, 2)
                    Case "03"
                        cb_Baudrate_MODBUS.Text = "1200"
                    Case "04"
                        cb_Baudrate_MODBUS.Text = "2400"
                    Case "05"
                        cb_Baudrate_MODBUS.Text = "4800"
                    Case "06"
                        cb_Baudrate_MODBUS.Text = "9600"
                    Case "07"
                        cb_Baudrate_MODBUS.Text = "19200"
                    Case "08"
                        cb_Baudrate_MODBUS.Text = "38400"
                    Case Else
                        cb_Baudrate_MODBUS.Text = "9600"
                End Select

                ' Codes 01 and 02 index Items(1) and Items(2), so the parity combo needs at least
                ' three items.
                Select Case value.Substring(38, 2)
                    Case "00"
                        cb_Parity_MODBUS.SelectedIndex = 0
                        cb_Parity_MODBUS.Text = cb_Parity_MODBUS.Items(0)
                    Case "01"
                        cb_Parity_MODBUS.SelectedIndex = 1
                        cb_Parity_MODBUS.Text = cb_Parity_MODBUS.Items(1)
                    Case "02"
                        cb_Parity_MODBUS.SelectedIndex = 2
                        cb_Parity_MODBUS.Text = cb_Parity_MODBUS.Items(2)
                    Case Else
                        cb_Parity_MODBUS.SelectedIndex = 0
                        cb_Parity_MODBUS.Text = cb_Parity_MODBUS.Items(0)
                End Select

            End If
        End Set
    End Property

#End Region

#Region "PRIVATE EVENTS HANDLERS"

    ''' <summary>
    ''' Runs for user edits and for the programmatic assignments made in the Nastavení setter, so
    ''' loading a configuration can raise Zmena several times. rb_checksum_off is not among the
    ''' handled events.
    ''' </summary>
    Private Sub D_výstup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_dig_vystup_2.CheckedChanged, rb_dig_vystup_3.CheckedChanged, rb_dig_vystup_1.CheckedChanged,
                                                                                                    rb_dig_on.CheckedChanged, rb_dig_off.CheckedChanged,
                                                                                                    rb_checksum_on.CheckedChanged,
                                                                                                    nud_Adresa.ValueChanged, nud_Adresa_ADAM.ValueChanged, nud_Adresa_MODBUS.ValueChanged,
                                                                                                    cb_Baudrate_ADAM.TextChanged, cb_Formát_ADAM.TextChanged, cb_Baudrate_MODBUS.TextChanged, cb_Parity_MODBUS.TextChanged

        'přepínání výstupů
        gb_Modbus.Visible = rb_dig_vystup_3.Checked
        ' Exactly one of the three group boxes is visible when exactly one output-type button is
        ' checked.
        gb_Advantech.Visible = rb_dig_vystup_2.Checked
        gb_Addr.Visible = rb_dig_vystup_1.Checked

        'Ve firmware výstupy fungují přímo (ne obráceně jako v manuálu - má to za následek záměnu třetího pole v konfiguraci)
        'POZŮSTATEK STARÉ KONFIGURACE
        If sender.Equals(rb_dig_vystup_2) Then
            ' Fires whenever rb_dig_vystup_2 changes, whether it is checked or unchecked. For
            ' example, switching from output 2 to output 1 leaves "00" at characters 14–15, which
            ' the getter then copies into the output field for output 1.
            Konfigurace = Konfigurace.Remove(14, 2).Insert(14, "00")
        End If

        'událost vyvolaná při změně uživatelem ovlivňovaného parametru
        RaiseEvent Zmena()

    End Sub

#End Region

End Class
