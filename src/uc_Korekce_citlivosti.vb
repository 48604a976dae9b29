''' <summary>
''' A user control holds two sensitivity correction constants, a for the low part and b for the high
''' part, and two spinners, nud_l and nud_h, that multiply them. The Nastavení setter parses a
''' 16-character hex string into a and b, clamps them to a magnitude between 0.9 and 1.1, shows
''' them, and resets the spinners to 1. The getter encodes the products back into the same layout.
''' Zlom switches the high-part controls on and off, and Nastavení reads that state, so Zlom must be
''' set before the settings string. Each spinner change is range-checked and raises Změna.
''' </summary>
Public Class uc_Korekce_citlivosti
    Dim a As Single = 1.0#      ' konstanty  -> obsaženy v aktuální hodnotě korekce
    Dim b As Single = 1.0#
    ''' <summary>
    ''' These bounds limit the magnitude of both stored constants and of each constant multiplied by
    ''' its spinner.
    ''' </summary>
    Dim korekce_max As Single = 1.1#
    Dim korekce_min As Single = 0.9#

    Public Event Změna()

    Public Property Zlom() As Boolean
        Get
            ' The visibility of the high-part label is also the mode flag that Nastavení and
            ' nud_ValueChanged test.
            Return l_h.Visible
        End Get
        Set(ByVal value As Boolean)
            l_h.Visible = value
            l_l.Visible = value
            tb_aktualni_korekce_h.Visible = value
            nud_h.Visible = value
            cb_společná_korekce.Visible = value
        End Set
    End Property

    Public Property Nastavení() As String
        Get
            If l_h.Visible = True Then           ' it is a zlom
                If cb_společná_korekce.Checked = True Then           ' + cb_společná_korekce = Checked
                    ' With a shared correction, the high field uses nud_l as its multiplier but
                    ' still multiplies it by b.
                    Return LanriZa.NumtoCrNumStrHex2(a * nud_l.Value) & LanriZa.NumtoCrNumStrHex2(b * nud_l.Value)
                Else
                    Return LanriZa.NumtoCrNumStrHex2(a * nud_l.Value) & LanriZa.NumtoCrNumStrHex2(b * nud_h.Value)
                End If
            Else                                  ' it is not a zlom
                ' Without a break, the second 8-character field is a fixed literal instead of an
                ' encoded value.
                Return LanriZa.NumtoCrNumStrHex2(a * nud_l.Value) & "007F8000"
            End If
        End Get
        Set(ByVal value As String)
            ' A string of any other length leaves a and b unchanged, but the spinners are still
            ' reset below.
            If value.Length = 16 Then           ' načti novou hodnotu
                ' A field of "FFFFFFFF" resets its constant to 1.0 rather than being parsed.
                If value.Substring(0, 8) <> "FFFFFFFF" Then
                    a = LanriZa.CrNumStrHex2toNum(value.Substring(0, 8))
                Else
                    a = 1.0#
                End If
                ' Clamps the magnitude to 0.9–1.1 and keeps the sign; zero becomes 0.9.
                If Math.Abs(a) > korekce_max Then
                    a = Math.Sign(a) * korekce_max
                End If
                If Math.Abs(a) < korekce_min Then
                    a = If(a < 0, -korekce_min, korekce_min)
                End If
                tb_aktualni_korekce_l.Text = a.ToString("0.000")
                ' b is parsed only when Zlom is already on.
                If l_h.Visible = True Then
                    If value.Substring(8, 8) <> "FFFFFFFF" Then
                        b = LanriZa.CrNumStrHex2toNum(value.Substring(8, 8))
                    Else
                        b = 1.0#
                    End If
                    If Math.Abs(b) > korekce_max Then
                        b = Math.Sign(b) * korekce_max
                    End If
                    If Math.Abs(b) < korekce_min Then
                        b = If(b < 0, -korekce_min, korekce_min)
                    End If
                    tb_aktualni_korekce_h.Text = b.ToString("0.000")
                End If
            End If
                ' Resetting to 1 makes the new constants alone the correction; a real change
                ' re-enters nud_ValueChanged.
                nud_h.Value = 1
                nud_l.Value = 1
        End Set
    End Property

    Private Sub cb_společná_korekce_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cb_společná_korekce.CheckedChanged
        ' In shared mode the getter ignores nud_h, so it is disabled.
        nud_h.Enabled = Not cb_společná_korekce.Checked
    End Sub

    Private Sub nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_l.ValueChanged, nud_h.ValueChanged
        ' Keeps each spinner times its stored constant between 0.9 and 1.1; a shared correction
        ' also keeps nud_l times b there. For example, a = 1.05 with nud_l = 1.1 gives 1.155, so
        ' nud_l becomes 1.1 / 1.05 ≈ 1.048. Each assignment re-enters this handler.
        If Math.Abs(nud_l.Value * a) < korekce_min Then
            nud_l.Value = Math.Sign(nud_l.Value) * korekce_min / a
        End If
        If Zlom And cb_společná_korekce.Checked And Math.Abs(nud_l.Value * b) < korekce_min Then
            nud_l.Value = Math.Sign(nud_l.Value) * korekce_min / b
        End If
        If Math.Abs(nud_h.Value * b) < korekce_min Then
            nud_h.Value = Math.Sign(nud_h.Value) * korekce_min / b
        End If
        If Math.Abs(nud_l.Value * a) > korekce_max Then
            nud_l.Value = Math.Sign(nud_l.Value) * korekce_max / a
        End If
        If Zlom And cb_společná_korekce.Checked And Math.Abs(nud_l.Value * b) > korekce_max Then
            nud_l.Value = Math.Sign(nud_l.Value) * korekce_max / b
        End If
        If Math.Abs(nud_h.Value * b) > korekce_max Then
            nud_h.Value = Math.Sign(nud_h.Value) * korekce_max / b
        End If
        ' Math.Sign(0) is 0, so the clamps above leave a zero spinner at 0; this step lifts it to
        ' the minimum.
        If nud_l.Value = 0 Then
            nud_l.Value = korekce_min
        End If
        If nud_h.Value = 0 Then
            nud_h.Value = korekce_min
        End If
        RaiseEvent Změna()
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs)

    End Sub
End Class
