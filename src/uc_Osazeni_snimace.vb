''' <summary>
''' A user control that shows a sensor configuration word as 18 checkboxes. The Nastavení property
''' converts between the checkbox states and an 8-character hex string using LanriZa's binary/hex
''' helpers, with cb_1 as the lowest bit and cb_18 as the highest used bit. Firmware relabels cb_5
''' and cb_6 and sets whether cb_18 is visible. A change to any checkbox raises Zmena, including
''' changes made by setting Nastavení.
''' </summary>
Public Class uc_Osazení_snímače

    Public Event Zmena()

    ''' <summary>Nastavení firmware</summary>
    Public WriteOnly Property Firmware() As String
        Set(ByVal value As String)
            ' The value must have at least four characters, or Substring throws.
            Select Case value.Substring(0, 4)
                Case "S 1.", "S 2.", "S 3.", "S 4.", "S 5.", "S 6."
                    cb_5.Text = "LED"
                    cb_6.Text = "výstup tranzistor OC"
                Case Else
                    cb_5.Text = "LED1 && TOC1"
                    cb_6.Text = "LED2 && TOC2"
            End Select

            ' The visibility of cb_18 comes from LanriZa's check against "S 7.07".
            cb_18.Visible = LanriZa.Firmware_Od_Verze("S 7.07")
        End Set
    End Property

    ''' <summary>Čívo nastavení konfiguraci snímače</summary>
    Public Property Nastavení() As String
        Get
            Dim str_out As String

            ' Convert.ToByte turns each Boolean into 1 or 0, so this builds an 18-character string
            ' of digits, with cb_18 first (most significant) and cb_1 last.
            str_out = Convert.ToByte(cb_18.Checked) & Convert.ToByte(cb_17.Checked) & Convert.ToByte(cb_16.Checked) & Convert.ToByte(cb_15.Checked) & Convert.ToByte(cb_14.Checked) & Convert.ToByte(cb_13.Checked) & Convert.ToByte(cb_12.Checked) & Convert.ToByte(cb_11.Checked) & Convert.ToByte(cb_10.Checked) & Convert.ToByte(cb_9.Checked) & Convert.ToByte(cb_8.Checked) & Convert.ToByte(cb_7.Checked) & Convert.ToByte(cb_6.Checked) & Convert.ToByte(cb_5.Checked) & Convert.ToByte(cb_4.Checked) & Convert.ToByte(cb_3.Checked) & Convert.ToByte(cb_2.Checked) & Convert.ToByte(cb_1.Checked)
            ' Fills the 14 unused high bits with ones. When every box is unchecked, the result is
            ' 14 ones followed by 18 zeros.
            str_out = str_out.PadLeft(32, "1"c)
            str_out = LanriZa.StrBintoStrHex(str_out)

            Return str_out
        End Get
        Set(ByVal str_in As String)
            ' A string of any other length is ignored, and the checkboxes keep their states.
            If str_in.Length = 8 Then
                Dim str_bin As String
                ' Index 31 is the least significant bit and maps to cb_1. Indices 14 to 31 cover
                ' the 18 boxes, and bits 0 to 13 are not read.
                str_bin = LanriZa.StrHextoStrBin(str_in)

                ' Each assignment that changes a box fires CheckedChanged, so one set can raise
                ' Zmena several times.
                cb_1.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(31, 1)))
                cb_2.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(30, 1)))
                cb_3.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(29, 1)))
                cb_4.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(28, 1)))
                cb_5.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(27, 1)))
                cb_6.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(26, 1)))
                cb_7.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(25, 1)))
                cb_8.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(24, 1)))
                cb_9.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(23, 1)))
                cb_10.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(22, 1)))
                cb_11.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(21, 1)))
                cb_12.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(20, 1)))
                cb_13.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(19, 1)))
                cb_14.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(18, 1)))
                cb_15.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(17, 1)))
                cb_16.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(16, 1)))
                cb_17.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(15, 1)))
                cb_18.Checked = Convert.ToBoolean(Convert.ToByte(str_bin.Substring(14, 1)))
            End If
        End Set
    End Property

    ''' <summary>
    ''' This single handler serves all 18 checkboxes.
    ''' </summary>
    Private Sub cb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_18.CheckedChanged, cb_17.CheckedChanged, cb_16.CheckedChanged, cb_15.CheckedChanged, cb_14.CheckedChanged, cb_13.CheckedChanged, cb_12.CheckedChanged, cb_11.CheckedChanged, cb_10.CheckedChanged, cb_9.CheckedChanged, cb_8.CheckedChanged, cb_7.CheckedChanged, cb_6.CheckedChanged, cb_5.CheckedChanged, cb_4.CheckedChanged, cb_3.CheckedChanged, cb_2.CheckedChanged, cb_1.CheckedChanged
        RaiseEvent Zmena()
    End Sub

End Class
