''' <summary>
''' Couples a filter coefficient k in nud_k with a time constant tau in nud_tau through k =
''' e^(-t1/1000/tau), where t1 starts at 1000 and Nastavit replaces it with
''' Form_S_Config.Smart_Info.Tvz. Editing either box recomputes the other and sets the on/off radio
''' buttons, and a zero in either zeroes both. Hodnota reports k only while on, and each change
''' raises Zmena.
''' </summary>
Public Class uc_Filtr


    Private t1 As Single = 1000
    Public Property Hodnota() As Single
        Get
            If RadioButton_on.Checked Then
                Return nud_k.Value
            Else
                Return 0
            End If
        End Get
        Set(ByVal value As Single)
            nud_k.Value = value
        End Set
    End Property
    Public WriteOnly Property Nastavit() As String
        Set(ByVal value As String)
            If value.Length = 24 Then
                nud_k.Value = CrNumStrHex3toNum(value.Substring(16, 8).PadLeft(8, "0"))
                t1 = Form_S_Config.Smart_Info.Tvz
                ' Called directly because ValueChanged does not fire when the loaded k equals the
                ' current one, and tau would then not follow the new t1.
                nud_k_ValueChanged(Me, EventArgs.Empty)
            End If

        End Set
    End Property


#Region "Event"
    Public Event Zmena()


#End Region

    Private Sub RadioButton_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_on.CheckedChanged
        If RadioButton_on.Checked = False Then
            nud_k.Value = 0
        End If
        RaiseEvent Zmena()
    End Sub

    Private Sub nud_k_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_k.ValueChanged

        If nud_k.Value = 0 Then
            RadioButton_off.Checked = True
            nud_tau.Value = 0
        Else
            RadioButton_on.Checked = True
            ' = (-0.001 * t1s / LN(ao.Val))

            nud_tau.Value = Math.Min((-t1 / 1000) / Math.Log(nud_k.Value), 360)
        End If
        RaiseEvent Zmena()

    End Sub

    Private Sub nud_tau_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nud_tau.ValueChanged
        If nud_tau.Value = 0 Then
            RadioButton_off.Checked = True
            nud_k.Value = 0
        Else
            RadioButton_on.Checked = True
            'cte.Val = EXP(-0.001 * t1s / ai.Tvz.Val)

            nud_k.Value = Math.Min(Math.E ^ (-t1 / 1000 / nud_tau.Value), 0.999)
        End If
        RaiseEvent Zmena()
    End Sub
End Class
