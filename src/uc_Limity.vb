Imports System.ComponentModel
Public Class uc_Limity
    Public Event Zmena()
    ''' <summary>
    ''' Unit multiplier written into both multiplier fields of Nastavení and used as the divisor
    ''' when Nastavení is parsed.
    ''' </summary>
    Dim Násobek_jednotky As Single = 1
    Public Property Jednotka_název As String
        Get
            Return l_jednotka_1.Text
        End Get
        Set(ByVal NovýText As String)
            l_jednotka_1.Text = NovýText
            l_jednotka_2.Text = NovýText
            l_jednotka_3.Text = NovýText
            l_jednotka_4.Text = NovýText
        End Set
    End Property

    Public Property Nastavení As String
        Get
            ' Six fields in order: multiplier, max high, max low, multiplier, calibration high,
            ' calibration low; the setter reads them back as 8-character slices.
            Return NumtoCrNumStrHex2(Násobek_jednotky) & NumtoCrNumStrHex2(nud_max_high.Value) & NumtoCrNumStrHex2(nud_max_low.Value) _
            & NumtoCrNumStrHex2(Násobek_jednotky) & NumtoCrNumStrHex2(nud_kalib_high.Value) & NumtoCrNumStrHex2(nud_kalib_low.Value)
        End Get
        Set(ByVal NovýText As String)
            ' A string of any other length is ignored and leaves all four values unchanged.
            If NovýText.Length = 48 Then
                ' Each value is the stored multiplier times the stored number, divided by the
                ' current multiplier; e.g. stored 2 and 50 with current 1 gives 100.
                nud_max_high.Value = (CrNumStrHex2toNum(NovýText.Substring(0, 8)) * CrNumStrHex2toNum(NovýText.Substring(8, 8))) / Násobek_jednotky
                nud_max_low.Value = (CrNumStrHex2toNum(NovýText.Substring(0, 8)) * CrNumStrHex2toNum(NovýText.Substring(16, 8))) / Násobek_jednotky
                nud_kalib_high.Value = (CrNumStrHex2toNum(NovýText.Substring(24, 8)) * CrNumStrHex2toNum(NovýText.Substring(32, 8))) / Násobek_jednotky
                nud_kalib_low.Value = (CrNumStrHex2toNum(NovýText.Substring(24, 8)) * CrNumStrHex2toNum(NovýText.Substring(40, 8))) / Násobek_jednotky

            End If

        End Set
    End Property
    Public ReadOnly Property Limit_Adam As String
        Get
            ' Calibration low comes first, then high; each is formatted with up to two decimals
            ' and padded or cut to 8 characters, e.g. 12.5 becomes "    12.5".
            Return StrChartoStrHex((nud_kalib_low.Value.ToString("0.##").PadLeft(8, " ")).Substring(0, 8) & (nud_kalib_high.Value.ToString("0.##").PadLeft(8, " ")).Substring(0, 8)).ToUpper
        End Get
    End Property


    Public Property Násobek_Pa As Single
        Get
            Return Násobek_jednotky
        End Get
        Set(ByVal Value As Single)
            Násobek_jednotky = Value
        End Set
    End Property


    ''' <summary>
    ''' Setting Nastavení raises Zmena once for each value that actually changes.
    ''' </summary>
    Private Sub nud_ValueChanged(sender As Object, e As EventArgs) Handles _
      nud_max_high.ValueChanged, nud_max_low.ValueChanged, nud_kalib_high.ValueChanged, nud_kalib_low.ValueChanged
        RaiseEvent Zmena()
    End Sub


End Class
