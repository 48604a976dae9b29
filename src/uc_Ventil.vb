''' <summary>
''' A user control that packs a valve's on/off state, immediate-reset flag, hours, minutes and Q1
''' into one eight-character hex string through Nastaveni, and unpacks such a string back onto its
''' controls. One handler takes the tracked control changes, keeps minutes and the Q1 radio buttons
''' consistent, and raises Zmena.
''' </summary>
Public Class uc_Ventil
    Public Event Zmena()


    Public Property Nastaveni() As String
        Get
            If rb_on.Checked Then
                ' After the flag byte come hours, minutes and Q1 as two uppercase hex digits each,
                ' so 1 h, 30 min and Q1 5 give "011E05".
                Return StrBintoStrHex(BooltoStr(rb_nulovani_hned_on.Checked) & "1").Substring(6, 2) & _
                        (Convert.ToString(Convert.ToByte(nud_hod.Value), 16).PadLeft(2, "0"c) & _
                        Convert.ToString(Convert.ToByte(nud_min.Value), 16).PadLeft(2, "0"c) & _
                        Convert.ToString(Convert.ToByte(nud_Q1.Value), 16).PadLeft(2, "0"c)).ToUpper
            Else : Return "FFFFFFFF"
            End If
        End Get
        Set(ByVal Value As String)
            If Value <> "FFFFFFFF" Then
                rb_on.Checked = True
                If Convert.ToBoolean(Convert.ToByte(StrHextoStrBin(Value).Substring(6, 1))) Then
                    rb_nulovani_hned_on.Checked = True
                Else : rb_nulovani_hned_off.Checked = True
                End If
                nud_hod.Value = Convert.ToByte(Value.Substring(2, 2), 16)
                nud_min.Value = Convert.ToByte(Value.Substring(4, 2), 16)
                nud_Q1.Value = Convert.ToByte(Value.Substring(6, 2), 16)
                If nud_Q1.Value = 0 Then rb_Q1_no.Checked = True Else : rb_Q1_yes.Checked = True
            Else : rb_off.Checked = True
            End If
        End Set
    End Property

    Private Sub Ventil_Zmena(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles rb_on.CheckedChanged, nud_hod.ValueChanged, nud_min.ValueChanged, nud_Q1.ValueChanged, rb_Q1_no.CheckedChanged, rb_Q1_yes.CheckedChanged _
    , rb_nulovani_hned_on.CheckedChanged, rb_nulovani_hned_off.CheckedChanged

        ' With zero hours, minutes cannot drop below 6, and this change re-enters the handler.
        If nud_hod.Value = 0 Then
            If nud_min.Value < 6 Then nud_min.Value = 6
        End If

        If sender.Equals(nud_Q1) Then
            If nud_Q1.Value = 0 Then rb_Q1_no.Checked = True Else : rb_Q1_yes.Checked = True
        ElseIf sender.Equals(rb_Q1_no) And rb_Q1_no.Checked Then
            nud_Q1.Value = 0
        ElseIf sender.Equals(rb_Q1_yes) And rb_Q1_yes.Checked And nud_Q1.Value = 0 Then
            rb_Q1_no.Checked = True
        End If

        RaiseEvent Zmena()
    End Sub

End Class
