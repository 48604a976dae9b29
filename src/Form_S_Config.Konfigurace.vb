' Loads and saves device settings by sending Data_Debug commands: ">**R" plus a register to read,
' and ">**W" plus a register and data to write, with the reply arriving in the second argument.
' Each load raises Probíhá_čtení_konfigurace, joins the replies into a settings control's
' Nastavení string and lowers the flag again. Each save cuts that string back, mostly into
' 8-character slices, in the same register order and stops at the first reply other than "!".
' tssl_Port.Maximum is set per routine and stepped before each device call. The rest handles
' shortcuts, menu choices kept in My.Settings, helper structures and enums, and a startup timer.
Partial Public Class Form_S_Config
    Inherits System.Windows.Forms.Form

#Region "Digitální výstup"

    ''' <summary>
    ''' The progress maximum of 5 matches the five reads, with one PerformStep before each.
    ''' </summary>
    Public Sub Konfig_Load_Digitální_výstup()
        ' Raised for the whole read and lowered at the end; nothing lowers it if a Data_Debug call
        ' throws in between.
        Probíhá_čtení_konfigurace = True

        Dim Konfig_Reg6E As String = ""
        Dim Konfig_Reg6F As String = ""
        Dim Konfig_Reg70 As String = ""
        Dim Konfig_Reg71 As String = ""

        tssl_Port.Maximum = 5

        tssl_Port.PerformStep()
        ' R24 goes straight into the shared Konfigurace variable, so besides feeding the control
        ' it replaces that value.
        Data_Debug(">**R24", Konfigurace)
        tssl_Port.PerformStep()
        Data_Debug(">**R6E", Konfig_Reg6E)
        tssl_Port.PerformStep()
        Data_Debug(">**R6F", Konfig_Reg6F)
        tssl_Port.PerformStep()
        Data_Debug(">**R70", Konfig_Reg70)
        tssl_Port.PerformStep()
        Data_Debug(">**R71", Konfig_Reg71)

        ' The layout is R24, 6E, 6F, 70, 71 with 8 hex digits each (40 characters).
        ' Konfig_Save_Digitální_výstup cuts it back at offsets 0, 8, 16, 24 and 32, so the order
        ' must match.
        Me.uc_D_výstup.Nastavení = Konfigurace & Konfig_Reg6E & Konfig_Reg6F & Konfig_Reg70 & Konfig_Reg71

        Probíhá_čtení_konfigurace = False
    End Sub


    ''' <summary>
    ''' Each write runs only if the previous reply was exactly "!". On the first other reply it
    ''' returns, leaving earlier registers written and later ones untouched, and the progress bar
    ''' short of 6. Nastavení must hold at least 40 characters or Substring throws.
    ''' </summary>
    Public Sub Konfig_Save_Digitální_výstup()
        Dim Odpověď As String = ""

        tssl_Port.Maximum = 6

        tssl_Port.PerformStep()
        Data_Debug(">**W24" & Me.uc_D_výstup.Nastavení.Substring(0, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        ' Nastaveni(BoolTag.Bin) takes bit 9 of the 32-bit binary form of R24. It is updated only
        ' after the device has accepted the R24 write.
        Nastaveni(BoolTag.Bin) = Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(Me.uc_D_výstup.Nastavení.Substring(0, 8)).Substring(9, 1)))

        tssl_Port.PerformStep()
        Data_Debug(">**W6E" & Me.uc_D_výstup.Nastavení.Substring(8, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**W6F" & Me.uc_D_výstup.Nastavení.Substring(16, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**W70" & Me.uc_D_výstup.Nastavení.Substring(24, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**W71" & Me.uc_D_výstup.Nastavení.Substring(32, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        ' The sixth step only marks that all five writes were accepted.
        tssl_Port.PerformStep()
    End Sub

#End Region

#Region "Tlačítko"

    ''' <summary>
    ''' The R6E reply is stored directly in uc_Tlačítko.Nastavení, with a single progress step.
    ''' </summary>
    Public Sub Konfig_Load_Tlačítko()
        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 1

        tssl_Port.PerformStep()
        Data_Debug(">**R6E", Me.uc_Tlačítko.Nastavení)

        Probíhá_čtení_konfigurace = False
    End Sub

    Public Sub Konfig_Save_Tlačítko()
        Dim Odpověď As String = ""

        tssl_Port.Maximum = 2

        tssl_Port.PerformStep()
        ' Only the first 8 characters are sent, so anything beyond them in Nastavení is ignored.
        Data_Debug(">**W6E" & Me.uc_Tlačítko.Nastavení.Substring(0, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
    End Sub

#End Region

#Region "Klávesy"

    Private Sub Form_S_Config_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Static locals keep their values between key presses and hold the state of the hidden
        ' Ctrl+F7/Ctrl+F8 sequence.
        Static Verze_Next As Boolean = False
        Static Verze_Prev As Boolean = False
        ' Starts True, so the first completed sequence switches Nastavování_ve_výrobě on, the next
        ' one off, and so on alternately.
        Static Nastavování As Boolean = True
        ' Only no modifier or Ctrl alone is handled; combinations such as Ctrl+Shift fall through
        ' and leave the flags as they are.
        Select Case e.Modifiers
            Case Keys.None
                Select Case e.KeyCode
                    Case Keys.F1
                        tsb_Help.PerformClick()
                    Case Keys.F10
                        ' The menu opens at the form's Location, its top-left corner in screen
                        ' coordinates.
                        Me.cms_Nastavení.Show(Me.Location)
                    Case Keys.F12
                        Panel_Hide()
                        Me.Panel_Uvod.Visible = True
                End Select
                ' Any key pressed without modifiers breaks a sequence already started.
                Verze_Next = False
                Verze_Prev = False
            Case Keys.Control
                Select Case e.KeyCode
                    Case Keys.F7
                        Verze_Next = True
                    Case Keys.F8
                        Verze_Prev = True
                    ' Any other key with Ctrl, including the KeyDown of the Ctrl key itself,
                    ' clears both. The sequence is therefore F7 and F8 in either order while Ctrl
                    ' stays held, with no other key in between.
                    Case Else
                        Verze_Next = False
                        Verze_Prev = False
                End Select
                ' Example: Ctrl+F7 sets Verze_Next, then Ctrl+F8 sets Verze_Prev. Both are now
                ' True, so the mode flips and both are cleared for the next sequence.
                If Verze_Next And Verze_Prev Then
                    If Nastavování Then
                        Nastavování_ve_výrobě = True
                        Nastavování = False

                        Verze_Next = False
                        Verze_Prev = False
                    Else
                        Nastavování_ve_výrobě = False
                        Nastavování = True

                        Verze_Next = False
                        Verze_Prev = False
                    End If

                    ' Button states are refreshed only when tsb_Analogový_výstup is already
                    ' enabled.
                    If tsb_Analogový_výstup.Enabled Then Tlačítka_Enable()
                End If
        End Select
    End Sub

#End Region

#Region "Toolstrip"

    ''' <summary>
    ''' Menu Nastavení
    ''' </summary>
    Private Sub tsmi_com_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_com.CheckedChanged
        ' The check state both shows the port button and is stored in My.Settings.COM_enable.
        tsb_Nastavení_Portu.Visible = tsmi_com.Checked
        My.Settings.COM_enable = tsmi_com.Checked
    End Sub

    Private Sub tsmi_nastaveni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_nastaveni.CheckedChanged
        ' The setting is stored first because the lines below read it back from My.Settings rather
        ' than from the menu item.
        My.Settings.Advanced_enable = tsmi_nastaveni.Checked
        tsb_Korekce_citlivosti.Visible = tsmi_nastaveni.Checked
        tsb_Nulovací_hodnota.Visible = tsmi_nastaveni.Checked
        tsb_Osazení.Visible = tsmi_nastaveni.Checked

        Me.uc_Připojení_COM.Rozšířené_volby = My.Settings.Advanced_enable
        Me.uc_Připojení_USB.Rozšířené_volby = My.Settings.Advanced_enable

        Me.TextBox_USB_Description.Visible = My.Settings.Advanced_enable
        Me.TextBox_USB_Number_Devices.Visible = My.Settings.Advanced_enable
        Me.TextBox_USB_Serial_Number.Visible = My.Settings.Advanced_enable

        Me.tsb_Limity_rozsahu.Visible = My.Settings.Advanced_enable
        Me.tsb_Typové_označení.Visible = My.Settings.Advanced_enable
    End Sub

    ''' <summary>
    ''' Wired to Click of the three size items and makes them act as a radio group: the clicked item
    ''' is checked and the other two unchecked. Any sender that is not the 16 or 24 item takes the
    ''' 32 branch.
    ''' </summary>
    Private Sub tsmi_ico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmi_ico_16.Click, tsmi_ico_24.Click, tsmi_ico_32.Click
        If sender.Equals(tsmi_ico_16) Then
            tsmi_ico_16.Checked = True
            tsmi_ico_24.Checked = False
            tsmi_ico_32.Checked = False
            My.Settings.ButtonSize = New System.Drawing.Size(16, 16)
            My.Settings.FormSize = New System.Drawing.Size(508, 382)
        ElseIf sender.Equals(tsmi_ico_24) Then
            tsmi_ico_16.Checked = False
            tsmi_ico_24.Checked = True
            tsmi_ico_32.Checked = False
            My.Settings.ButtonSize = New System.Drawing.Size(24, 24)
            My.Settings.FormSize = New System.Drawing.Size(600, 410)
        Else
            tsmi_ico_16.Checked = False
            tsmi_ico_24.Checked = False
            tsmi_ico_32.Checked = True
            My.Settings.ButtonSize = New System.Drawing.Size(32, 32)
            My.Settings.FormSize = New System.Drawing.Size(760, 430)
        End If

        ' Runs after both the button size and the form size are stored, whichever item was
        ' clicked.
        Tlačítka_Resize()
    End Sub

    ''' <summary>
    ''' Same radio-group pattern. My.Settings keeps the choice as the word "Auto", "Tečka" or
    ''' "Čárka", while Desetinný_oddělovač receives the separator character itself.
    ''' </summary>
    Private Sub tsmi_desetinný_oddělovač_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tsmi_do_auto.Click, tsmi_do_tečka.Click, tsmi_do_čárka.Click
        If sender.Equals(tsmi_do_auto) Then
            tsmi_do_auto.Checked = True
            tsmi_do_tečka.Checked = False
            tsmi_do_čárka.Checked = False
            My.Settings.Decimal_point = "Auto"
            ' Auto follows the current culture, e.g. "," under Czech regional settings and "."
            ' under English (US).
            Desetinný_oddělovač = System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
        ElseIf sender.Equals(tsmi_do_tečka) Then
            tsmi_do_auto.Checked = False
            tsmi_do_tečka.Checked = True
            tsmi_do_čárka.Checked = False
            My.Settings.Decimal_point = "Tečka"
            Desetinný_oddělovač = "."
        Else
            tsmi_do_auto.Checked = False
            tsmi_do_tečka.Checked = False
            tsmi_do_čárka.Checked = True
            My.Settings.Decimal_point = "Čárka"
            Desetinný_oddělovač = ","
        End If
    End Sub

#End Region

#Region "Korekce citlivosti"

    ''' <summary>
    ''' R39 is read first and R79 appended, so the save finds R39 at offset 0 and R79 at offset 8.
    ''' </summary>
    Public Sub Konfig_Load_Korekce_citlivosti()
        Dim Korekce_citl_L As String = ""
        Dim Korekce_citl_H As String = ""

        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 2

        tssl_Port.PerformStep()
        Data_Debug(">**R39", Korekce_citl_L)
        tssl_Port.PerformStep()
        Data_Debug(">**R79", Korekce_citl_H)

        Me.uc_Korekce_citlivosti.Nastavení = Korekce_citl_L & Korekce_citl_H

        Probíhá_čtení_konfigurace = False
    End Sub

    Public Sub Konfig_Save_Korekce_citlivosti()
        Dim Odpověď As String = ""

        ' Three steps: two writes and a final step that a rejected write never reaches.
        tssl_Port.Maximum = 3

        tssl_Port.PerformStep()
        Data_Debug(">**W39" & Me.uc_Korekce_citlivosti.Nastavení.Substring(0, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**W79" & Me.uc_Korekce_citlivosti.Nastavení.Substring(8, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()

        ' Assigning the property to itself runs its setter again with the same value; this happens
        ' only after both writes returned "!".
        Me.uc_Korekce_citlivosti.Nastavení = Me.uc_Korekce_citlivosti.Nastavení
    End Sub

#End Region

#Region "Nulovací ofset"

    ''' <summary>
    ''' R3F is read straight into the control, and the text of tssl_Jednotka is passed to it as
    ''' Jednotka.
    ''' </summary>
    Public Sub Konfig_Load_Nulovací_ofset()
        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 1

        tssl_Port.PerformStep()
        Data_Debug(">**R3F", Me.uc_Nulovací_ofset.Nastavení)
        Me.uc_Nulovací_ofset.Jednotka = tssl_Jednotka.Text

        Probíhá_čtení_konfigurace = False
    End Sub

    Public Sub Konfig_Save_Nulovací_ofset()
        Dim Odpověď As String = ""

        tssl_Port.Maximum = 2

        tssl_Port.PerformStep()
        ' The whole Nastavení string is sent without Substring, so its length decides what follows
        ' W3F.
        Data_Debug(">**W3F" & Me.uc_Nulovací_ofset.Nastavení, Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
    End Sub

#End Region

#Region "Osazení snímače"

    ''' <summary>
    ''' A single read of R66 goes straight into uc_Osazení_snímače.
    ''' </summary>
    Public Sub Konfig_Load_HW_osazení()
        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 1

        tssl_Port.PerformStep()
        Data_Debug(">**R66", Me.uc_Osazení_snímače.Nastavení)

        Probíhá_čtení_konfigurace = False
    End Sub

    Public Sub Konfig_Save_HW_osazení()
        Dim Odpověď As String = ""

        tssl_Port.Maximum = 3

        tssl_Port.PerformStep()
        ' Here too the whole string is sent.
        Data_Debug(">**W66" & Me.uc_Osazení_snímače.Nastavení, Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        ' Sensor_Info runs only after the device accepted the write, between two progress steps.
        Sensor_Info()

        tssl_Port.PerformStep()
    End Sub

#End Region

#Region "Typové označení"

    Public Sub Konfig_Load_Typ()
        Dim Registr As String = ""
        Dim Typové_označení As String = ""

        Probíhá_čtení_konfigurace = True

        tssl_Port.Maximum = 4

        tssl_Port.PerformStep()
        ' The registers are read from A3 down to A0 and appended in that order. Offset 0 of
        ' uc_Typ.Nastavení is therefore A3, which matches Konfig_Save_Typ.
        Data_Debug(">**RA3", Typové_označení)
        tssl_Port.PerformStep()
        Data_Debug(">**RA2", Registr)
        Typové_označení &= Registr
        tssl_Port.PerformStep()
        Data_Debug(">**RA1", Registr)
        Typové_označení &= Registr
        tssl_Port.PerformStep()
        Data_Debug(">**RA0", Registr)
        Typové_označení &= Registr

        Me.uc_Typ.Nastavení = Typové_označení

        Probíhá_čtení_konfigurace = False
    End Sub

    ''' <summary>
    ''' Writes A3 down to A0 from offsets 0, 8, 16 and 24, so Nastavení needs at least 32
    ''' characters. Sensor_Info follows only if all four writes returned "!".
    ''' </summary>
    Public Sub Konfig_Save_Typ()
        Dim Odpověď As String = ""

        tssl_Port.Maximum = 6

        tssl_Port.PerformStep()
        Data_Debug(">**WA3" & Me.uc_Typ.Nastavení.Substring(0, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**WA2" & Me.uc_Typ.Nastavení.Substring(8, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**WA1" & Me.uc_Typ.Nastavení.Substring(16, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Data_Debug(">**WA0" & Me.uc_Typ.Nastavení.Substring(24, 8), Odpověď)
        If Odpověď <> "!" Then Exit Sub

        tssl_Port.PerformStep()
        Sensor_Info()

        tssl_Port.PerformStep()
    End Sub

#End Region

#Region "Struktury a limity rozsahu"

    ''' <summary>
    ''' Tvz is computed from the mode and period registers; Reset sets it back to 1000.
    ''' </summary>
    Public Structure Str_Smart_Info
        Public Tvz As Single

        Public Sub Reset()
            Tvz = 1000
        End Sub

        ''' <summary>
        ''' The structure holds no reference to a form, so it reaches the device through the default
        ''' instance My.Forms.Form_S_Config.
        ''' </summary>
        Public Sub Zjisti_Tvz()
            Dim Konfig As String
            Dim Registr As String = ""
            Konfig = ""

            ' R24 then R27 give 16 hex digits, whose binary form has 64 characters: R24 at 0–31
            ' and R27 at 32–63.
            My.Forms.Form_S_Config.Data_Debug(">**R24", Registr)
            Konfig = Registr
            My.Forms.Form_S_Config.Data_Debug(">**R27", Registr)
            Konfig &= Registr

            ' Režim is the top byte of R24 and Perioda is bits 40–47, the second byte of R27; both
            ' are parsed in base 2.
            Dim Režim As Byte = Convert.ToByte(LanriZa.StrHextoStrBin(Konfig).Substring(0, 8), 2)
            Dim Perioda As Byte = Convert.ToByte(LanriZa.StrHextoStrBin(Konfig).Substring(40, 8), 2)
            Dim Automaticky As Boolean
            Dim Rozsah_1 As Byte
            Dim Rozsah_2 As Byte

            ' Example: Režim 20 with Perioda 255 falls in 15 To 29, so Tvz = 4 × 255 × 187 / 255 =
            ' 748. Perioda 0 gives 0 in every case.
            If LanriZa.Firmware_Od_Verze("S 8.00") Then
                Select Case Režim
                    Case 0, 1, 4, 5, 8 To 14
                        Tvz = 1 * Perioda * 187 / 255
                    Case 2, 3, 6, 7, 15 To 29
                        Tvz = 4 * Perioda * 187 / 255
                    Case 30 To 33
                        Tvz = 8 * Perioda * 187 / 255
                    Case 34 To 36
                        Tvz = 6 * Perioda * 187 / 255
                    ' Modes 37 to 255 use the same multiplier 4 as the second group.
                    Case Else
                        Tvz = 4 * Perioda * 187 / 255
                End Select
            Else
                ' On this path bit 8, the top bit of R24's second byte, decides automatic mode,
                ' and bits 25 and 26 choose the multiplier.
                Automaticky = Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(Konfig).Substring(8, 1)))
                Rozsah_1 = Convert.ToByte(LanriZa.StrHextoStrBin(Konfig).Substring(25, 1))
                Rozsah_2 = Convert.ToByte(LanriZa.StrHextoStrBin(Konfig).Substring(26, 1))

                ' Rozsah_1 = 0 gives 2×. With Rozsah_1 = 1 the sum is 1 or 2, so Rozsah_2 = 0
                ' gives 4× and Rozsah_2 = 1 gives 6×. Example: Rozsah_1 1, Rozsah_2 1, Perioda 51
                ' gives 6 × 51 × 187 / 255 = 224.4.
                Select Case Rozsah_1
                    Case 0
                        Tvz = 2 * Perioda * 187 / 255
                    Case 1
                        Select Case Rozsah_1 + Rozsah_2
                            Case 0
                                Tvz = Perioda * 187 / 255
                            Case 1
                                Tvz = 4 * Perioda * 187 / 255
                            Case 2
                                Tvz = 6 * Perioda * 187 / 255
                        End Select
                End Select

                ' Without automatic mode the period result is discarded and Tvz comes from Režim
                ' alone, e.g. Režim 5 gives 5000.
                Select Case Automaticky
                    Case False
                        Tvz = Režim * 1000
                End Select
            End If
        End Sub
    End Structure

    Public Structure Str_Jednotka
        Public k As Single
        Public q As Single
        Public název As String

        ''' <summary>
        ''' These are the same values the hex setters fall back to for "FFFFFFFF".
        ''' </summary>
        Public Sub Reset()
            k = 1
            q = 0
            název = ""
        End Sub

        ''' <summary>
        ''' Převod hodnot z Hex na dec a naopak
        ''' </summary>
        ''' <value>Násobící koeficient</value>
        ''' <returns>Převod hodnoty mezi HEW a DEC</returns>
        Public Property K_hex2num() As String
            Get
                Return LanriZa.NumtoCrNumStrHex2(k)
            End Get
            Set(ByVal Value As String)
                ' "FFFFFFFF" is not parsed; k falls back to 1, as after Reset.
                If Value = "FFFFFFFF" Then
                    k = 1
                Else
                    k = LanriZa.CrNumStrHex2toNum(Value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Převod hodnot z Hex na dec a naopak
        ''' </summary>
        ''' <value>posunutí s kótou</value>
        ''' <returns>Převod hodnoty mezi HEX a DEC</returns>
        Public Property Q_hex2num() As String
            Get
                Return LanriZa.NumtoCrNumStrHex2(q)
            End Get
            Set(ByVal Value As String)
                ' Likewise q falls back to 0, as after Reset.
                If Value = "FFFFFFFF" Then
                    q = 0

                Else
                    q = LanriZa.CrNumStrHex2toNum(Value)

                End If
            End Set
        End Property

    End Structure

    Public Enum Prodleva As Integer
        Krátká = 0
        Dlouhá = 1
    End Enum

    ''' <summary>
    ''' Values of the form's Model; the Limity load and save routines talk to the device only for
    ''' Snímač.
    ''' </summary>
    Public Enum Typ As Integer
        Snímač = 0
        Zobrazovač = 1
    End Enum

    ''' <summary>Indexy do pole Nastaveni.</summary>
    Private Enum BoolTag As Integer
        Bin = 0
        PID = 1
        Z_kalib = 2
    End Enum

    ''' <summary>
    ''' Values of Připojení. Konfig_Save_Limity uses it to choose which connection control's
    ''' b_Jednotka_Click to call; NIC calls none.
    ''' </summary>
    Public Enum Typ_Komunikace As Integer
        NIC = 0
        COM = 1
        USB = 2
    End Enum

    ''' <summary>
    ''' For a Snímač, seven registers are read, matching the progress maximum of 7.
    ''' </summary>
    Public Sub Konfig_Load_Limity()
        Dim Limit As String = ""
        Dim Temp_Limit As String = ""

        Probíhá_čtení_konfigurace = True

        Select Case Model
            Case Typ.Snímač
                tssl_Port.Maximum = 7

                tssl_Port.PerformStep()
                Data_Debug(">**R3B", Temp_Limit)
                ' FFFFFFFF is treated as a register with no valid limit, and loading stops there;
                ' Exit Select still clears Probíhá_čtení_konfigurace below.
                If Temp_Limit = "FFFFFFFF" Then Exit Select

                ' Firmware must hold at least 4 characters. Versions "S 1." to "S 6." take the
                ' factor from R3B. All others derive it from the unit and leave R3B unused, e.g.
                ' Jednotka.k = 1000 gives 0.001. k = 0 yields infinity rather than an exception,
                ' since the division is floating point.
                Select Case Firmware.Substring(0, 4)
                    Case "S 1.", "S 2.", "S 3.", "S 4.", "S 5.", "S 6."
                        Me.uc_Limity.Násobek_Pa = LanriZa.CrNumStrHex3toNum(Temp_Limit)

                    Case Else
                        Me.uc_Limity.Násobek_Pa = 1 / Jednotka.k

                End Select

                tssl_Port.PerformStep()
                ' From here each register is appended. A "FFFFFFFF" reply leaves
                ' uc_Limity.Nastavení and Jednotka_název at their previous values.
                Data_Debug(">**R60", Limit)
                If Limit = "FFFFFFFF" Then Exit Select


                tssl_Port.PerformStep()
                Data_Debug(">**R62", Temp_Limit)
                If Temp_Limit = "FFFFFFFF" Then Exit Select


                Limit &= Temp_Limit

                tssl_Port.PerformStep()
                Data_Debug(">**R61", Temp_Limit)
                If Temp_Limit = "FFFFFFFF" Then Exit Select


                Limit &= Temp_Limit

                tssl_Port.PerformStep()
                Data_Debug(">**R5B", Temp_Limit)
                If Temp_Limit = "FFFFFFFF" Then Exit Select

                Limit &= Temp_Limit

                tssl_Port.PerformStep()
                Data_Debug(">**R5D", Temp_Limit)
                If Temp_Limit = "FFFFFFFF" Then Exit Select

                Limit &= Temp_Limit

                tssl_Port.PerformStep()
                Data_Debug(">**R5C", Temp_Limit)
                If Temp_Limit = "FFFFFFFF" Then Exit Select

                Limit &= Temp_Limit

                ' Limit holds R60, R62, R61, R5B, R5D, R5C in that order (48 hex digits).
                ' Konfig_Save_Limity writes them back in the same order from offsets 0 to 40.
                Me.uc_Limity.Nastavení = Limit
                ' The unit name comes from the status label text, not from Jednotka.název.
                Me.uc_Limity.Jednotka_název = tssl_Jednotka.Text

            ' A Zobrazovač reads nothing; only the flag is raised and lowered.
            Case Typ.Zobrazovač

        End Select

        Probíhá_čtení_konfigurace = False
    End Sub

    ''' <summary>
    ''' For a Snímač this writes six limits, the unit name twice and A7 to A4, then calls
    ''' Sensor_Info. Any reply other than "!" returns at once, which also skips the connection
    ''' refresh at the end.
    ''' </summary>
    Public Sub Konfig_Save_Limity()
        Select Case Model
            Case Typ.Snímač
                Dim Odpověď As String = ""

                tssl_Port.Maximum = 15

                tssl_Port.PerformStep()
                Data_Debug(">**W60" & Me.uc_Limity.Nastavení.Substring(0, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**W62" & Me.uc_Limity.Nastavení.Substring(8, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**W61" & Me.uc_Limity.Nastavení.Substring(16, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**W5B" & Me.uc_Limity.Nastavení.Substring(24, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**W5D" & Me.uc_Limity.Nastavení.Substring(32, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**W5C" & Me.uc_Limity.Nastavení.Substring(40, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub


                tssl_Port.PerformStep()
                ' PadLeft(8) right-aligns the name: "kPa" becomes five spaces plus "kPa", so 5F
                ' gets four spaces and 5E gets " kPa". PadLeft never shortens, so only the first 8
                ' characters of a longer name are sent.
                Data_Debug(">**W5F" & LanriZa.StrChartoStrHex(Me.uc_Limity.Jednotka_název.PadLeft(8, " "c).Substring(0, 4)), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**W5E" & LanriZa.StrChartoStrHex(Me.uc_Limity.Jednotka_název.PadLeft(8, " "c).Substring(4, 4)), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                ' 5A and 59 receive the same two halves as 5F and 5E.
                Data_Debug(">**W5A" & LanriZa.StrChartoStrHex(Me.uc_Limity.Jednotka_název.PadLeft(8, " "c).Substring(0, 4)), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**W59" & LanriZa.StrChartoStrHex(Me.uc_Limity.Jednotka_název.PadLeft(8, " "c).Substring(4, 4)), Odpověď)
                If Odpověď <> "!" Then Exit Sub


                tssl_Port.PerformStep()
                ' Limit_Adam is cut at 0, 8, 16 and 24 into A7 down to A4, so it needs at least 32
                ' characters.
                Data_Debug(">**WA7" & Me.uc_Limity.Limit_Adam.Substring(0, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**WA6" & Me.uc_Limity.Limit_Adam.Substring(8, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**WA5" & Me.uc_Limity.Limit_Adam.Substring(16, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Data_Debug(">**WA4" & Me.uc_Limity.Limit_Adam.Substring(24, 8), Odpověď)
                If Odpověď <> "!" Then Exit Sub

                tssl_Port.PerformStep()
                Sensor_Info()

                tssl_Port.PerformStep()

            Case Typ.Zobrazovač

        End Select

        ' Reached for both models; the active connection control's b_Jednotka_Click handler is
        ' called directly with empty event args.
        Select Case Připojení
            Case Typ_Komunikace.COM
                Me.uc_Připojení_COM.b_Jednotka_Click(Me, System.EventArgs.Empty)

            Case Typ_Komunikace.USB
                Me.uc_Připojení_USB.b_Jednotka_Click(Me, System.EventArgs.Empty)

        End Select
    End Sub

#End Region


#Region "Úvodní procedury"

    ''' <summary>
    ''' Úvodní_procedura selects one startup step per tick.
    ''' </summary>
    Private Sub Timer_Startup_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_Startup.Tick
        ' Timer, který zajistí načítání parametrů po zobrazení formuláře

        Select Case Úvodní_procedura
            Case 1
                Úvodní_procedura = 2
                ' The state moves to 2 before the click, so the next tick takes the second branch.
                Me.tsb_USB.PerformClick()
            Case 2
                ' The second tick stops the timer. Unless Připojení is USB by then, the USB panel
                ' is hidden and the intro panel shown.
                Me.Timer_Startup.Stop()
                If Připojení = Typ_Komunikace.USB Then
                    ' Nic se nebude provádět
                Else
                    Me.Panel_USB_Port.Visible = False
                    Me.Panel_Uvod.Visible = True
                End If
            Case Else
                ' Any other state only stops the timer.
                Me.Timer_Startup.Stop()
        End Select
    End Sub

#End Region

    Private Sub ll_evnoren_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ll_evnoren.LinkClicked
        Try
            ' Process.Start with a web address opens it through the shell. Any exception is
            ' swallowed, and the link is then not marked visited.
            System.Diagnostics.Process.Start("http://www.evnoren.example/")
            ll_evnoren.LinkVisited = True
        Catch ex As Exception

        End Try
    End Sub
End Class
