''' <summary>
''' Converts between an eight-hex-digit datalogger setting string and this control's radio buttons
''' and hour, minute and second spinners, raising Zmena when the watched controls change. Reading
''' Nastaveni builds the string from the controls, assigning it parses the string back into them,
''' and "FFFFFFFF" means off both ways.
''' </summary>
Public Class uc_Datalogger_Cfg

    Public Event Zmena()

    Public Property Nastaveni As String
        Get
            If rb_on.Checked = True Then
                ' The first byte comes from the bit string "0", z0, "0", Y, "0111", so the two
                ' choices sit at bit indexes 1 and 3 and the low nibble stays 0111.
                Return (Convert.ToString(Convert.ToByte("0" + LanriZa.BooltoStr(rb_z0.Checked) + "0" + LanriZa.BooltoStr(rb_Y.Checked) + "0111", 2), 16).PadLeft(2, "0"c) + _
                       Convert.ToString(Convert.ToByte(nud_hod.Value), 16).PadLeft(2, "0"c) + _
                       Convert.ToString(Convert.ToByte(nud_min.Value), 16).PadLeft(2, "0"c) + _
                       Convert.ToString(Convert.ToByte(nud_sec.Value), 16).PadLeft(2, "0"c)).ToUpper()
            Else
                Return "FFFFFFFF"
            End If
        End Get
        Set(value As String)
            'XXYYMMSS

            If value <> "FFFFFFFF" Then
                ' The value needs at least eight characters, and each spinner throws if its parsed
                ' byte falls outside its Minimum and Maximum.
                nud_hod.Value = Convert.ToByte(value.Substring(2, 2), 16)
                nud_min.Value = Convert.ToByte(value.Substring(4, 2), 16)
                nud_sec.Value = Convert.ToByte(value.Substring(6, 2), 16)

                rb_on.Checked = True

                ' Indexes 1 and 3 of the binary text match where the getter writes the z0 and Y
                ' flags.
                rb_z0.Checked = LanriZa.StrHextoStrBin(value.Substring(0, 2)).Substring(1, 1) = "1"
                rb_z1.Checked = Not rb_z0.Checked
                rb_Y.Checked = LanriZa.StrHextoStrBin(value.Substring(0, 2)).Substring(3, 1) = "1"
                rb_X.Checked = Not rb_Y.Checked
            Else
                rb_off.Checked = True
            End If

        End Set
    End Property

    ''' <summary>
    ''' Assigning Nastaveni changes these controls too, so one assignment can raise Zmena several
    ''' times.
    ''' </summary>
    Private Sub Ctrl_ValueChanged(sender As System.Object, e As System.EventArgs) Handles rb_on.CheckedChanged, rb_z0.CheckedChanged, nud_min.ValueChanged, nud_hod.ValueChanged, nud_sec.ValueChanged, rb_X.CheckedChanged
        RaiseEvent Zmena()
    End Sub

End Class
