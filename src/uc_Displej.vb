''' <summary>
''' Keeps an eight-digit hex configuration string in step with the display controls. The format
''' radio buttons own digit 5, the on/off buttons and the backlight tab own digit 4, and the
''' contrast box owns digits 6–7. Reading Nastavení rebuilds the string from the controls, setting
''' it updates the controls, and any control change raises Zmena.
''' </summary>
Public Class uc_Displej

    ''' <summary>
    ''' Digits 0–3 are never rewritten here; they keep whatever was last set.
    ''' </summary>
    Private Konfigurace As String = "FFFFFFFF" 'Dim se uchovává vnitřní reprezentace konfiguace, Jednotlivé výrazy jsou ve formátu hex, tam kde je [...] je to první znak v hexadecimálním formátu, FF000[...]00FE na konci se nastavuje kontrast
    Public Event Zmena()
    Public Property Nastavení() As String ' Z konfigurace se snimou informace pro vlastní kontroly kontrol aaz podle vnitrni reprezentace je nastavuje ikonropavých oken
        Get
            For Each objekt As Control In gb_Displej_Formát.Controls
                If objekt.GetType.Equals(rb_1_3.GetType) Then If CType(objekt, RadioButton).Checked Then Konfigurace = Konfigurace.Substring(0, 5) & objekt.Tag & Konfigurace.Substring(6, 2)
            Next
            For Each objekt As RadioButton In gb_Displej_on_off.Controls
                ' The checked button's Tag is ORed with the selected tab's Tag and written as hex;
                ' the setter reads bit 8 back as on/off and bit 4 as the tab index.
                If objekt.Checked Then Konfigurace = Konfigurace.Substring(0, 4) & Convert.ToString(CShort(objekt.Tag) Or CShort(tc_Podsvit.SelectedTab.Tag), 16) & Konfigurace.Substring(5, 3)
            Next
            ' For example, a contrast of 10 becomes "0a", which is uppercased on return.
            Konfigurace = Konfigurace.Substring(0, 6) & Convert.ToString(Convert.ToInt16(nud_Kontrast.Value), 16).PadLeft(2, "0"c)
            Return Konfigurace.ToUpper
        End Get
        Set(ByVal kfg As String)
            ' A parse error silently stops the update, so controls set before it keep their new
            ' state.
            Try
                Konfigurace = kfg
                For Each objekt As Control In gb_Displej_Formát.Controls
                    If objekt.GetType.Equals(rb_1_3.GetType) Then CType(objekt, RadioButton).Checked = objekt.Tag.Equals(Konfigurace.Substring(5, 1))
                Next
                For Each objekt As RadioButton In gb_Displej_on_off.Controls
                    ' Only bit 8 of digit 4 is compared, as the decimal text "0" or "8"; for
                    ' example, digit C gives "8".
                    objekt.Checked = objekt.Tag.Equals((Convert.ToInt16(Konfigurace.Substring(4, 1), 16) And Convert.ToInt16("8", 16)).ToString)
                Next
                tc_Podsvit.SelectTab((Convert.ToInt16(Konfigurace.Substring(4, 1), 16) And Convert.ToInt16("4", 16)) \ 4)
                ' Keeps the low six bits of the whole value, so a last byte of 3F gives 63.
                nud_Kontrast.Value = Convert.ToUInt64(Konfigurace, 16) Mod 64
            Catch e As Exception

            End Try
        End Set

    End Property

    Public WriteOnly Property Digit_navíc As Boolean

        Set(value As Boolean)
            rb_5_0.Visible = value
            rb_4_1.Visible = value
            rb_3_2.Visible = value
            rb_2_3.Visible = value
            rb_1_4.Visible = value
            l50b.Visible = value
            l50p.Visible = value
            l41b.Visible = value
            l41p.Visible = value
            l32b.Visible = value
            l32p.Visible = value
            l23b.Visible = value
            l23p.Visible = value
            l14b.Visible = value
            l14p.Visible = value
        End Set

    End Property

    Private Sub ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_Kontrast.ValueChanged, rb_1_3.CheckedChanged, rb_2_2.CheckedChanged, rb_3_1.CheckedChanged, rb_4_0.CheckedChanged, rb_Displej_off.CheckedChanged, rb_1_4.CheckedChanged, rb_2_3.CheckedChanged, rb_3_2.CheckedChanged, rb_4_1.CheckedChanged, rb_5_0.CheckedChanged, tc_Podsvit.Click
        RaiseEvent Zmena()
    End Sub

End Class
