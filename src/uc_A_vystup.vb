''' <summary>
''' A Windows Forms user control for one analog output. It decodes a 96-character hex INIT string
''' into calibration values (range, two temperatures, DAC span at each) and fills the numeric inputs
''' from them. Its Nastavení and Nastavení_PID getters rebuild hex strings from what the user
''' entered. The k/q, k_2/q_2 and k_lim/q_lim pairs set by Init map between DAC counts, output units
''' and the limit and binary-threshold boxes, and later handlers and getters read those pairs. Typ
''' must be set before Init, and Init before Nastavení_PID, because each reads state the earlier one
''' leaves. Every user edit raises Zmena.
''' </summary>
Public Class uc_A_výstup

    'Prepočtové konstanty
    Private k As Single = 1.0 'parameter k pro přepočet EXT<>[mA]
    ''' <summary>
    ''' After Init, output value = k × DAC + q along the T1 calibration and k_2 × DAC + q_2 along
    ''' T2. Limits and binary thresholds use DAC = k_lim × value + q_lim.
    ''' </summary>
    Private q As Single     'parameter q pro přepočet [mA] <> DAC
    Private k_2 As Single = 1.0 'parameter k_2 pro přepočet EXT<>[mA]
    Private q_2 As Single     'parameter q_2 pro přepočet [mA] <> DAC
    Private k_lim As Single = 1.0 'parameter k_lim pro přepočet % <-> DAC
    Private q_lim As Single     'parameter q_lim pro přepočet % <-> DAC

    'Meze a present
    Private Emin As Single = 0.0        'Minimální hodnota pro převod
    Private Emax As Single = 10.0       'Maximální hodnota pro převod
    Private Emin_x As Single = 0.0        'Minimální hodnota pro převod - nastavení v EXT
    Private Emax_x As Single = 0.0        'Maximální hodnota pro převod
    Private T1 As Single = 0.0 'Počáteční teplota
    Private T2 As Single = 10.0 'Koncová teplota
    Private DACminT1 As Single = 0.0 'min.hodnota pro DAC na začátku kalibrace
    Private DACmaxT1 As Single = 100.0 'max.hodnota pro DAC na začátku kalibrace
    Private DACminT2 As Single = 0.0 'min.hodnota pro DAC na konci kalibrace (min.)
    Private DACmaxT2 As Single = 100.0 'max.hodnota pro DAC na konci kalibrace (max.)

    'Koeficienty
    Private e As Single = 0
    ''' <summary>
    ''' e, f, g, h describe DAC = (e·T + f)·x + (g·T + h), with x the input in base units. The Init
    ''' inverse and the Nastavení solve both use this form.
    ''' </summary>
    Private f As Single = 0
    Private g As Single = 0
    Private h As Single = 0
    ''' <summary>
    ''' Same linear-in-temperature form for the PID gain (e_pid, f_pid) and output offset (g_pid,
    ''' h_pid), written and read by Nastavení_PID.
    ''' </summary>
    Private e_pid As Single = 0
    Private f_pid As Single = 0
    Private g_pid As Single = 0
    Private h_pid As Single = 0
    ''' <summary>
    ''' Left holding the integral gain computed or decoded by the last Nastavení_PID access.
    ''' </summary>
    Private Ki As Single

    'Události
    Event Zmena()

    'Výčtové datové typy
    Enum Typ_Vystupu
        ''' <summary>
        ''' The declaration order 0..3 matters: Typ writes these values straight into
        ''' Schema.ImageIndex and reads them back by index.
        ''' </summary>
        F
        G
        H1
        H2
    End Enum
    ''' <summary>
    ''' Each member selects exactly one of the four sub-panels shown by Funkce.
    ''' </summary>
    Enum Frame
        Nastavení
        Limity
        Binární_výstup
        PID_regulátor
    End Enum


    'Vlastnosti
    Public Property Funkce() As Frame
        Get
            Return SubPanel
        End Get
        Set(ByVal value As Frame)
            ' Exactly one panel is made visible, and the other three are hidden.
            p_převod.Visible = value.Equals(Frame.Nastavení)
            p_limity.Visible = value.Equals(Frame.Limity)
            p_bin.Visible = value.Equals(Frame.Binární_výstup)
            p_pid.Visible = value.Equals(Frame.PID_regulátor)
            SubPanel = value
        End Set
    End Property
    Public Property Typ() As Typ_Vystupu
        Get
            ' An image index outside 0..3 ends the Get without a Return, so the default enum value
            ' F comes back.
            Select Case Schema.ImageIndex
                Case 0
                    Return Typ_Vystupu.F
                Case 1
                    Return Typ_Vystupu.G
                Case 2
                    Return Typ_Vystupu.H1
                Case 3
                    Return Typ_Vystupu.H2
            End Select
        End Get
        Set(ByVal value As Typ_Vystupu)
            ' Besides the icon, each type sets the unit shown on all eight labels and default
            ' binary thresholds: F 4–20, G 0–20, H1 0–3, H2 0–10. Init reads Typ, so this setter
            ' must run first.
            Select Case value
                Case Typ_Vystupu.F
                    'Nastavení ikony
                    Schema.ImageIndex = Typ_Vystupu.F
                    'Nastavení jednotek
                    l_jednotka_H.Text = "mA"
                    l_jednotka_L.Text = "mA"
                    l_jednotka_2H.Text = "mA"
                    l_jednotka_2L.Text = "mA"
                    l_jednotka_3H.Text = "mA"
                    l_jednotka_3L.Text = "mA"
                    l_jednotka_4H.Text = "mA"
                    l_jednotka_4L.Text = "mA"
                    nud_bin_H.Value = 20
                    nud_bin_L.Value = 4

                Case Typ_Vystupu.G
                    'Nastavení ikony
                    Schema.ImageIndex = Typ_Vystupu.G
                    'Nastavení jednotek
                    l_jednotka_H.Text = "mA"
                    l_jednotka_L.Text = "mA"
                    l_jednotka_2H.Text = "mA"
                    l_jednotka_2L.Text = "mA"
                    l_jednotka_3H.Text = "mA"
                    l_jednotka_3L.Text = "mA"
                    l_jednotka_4H.Text = "mA"
                    l_jednotka_4L.Text = "mA"
                    nud_bin_H.Value = 20
                    nud_bin_L.Value = 0

                Case Typ_Vystupu.H1
                    'Nastavení ikony
                    Schema.ImageIndex = Typ_Vystupu.H1
                    'Nastavení jednotek
                    l_jednotka_H.Text = "V"
                    l_jednotka_L.Text = "V"
                    l_jednotka_2H.Text = "V"
                    l_jednotka_2L.Text = "V"
                    l_jednotka_3H.Text = "V"
                    l_jednotka_3L.Text = "V"
                    l_jednotka_4H.Text = "V"
                    l_jednotka_4L.Text = "V"
                    nud_bin_H.Value = 3
                    nud_bin_L.Value = 0

                Case Typ_Vystupu.H2
                    'Nastavení ikony
                    Schema.ImageIndex = Typ_Vystupu.H2
                    'Nastavení jednotek
                    l_jednotka_H.Text = "V"
                    l_jednotka_L.Text = "V"
                    l_jednotka_2H.Text = "V"
                    l_jednotka_2L.Text = "V"
                    l_jednotka_3H.Text = "V"
                    l_jednotka_3L.Text = "V"
                    l_jednotka_4H.Text = "V"
                    l_jednotka_4L.Text = "V"
                    nud_bin_H.Value = 10
                    nud_bin_L.Value = 0

            End Select
        End Set
    End Property
    Public Property Jednotka() As String
        Get
            ' Only p_H is read back; the setter writes the same text to p_H, p_L and both PID unit
            ' labels.
            Return p_H.Text
        End Get
        Set(ByVal value As String)
            p_H.Text = value
            p_L.Text = value
            l_jednotka_pid_4H.Text = value
            l_jednotka_pid_4L.Text = value
        End Set
    End Property
    Public WriteOnly Property Init() As String
        Set(ByVal value As String)
            ' Any other length is ignored and the control keeps its previous state. An all-F first
            ' 8 characters disables the control and skips all decoding.
            If value.Length = 96 Then
                If value.Substring(0, 8) = "FFFFFFFF" Then 'Je VAP deaktivován?
                    'Deaktivovat
                    Me.Enabled = False
                    Exit Property
                End If

                'Převod z INIT do F4F5
                'Hodnoty F4a F5 jsou [mA] x 256 => je nutno vydělit
                'Hodnoty F8 a F9 jsou V (T[°C]) x 65536 => je nutno vydělit
                'Emin = Hodnota v INIT v F4
                'Emax = Hodnota v INIT v F5
                'Emin_x = Hodnota v INIT v F28
                'Emax_x = Hodnota v INIT v F29
                'T1 = Hodnota v INIT v F8
                'T2 = Hodnota v INIT v F9
                Emin = CSng(Convert.ToUInt32(value.Substring(0, 4), 16) / 256)
                ' The fields are unsigned hex; for example "1400" = 5120, and 5120 / 256 = 20.0.
                ' T1 and T2 are divided by 65536 instead, and the DAC bounds keep raw counts.
                Emax = CSng(Convert.ToUInt32(value.Substring(4, 4), 16) / 256)
                Emin_x = CSng(Convert.ToUInt32(value.Substring(80, 4), 16) / 256)
                Emax_x = CSng(Convert.ToUInt32(value.Substring(84, 4), 16) / 256)
                T1 = CSng(Convert.ToUInt32(value.Substring(24, 4), 16) / 65536)
                T2 = CSng(Convert.ToUInt32(value.Substring(28, 4), 16) / 65536)
                DACmaxT1 = Convert.ToUInt32(value.Substring(12, 4), 16)
                DACmaxT2 = Convert.ToUInt32(value.Substring(20, 4), 16)

                'Převod z INIT do F6F7 v závislosti na typu výstupu 
                'Pro typu F platí:
                'DACminT1 = hodnota na výstupu při teplotě T1
                'DACminT2 = hodnota na výstupu při teplotě T2
                '
                'Pro ostatní typu platí:
                'DACminT1 = (20 × F6 – DACmaxT1) ⁄ 19
                'DACminT2 = (20 × F7 – DACmaxT2) ⁄ 19


                If Typ = Typ_Vystupu.F Then
                    ' For type F the stored words are the DAC minima themselves.
                    DACminT1 = Convert.ToUInt32(value.Substring(8, 4), 16)
                    DACminT2 = Convert.ToUInt32(value.Substring(16, 4), 16)
                Else
                    ' For other types the minimum is solved from the stored word. For example, a
                    ' word of 256 with DACmaxT1 3840 gives (5120 − 3840) / 19 ≈ 67.37.
                    DACminT1 = (20 * Convert.ToUInt32(value.Substring(8, 4), 16) - DACmaxT1) / 19
                    DACminT2 = (20 * Convert.ToUInt32(value.Substring(16, 4), 16) - DACmaxT2) / 19
                End If

                ' ikx picks which four consecutive characters of the converted field at 32..39
                ' apply to this output type: 16 for F, up to 28 for H2. Those four characters,
                ' passed through StrtoSign, multiply the four decoded magnitudes at 40, 48, 56 and
                ' 64 to give e, f, g and h in that order.
                Dim ikx As Int16 = 0
                Select Case Typ
                    Case Typ_Vystupu.F
                        ikx = 16
                    Case Typ_Vystupu.G
                        ikx = 20
                    Case Typ_Vystupu.H1
                        ikx = 24
                    Case Typ_Vystupu.H2
                        ikx = 28
                End Select
                'Převod z INIT do VAP koef. - graf 1
                e = StrtoSign(StrHextoStrBin(value.Substring(32, 8)).Substring(ikx, 1)) * CrNumStrHex3toNum(value.Substring(40, 8))
                f = StrtoSign(StrHextoStrBin(value.Substring(32, 8)).Substring(ikx + 1, 1)) * CrNumStrHex3toNum(value.Substring(48, 8))
                g = StrtoSign(StrHextoStrBin(value.Substring(32, 8)).Substring(ikx + 2, 1)) * CrNumStrHex3toNum(value.Substring(56, 8))
                h = StrtoSign(StrHextoStrBin(value.Substring(32, 8)).Substring(ikx + 3, 1)) * CrNumStrHex3toNum(value.Substring(64, 8))

                'Převod z INIT do VAP přepočtové konstanty k a q 
                Try
                    ' Example: Emin 4, Emax 20, DACminT1 800, DACmaxT1 4000 gives k = 16 / 3200 =
                    ' 0.005 and q = 4 − 800 × 0.005 = 0. The same is done with the T2 bounds for
                    ' k_2 and q_2.
                    k = (Emax - Emin) / (DACmaxT1 - DACminT1)
                    q = Emin - DACminT1 * k

                    k_2 = (Emax - Emin) / (DACmaxT2 - DACminT2)
                    q_2 = Emin - DACminT2 * k_2
                    ' Single division by zero gives Infinity or NaN, not an exception.
                    If DACmaxT1 = DACminT1 Or DACmaxT2 = DACminT2 Then Throw New DivideByZeroException()
                Catch
                    'Došlo k dělení nulovou hodnotou
                    Me.Enabled = False
                    Exit Property
                End Try

                'Převod z INIT do ovládacích prvků
                If (e <> 0 Or f <> 0) And value.Substring(0, 8) <> "00000000" Then
                    ' Inputs are recovered by inverting the coefficient model at T1: x = (DAC −
                    ' (g·T1 + h)) / (e·T1 + f). The result is scaled by Jednotka.k and q and
                    ' rounded to 2 decimals. If the external range field at 80 is set, DAC comes
                    ' from that range through k and q; otherwise it comes from the raw DAC bounds.
                    If value.Substring(80, 8) <> "FFFFFFFF" Then
                        'Nastavení vstupní hodnoty = zadané hodnoty v EXT
                        Nud_Set(nud_in_L, CSng(Math.Round(((((Emin_x - q) / k) - (T1 * g + h)) / (T1 * e + f)) * Form_S_Config.Jednotka.k + Form_S_Config.Jednotka.q, 2)))
                        Nud_Set(nud_in_H, CSng(Math.Round(((((Emax_x - q) / k) - (T1 * g + h)) / (T1 * e + f)) * Form_S_Config.Jednotka.k + Form_S_Config.Jednotka.q, 2)))
                        Nud_Set(nud_E_H, Emax_x)
                        Nud_Set(nud_E_L, Emin_x)
                    Else
                        'Nastavení vstupní hodnoty = zadané hodnoty mA
                        Try
                            ' Nud_Set widens the control's range rather than failing. Any
                            ' exception here leaves both input boxes as they were, yet the control
                            ' is still enabled.
                            Nud_Set(nud_in_L, CSng(Math.Round(((DACminT1 - (T1 * g + h)) / (T1 * e + f)) * Form_S_Config.Jednotka.k + Form_S_Config.Jednotka.q, 2)))
                            Nud_Set(nud_in_H, CSng(Math.Round(((DACmaxT1 - (T1 * g + h)) / (T1 * e + f)) * Form_S_Config.Jednotka.k + Form_S_Config.Jednotka.q, 2)))
                            Nud_Set(nud_E_H, Emax)
                            Nud_Set(nud_E_L, Emin)
                        Catch ex As Exception
                            'Do I0 lze zapsat pouze jedno číslo, vstupní buňka pro nastavení vstupní hodnoty I0 se nemusí zobrazovat.
                        End Try
                    End If
                    Me.Enabled = True
                Else
                    ' Both e and f zero, or an all-zero leading field, leaves no usable slope. The
                    ' inputs get placeholder bounds and the control is disabled before limits are
                    ' decoded.
                    nud_in_L.Value = -100
                    nud_in_H.Value = 100
                    Me.Enabled = False
                    Exit Property
                End If
                'Převod z INIT do VAP limity

                If value.Substring(0, 8) <> "FFFFFFFF" Then 'Je VAP aktivován?
                    ' The limit checkboxes are usable only on this path; the FFFFFFFF case exited
                    ' earlier.
                    cb_h_limit.Enabled = True
                    cb_l_limit.Enabled = True

                    Try
                        ' Limits map onto the DAC span common to both temperatures. Example:
                        ' maxima 4000 and 4100, minima 800 and 900, range 4–20 gives k_lim = 3100
                        ' / 16 = 193.75 and q_lim = 900 − 4 × 193.75 = 125, so 4 → 900 and 20 →
                        ' 4000.
                        k_lim = (Math.Min(DACmaxT1, DACmaxT2) - Math.Max(DACminT1, DACminT2)) / (Emax - Emin)
                        q_lim = Math.Max(DACminT1, DACminT2) - Emin * k_lim

                        'Dolní limita
                        If value.Substring(72, 4) <> "FFFF" And value.Substring(72, 4) <> "0000" Then
                            ' The stored DAC word is converted back to a value and clamped to
                            ' 0..Maximum. For the low limit, both 0000 and FFFF mean unset,
                            ' matching what Nastavení writes.
                            nud_lim_L.Value = Math.Min(Math.Max(((Convert.ToUInt16(value.Substring(72, 4), 16) - q_lim) / k_lim), 0), nud_lim_L.Maximum)
                            cb_l_limit.Checked = True
                        Else
                            nud_lim_L.Value = 0
                            cb_l_limit.Checked = False
                        End If
                        'Horní limita
                        If value.Substring(76, 4) <> "FFFF" Then
                            nud_lim_H.Value = Math.Min(Math.Max(((Convert.ToUInt16(value.Substring(76, 4), 16) - q_lim) / k_lim), 0), nud_lim_H.Maximum)
                            cb_h_limit.Checked = True
                        Else
                            nud_lim_H.Value = 0
                            cb_h_limit.Checked = False
                        End If
                    Catch ex As Exception
                        k_lim = 1
                        q_lim = 0
                        nud_lim_L.Value = 0
                        nud_lim_H.Value = 0
                        cb_l_limit.Checked = False
                        cb_h_limit.Checked = False
                    End Try

                    'Převod z INIT do bin. výstupu
                    Try
                        ' Binary thresholds use the same k_lim/q_lim mapping and clamping as the
                        ' limits. If the limit calculation failed, k_lim = 1 and q_lim = 0 apply
                        ' here.
                        If value.Substring(88, 4) <> "FFFF" And value.Substring(88, 4) <> "0000" Then
                            nud_bin_L.Value = Math.Min(Math.Max(((Convert.ToUInt16(value.Substring(88, 4), 16) - q_lim) / k_lim), 0), nud_bin_L.Maximum)
                        Else
                            nud_bin_L.Value = 0
                        End If
                        If value.Substring(92, 4) <> "FFFF" Then
                            nud_bin_H.Value = Math.Min(Math.Max(((Convert.ToUInt16(value.Substring(92, 4), 16) - q_lim) / k_lim), 0), nud_bin_H.Maximum)
                        Else
                            nud_bin_H.Value = 0
                        End If
                    Catch ex As Exception
                        nud_bin_L.Value = 0
                        nud_bin_H.Value = 0
                    End Try
                End If

                ' The graph image encodes three flags: low limit ×2, high limit ×1, and +4 when
                ' the input range is inverted. For example, both limits on and inverted gives 7;
                ' Convert.ToByte(True) is 1.
                Graf.ImageIndex = Convert.ToByte(cb_l_limit.Checked) * 2 + Convert.ToByte(cb_h_limit.Checked) + 4 * Convert.ToByte(nud_in_L.Value >= nud_in_H.Value)
                Graf_2.ImageIndex = Graf.ImageIndex
            End If
        End Set
    End Property
    Public ReadOnly Property Nastavení() As String
        Get
            Dim ret_val As String = ""

            ' The scale of the current unit. Inputs are divided by it to get base units for the
            ' solve.
            Dim k_novy As Single = Form_S_Config.Jednotka.k

            ' If the external range differs from the stored Emin/Emax, the DAC spans at T1 and T2
            ' are derived from that range through k and k_2. Otherwise the raw DAC bounds are
            ' used. Both branches need T1 ≠ T2 and distinct inputs.
            If (Convert.ToSingle(nud_E_H.Value) <> Emax) Or (Convert.ToSingle(nud_E_L.Value) <> Emin) Then
                e = (Convert.ToSingle((nud_E_H.Value) - (nud_E_L.Value)) / k_2 - Convert.ToSingle((nud_E_H.Value) - (nud_E_L.Value)) / k) / _
                    (Convert.ToSingle((nud_in_H.Value) - (nud_in_L.Value)) / k_novy * (T2 - T1))

                f = ((T2 * (Convert.ToSingle((nud_E_H.Value) - (nud_E_L.Value)) / k)) - (T1 * (Convert.ToSingle((nud_E_H.Value) - (nud_E_L.Value)) / k_2))) / _
                    (Convert.ToSingle((nud_in_H.Value) - (nud_in_L.Value)) / k_novy * (T2 - T1))

                g = ((Convert.ToSingle((nud_E_H.Value) - (nud_E_L.Value)) / k_2 / (Convert.ToSingle((nud_in_L.Value) - (nud_in_H.Value)) / k_novy) * (Convert.ToSingle(nud_in_L.Value) / k_novy) + (Convert.ToSingle(nud_E_L.Value) - q_2) / k_2) - _
                     (Convert.ToSingle((nud_E_H.Value) - (nud_E_L.Value)) / k / (Convert.ToSingle((nud_in_L.Value) - (nud_in_H.Value)) / k_novy) * (Convert.ToSingle(nud_in_L.Value) / k_novy) + (Convert.ToSingle(nud_E_L.Value) - q) / k)) / (T2 - T1)

                h = ((T1 * (Convert.ToSingle((nud_E_H.Value) - (nud_E_L.Value)) / k_2 / (Convert.ToSingle((nud_in_L.Value) - (nud_in_H.Value)) / k_novy) * (Convert.ToSingle(nud_in_L.Value) / k_novy) + (Convert.ToSingle(nud_E_L.Value) - q_2) / k_2)) - _
                     (T2 * (Convert.ToSingle((nud_E_H.Value) - (nud_E_L.Value)) / k / (Convert.ToSingle((nud_in_L.Value) - (nud_in_H.Value)) / k_novy) * (Convert.ToSingle(nud_in_L.Value) / k_novy) + (Convert.ToSingle(nud_E_L.Value) - q) / k))) / (T1 - T2)
            Else
                ' Example: T1 20, T2 40, DAC 800–4000 and 900–4100, inputs 0–100, k_novy 1 gives e
                ' = 0, f = 32, g = (900 − 800) / 20 = 5 and h = 700. Checking at T1: g·20 + h =
                ' 800.
                e = (DACmaxT2 - DACminT2 - (DACmaxT1 - DACminT1)) / _
                    (Convert.ToSingle((nud_in_H.Value) - (nud_in_L.Value)) / k_novy * (T2 - T1))

                f = ((T2 * (DACmaxT1 - DACminT1)) - (T1) * (DACmaxT2 - DACminT2)) / _
                    (Convert.ToSingle((nud_in_H.Value) - (nud_in_L.Value)) / k_novy * (T2 - T1))

                g = (((DACmaxT2 - DACminT2) / (Convert.ToSingle((nud_in_L.Value) - (nud_in_H.Value)) / k_novy) * (Convert.ToSingle(nud_in_L.Value) / k_novy) + DACminT2) - _
                     ((DACmaxT1 - DACminT1) / (Convert.ToSingle((nud_in_L.Value) - (nud_in_H.Value)) / k_novy) * (Convert.ToSingle(nud_in_L.Value) / k_novy) + DACminT1)) / (T2 - T1)

                h = ((T1 * ((DACmaxT2 - DACminT2) / (Convert.ToSingle((nud_in_L.Value) - (nud_in_H.Value)) / k_novy) * (Convert.ToSingle(nud_in_L.Value) / k_novy) + DACminT2)) - _
                     (T2 * ((DACmaxT1 - DACminT1) / (Convert.ToSingle((nud_in_L.Value) - (nud_in_H.Value)) / k_novy) * (Convert.ToSingle(nud_in_L.Value) / k_novy) + DACminT1))) / (T1 - T2)
            End If

            ' Output layout, in order: one flag character, four coefficient fields, low limit (4),
            ' high limit (4), external range (8), binary low (4), binary high (4). The flag
            ' character is the eighth character of StrBintoStrHex applied to the four SigntoStr
            ' results joined.
            ret_val = ret_val + StrBintoStrHex(SigntoStr(e) + SigntoStr(f) + SigntoStr(g) + SigntoStr(h)).Substring(7, 1)
            ret_val += NumtoCrHexStr(e)
            ret_val += NumtoCrHexStr(f)
            ret_val += NumtoCrHexStr(g)
            ret_val += NumtoCrHexStr(h)

            ' An unchecked low limit is written as 0000 and an unchecked high limit as FFFF; Init
            ' reads both as off.
            If cb_l_limit.Checked = True Then
                ret_val += Convert.ToString(CInt(k_lim * Convert.ToSingle(nud_lim_L.Value) + q_lim), 16).PadLeft(4, "0").ToUpper
            Else
                ret_val = ret_val + "0000"
            End If
            If cb_h_limit.Checked = True Then
                ret_val += Convert.ToString(CInt(k_lim * Convert.ToSingle(nud_lim_H.Value) + q_lim), 16).PadLeft(4, "0").ToUpper
            Else
                ret_val = ret_val + "FFFF"
            End If
            'INIT...R4: Přep. mA na DAC - přepočetní konstanty pro NAMUR EXTERN
            If (Convert.ToSingle(nud_E_H.Value) <> Emax) Or (Convert.ToSingle(nud_E_L.Value) <> Emin) Then
                ' The external range is stored ×256 as 16-bit unsigned. Convert.ToUInt16 throws
                ' OverflowException when a value × 256 exceeds 65535 or is negative.
                ret_val = ret_val + Convert.ToString(Convert.ToUInt16((nud_E_L.Value) * 256), 16).PadLeft(4, "0") + _
                                    Convert.ToString(Convert.ToUInt16((nud_E_H.Value) * 256), 16).PadLeft(4, "0")
            Else
                ret_val = ret_val + "FFFFFFFF"
            End If
            ' Binary thresholds are always written, converted to DAC counts through k_lim and
            ' q_lim.
            ret_val = ret_val + Convert.ToString(CInt(k_lim * Convert.ToSingle(nud_bin_L.Value) + q_lim), 16).PadLeft(4, "0").ToUpper
            ret_val = ret_val + Convert.ToString(CInt(k_lim * Convert.ToSingle(nud_bin_H.Value) + q_lim), 16).PadLeft(4, "0").ToUpper
            Return ret_val
        End Get
    End Property
    Private SubPanel As Frame = Frame.Nastavení

    ''' <summary>
    ''' A single handler serves both limit boxes and both checkboxes. Raising Zmena here notifies
    ''' the owner of any change.
    ''' </summary>
    Private Sub Limit_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_lim_H.ValueChanged, nud_lim_L.ValueChanged, cb_h_limit.CheckedChanged, cb_l_limit.CheckedChanged
        Dim pom As Single = 0

        ' A value whose DAC count falls outside 0..4095 is pulled back to the nearest boundary
        ' value. Setting Value re-enters this handler once, and the second pass finds it in range.
        If sender.Equals(nud_lim_H) Then
            pom = k_lim * Convert.ToSingle(nud_lim_H.Value) + q_lim
            If (pom < 0) Then
                nud_lim_H.Value = -q_lim / k_lim
            ElseIf (pom > 4095) Then
                nud_lim_H.Value = (4095 - q_lim) / k_lim
            End If
        End If

        If sender.Equals(nud_lim_L) Then
            pom = k_lim * Convert.ToSingle(nud_lim_L.Value) + q_lim
            If (pom < 0) Then
                nud_lim_L.Value = -q_lim / k_lim
            ElseIf (pom > 4095) Then
                nud_lim_L.Value = (4095 - q_lim) / k_lim
            End If
        End If

        ' A limit box is editable only while its checkbox is ticked.
        nud_lim_H.Enabled = cb_h_limit.Checked
        nud_lim_L.Enabled = cb_l_limit.Checked

        Graf.ImageIndex = Convert.ToByte(cb_l_limit.Checked) * 2 + Convert.ToByte(cb_h_limit.Checked) + 4 * Convert.ToByte(nud_in_L.Value > nud_in_H.Value)
        Graf_2.ImageIndex = Graf.ImageIndex
        RaiseEvent Zmena()

    End Sub

    ''' <summary>
    ''' Applies the same 0..4095 DAC clamp as Limit_Changed, using k_lim and q_lim, to the binary
    ''' thresholds.
    ''' </summary>
    Private Sub E_bin_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_bin_H.ValueChanged, nud_bin_L.ValueChanged
        Dim pom As Single = 0

        If sender.Equals(nud_bin_H) Then
            pom = k_lim * Convert.ToSingle(nud_bin_H.Value) + q_lim
            If (pom < 0) Then
                nud_bin_H.Value = -q_lim / k_lim
            ElseIf (pom > 4095) Then
                nud_bin_H.Value = (4095 - q_lim) / k_lim
            End If
        End If

        If sender.Equals(nud_bin_L) Then
            pom = k_lim * Convert.ToSingle(nud_bin_L.Value) + q_lim
            If (pom < 0) Then
                nud_bin_L.Value = -q_lim / k_lim
            ElseIf (pom > 4095) Then
                nud_bin_L.Value = (4095 - q_lim) / k_lim
            End If
        End If

        RaiseEvent Zmena()
    End Sub

    ''' <summary>
    ''' Keeps E_H ≥ E_L. Raising L above H pulls L down to H − 1, but not below 0. Lowering H below
    ''' L pushes H up to L + 1. The correcting assignment re-enters the handler, so Zmena fires
    ''' twice.
    ''' </summary>
    Private Sub nud_E_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_E_L.ValueChanged, nud_E_H.ValueChanged
        If sender.Equals(nud_E_H) Then
            If nud_E_H.Value < nud_E_L.Value Then
                nud_E_H.Value = nud_E_L.Value + 1
            End If
        Else
            If nud_E_H.Value < nud_E_L.Value Then
                nud_E_L.Value = Math.Max(0, nud_E_H.Value - 1)
            End If
        End If
        RaiseEvent Zmena()
    End Sub

    Private Sub nud_in_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_in_H.ValueChanged, nud_in_L.ValueChanged
        ' When the inputs become equal, the old image index decides the nudge (Truncate(index / 4)
        ' is 1 when inverted). H moves −1 if not inverted and +1 if inverted; L moves +1 if not
        ' inverted and −1 if inverted. The index is recomputed afterward, and a user edit clears
        ' the pink highlight.
        If sender.Equals(nud_in_H) Then
            If nud_in_H.Value = nud_in_L.Value Then
                nud_in_H.Value = nud_in_H.Value + 2 * Math.Truncate(Graf.ImageIndex / 4) - 1
            End If
            nud_in_H.BackColor = SystemColors.Window
        Else
            If nud_in_H.Value = nud_in_L.Value Then
                nud_in_L.Value = nud_in_L.Value + 1 - 2 * (Math.Truncate(Graf.ImageIndex / 4))
            End If
            nud_in_L.BackColor = SystemColors.Window
        End If

        Graf.ImageIndex = Convert.ToByte(cb_l_limit.Checked) * 2 + Convert.ToByte(cb_h_limit.Checked) + 4 * Convert.ToByte(nud_in_L.Value > nud_in_H.Value)
        Graf_2.ImageIndex = Graf.ImageIndex


        RaiseEvent Zmena()
    End Sub

    ''' <summary>
    ''' Values outside the control's range stretch Minimum or Maximum to fit and mark the box pink.
    ''' This way decoded values are shown instead of throwing ArgumentOutOfRangeException.
    ''' </summary>
    Sub Nud_Set(ByVal Nud As NumericUpDown, ByVal value As Single)
        If value > Nud.Maximum Then
            Nud.Maximum = value
            Nud.Value = value
            Nud.BackColor = Color.LightPink
        ElseIf value < Nud.Minimum Then
            Nud.Minimum = value
            Nud.Value = value
            Nud.BackColor = Color.LightPink
        Else
            Nud.Value = value
            Nud.BackColor = SystemColors.Window
        End If


    End Sub

    Public Property Nastavení_PID() As String

        Get
            ' Only from firmware "S 9.01" onward is a real block built; otherwise a fixed all-F
            ' string is returned.
            If LanriZa.Firmware_Od_Verze("S 9.01") Then
                Dim k_novy As Single = Form_S_Config.Jednotka.k
                Dim q_novy As Single = Form_S_Config.Jednotka.q
                Dim tv As Single = Form_S_Config.Smart_Info.Tvz / 1000
                Dim kp_pom, kp_pom_2 As Single
                Dim ret_val As String
                Dim Eout_max_1, Eout_max_2 As Single
                ' Kp becomes DAC counts per base input unit at T1 (kp_pom) and T2 (kp_pom_2), and X0
                ' a DAC offset at each. e_pid..h_pid interpolate these linearly in temperature, so
                ' e_pid·T1+f_pid = kp_pom and e_pid·T2+f_pid = kp_pom_2. T1 must differ from T2, and
                ' Emax from Emin.
                kp_pom = Convert.ToSingle(nud_Kp.Value) * k_novy * (DACmaxT1 - DACminT1) / (Emax - Emin)
                kp_pom_2 = Convert.ToSingle(nud_Kp.Value) * k_novy * (DACmaxT2 - DACminT2) / (Emax - Emin)
                ' X0 becomes a DAC offset at each temperature. Example: X0 12, range 4–20, span
                ' 3200 gives (12 − 4) × 3200 / 16 = 1600.
                Eout_max_1 = (Convert.ToSingle(nud_X0.Value) - Emin) * (DACmaxT1 - DACminT1) / (Emax - Emin)
                Eout_max_2 = (Convert.ToSingle(nud_X0.Value) - Emin) * (DACmaxT2 - DACminT2) / (Emax - Emin)

                e_pid = ((kp_pom - kp_pom_2) / (T1 - T2))
                f_pid = ((T1 * kp_pom_2) - (T2 * kp_pom)) / (T1 - T2)
                g_pid = ((Eout_max_1 - Eout_max_2) / (T1 - T2))
                h_pid = ((T1 * Eout_max_2 - T2 * Eout_max_1)) / (T1 - T2)

                'INIT: R0: G[] - Koeficienty pro výpočet výstupního signálu
                ret_val = ""
                ret_val = ret_val + StrBintoStrHex(SigntoStr(e_pid) + SigntoStr(f_pid) + SigntoStr(g_pid) + SigntoStr(h_pid)).Substring(7, 1)
                ret_val += NumtoCrHexStr(e_pid)
                ret_val += NumtoCrHexStr(f_pid)
                ret_val += NumtoCrHexStr(g_pid)
                ret_val += NumtoCrHexStr(h_pid)
                'INIT: R3: W0 - Výchozí hodnota zesílení
                ret_val += NumtoCrNumStrHex2((Convert.ToSingle(nud_W.Value) - q_novy) / k_novy)
                ' A zero Ti or Kp gives Ki = 0 and writes zeros for both anti-windup bounds, which
                ' avoids dividing by zero. Otherwise Ki = Kp·k_novy·tv / Ti, and the bounds are
                ' the output headroom above and below X0 divided by Ki and by the scaled Kp.
                If nud_Ti.Value = 0 Or nud_Kp.Value = 0 Then
                    Ki = 0
                    ret_val = ret_val + NumtoCrNumStrHex2(0) + NumtoCrNumStrHex2(0)
                Else
                    Ki = Convert.ToSingle(nud_Kp.Value) * k_novy * tv / Convert.ToSingle(nud_Ti.Value)
                    'INIT: R4: Iawmax - Hodnota Integ. složky pro zamezení integrátorového rozvu
                    ret_val = ret_val + NumtoCrNumStrHex2((Emax - Convert.ToSingle(nud_X0.Value)) / Ki / (Convert.ToSingle(nud_Kp.Value) * k_novy))
                    'INIT: R5: Iawmin - Hodnota integ. složky pro zamezení integrátorového rozvu
                    ret_val += NumtoCrNumStrHex2((Emin - Convert.ToSingle(nud_X0.Value)) / Ki / (Convert.ToSingle(nud_Kp.Value) * k_novy))
                End If
                'INIT: Kd: R2
                ret_val += NumtoCrNumStrHex2(Convert.ToSingle(nud_Td.Value) * (Convert.ToSingle(nud_Kp.Value) * k_novy) / tv)
                'INIT: Ki: R6
                ret_val += NumtoCrNumStrHex2(Ki)
                Return ret_val
            Else
                ' Returned when the firmware check fails.
                Return "FFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFFF"
            End If
        End Get
        Set(ByVal value As String)
            ' Does nothing before the control is created, or for values that are not 64
            ' characters. Fields: flags 0..7, e..h at 8..39, W at 40, Td term at 48, Ki at 56.
            If Me.Created Then
                If LanriZa.Firmware_Od_Verze("S 9.01") And value.Length = 64 Then
                    Dim ikx As Int16 = 0
                    Dim tv As Single = Form_S_Config.Smart_Info.Tvz / 1000
                    Dim k_novy As Single = Form_S_Config.Jednotka.k


                    Select Case Typ
                        Case Typ_Vystupu.F
                            ikx = 16
                        Case Typ_Vystupu.G
                            ikx = 20
                        Case Typ_Vystupu.H1
                            ikx = 24
                        Case Typ_Vystupu.H2
                            ikx = 28
                    End Select

                    ' Decoded the same way as e..h in Init, choosing the four characters at ikx
                    ' for this output type.
                    e_pid = StrtoSign(StrHextoStrBin(value.Substring(0, 8)).Substring(ikx, 1)) * CrNumStrHex3toNum(value.Substring(8, 8))
                    f_pid = StrtoSign(StrHextoStrBin(value.Substring(0, 8)).Substring(ikx + 1, 1)) * CrNumStrHex3toNum(value.Substring(16, 8))
                    g_pid = StrtoSign(StrHextoStrBin(value.Substring(0, 8)).Substring(ikx + 2, 1)) * CrNumStrHex3toNum(value.Substring(24, 8))
                    h_pid = StrtoSign(StrHextoStrBin(value.Substring(0, 8)).Substring(ikx + 3, 1)) * CrNumStrHex3toNum(value.Substring(32, 8))

                    Try
                        ' Kp and X0 are recovered only at T1, by inverting the getter's kp_pom and
                        ' Eout_max_1. Kp must be set first because Td and Ti divide by it. Any
                        ' exception stops the remaining assignments silently.
                        nud_Kp.Value = (e_pid * T1 + f_pid) * (Emax - Emin) / (DACmaxT1 - DACminT1) / k_novy
                        nud_X0.Value = (g_pid * T1 + h_pid) * (Emax - Emin) / (DACmaxT1 - DACminT1) + Emin
                        nud_W.Value = CrNumStrHex2toNum(value.Substring(40, 8)) * k_novy + Form_S_Config.Jednotka.q
                        nud_Td.Value = CrNumStrHex2toNum(value.Substring(48, 8)) * tv / (Convert.ToSingle(nud_Kp.Value) * k_novy)
                        ' A zero Ki gives Ti 0, matching how the getter writes Ti = 0.
                        Ki = CrNumStrHex2toNum(value.Substring(56, 8))
                        If Ki = 0 Then
                            nud_Ti.Value = 0
                        Else
                            nud_Ti.Value = Convert.ToSingle(nud_Kp.Value) * k_novy * tv / Ki
                        End If
                    Catch ex As Exception

                    End Try


                End If
            End If
        End Set
    End Property

    Private Sub l_help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_help.Click
        ' Shows the help label's tooltip text as a message box.
        MsgBox(Me.ToolTip1.GetToolTip(l_help), MsgBoxStyle.Information, "PID Controller Controls Description")
    End Sub

    ''' <summary>
    ''' Any PID field edit only signals Zmena; the PID string is rebuilt when Nastavení_PID is read.
    ''' </summary>
    Private Sub nud_PID_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_Kp.ValueChanged, nud_X0.ValueChanged, nud_W.ValueChanged, nud_Ti.ValueChanged, nud_Td.ValueChanged
        RaiseEvent Zmena()
    End Sub

End Class
