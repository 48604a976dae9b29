''' <summary>
''' Shows a type name in a text box; Nastavení converts it to and from hex via LanriZa, padded to 16
''' characters, and each edit raises Zmena.
''' </summary>
Public Class uc_Typ

    Public Event Zmena()


    Public Property Nastavení As String
        Get
            Return LanriZa.StrChartoStrHex(tb_Typ.Text.PadRight(16, " "c))
        End Get
        Set(value As String)
            tb_Typ.Text = LanriZa.StrHextoStrChar(value).TrimEnd()
        End Set
    End Property


    Private Sub tb_Typ_TextChanged(sender As System.Object, e As System.EventArgs) Handles tb_Typ.TextChanged
        RaiseEvent Zmena()
    End Sub
End Class
