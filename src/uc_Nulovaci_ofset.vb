''' <summary>
''' Keeps one zero-offset value in a NumericUpDown and turns it to and from an eight-character hex
''' string through Nastavení. Once the control is created, the getter divides the shown value by
''' Form_S_Config.Jednotka.k and the setter multiplies by it; before creation both skip k. Strings
''' of any other length leave the value unchanged, and every value change, including one made by the
''' setter, raises Změna.
''' </summary>
Public Class uc_Nulovací_ofset
    Public Event Změna()

    Public Property Jednotka As String
        Get
            Return l_jednotka.Text
        End Get
        Set(ByVal NovýText As String)
            l_jednotka.Text = NovýText
        End Set
    End Property

    Public Property Nastavení As String
        Get
            If Created Then
                Return NumtoCrNumStrHex2(nud_ofset_value.Value / Form_S_Config.Jednotka.k)
            Else
                Return NumtoCrNumStrHex2(nud_ofset_value.Value)
            End If

        End Get
        Set(ByVal NovýText As String)
            If NovýText.Length = 8 Then
                ' Before the control is created, and for "FFFFFFFF", the value falls back to 1
                ' without scaling by k.
                If NovýText <> "FFFFFFFF" And Created Then
                    nud_ofset_value.Value = (CrNumStrHex2toNum(NovýText.Substring(0, 8)) * Form_S_Config.Jednotka.k)
                Else
                    nud_ofset_value.Value = 1

                End If
            End If

        End Set
    End Property

    Private Sub nud_ValueChanged(sender As Object, e As EventArgs) Handles nud_ofset_value.ValueChanged
        RaiseEvent Změna()
    End Sub


End Class
