''' <summary>
''' Lets the user choose modes for two buttons with radio groups and stores the choice as a string
''' of two-character codes. The setter reads an 8-character code and selects the matching radios. It
''' enables the TL2 options by the device type in the first two characters and by the
''' fitted-hardware bits in Form_S_Config.Osazeni. The getter rebuilds the code from whichever
''' radios are checked. Any radio change raises Zmena.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(S_Config.uc_Tlačítko), "tlacitko.ico")> Public Class uc_Tlačítko

    ''' <summary>
    ''' Holds the last accepted code; the getter keeps only its first 4 characters, which carry the
    ''' device type.
    ''' </summary>
    Dim Konfigurace As String = "FFFFFFFF00"

    ' Indexy do Form_S_Config.Osazeni (bity R66): cb_3 = tlačítka, cb_4 = zdroj v uc_Osazení_snímače.
    Private Const Profil_Tlačítko As Integer = 29
    Private Const Profil_Zdroj As Integer = 28

    Public Event Zmena()

    Public Property Nastavení As String
        Get
            ' Truncating here and then appending gives, for example, prefix "0000", TL1 "01" and
            ' TL2 "02", which return "0000010200", ten characters in all.
            Konfigurace = Konfigurace.Substring(0, 4)
            If rb_TL1_0.Checked Then
                Konfigurace += "00"
            ElseIf rb_TL1_1.Checked Then
                Konfigurace += "01"
            ElseIf rb_TL1_2.Checked Then
                Konfigurace += "02"
            End If
            If rb_TL2_0.Checked Then
                Konfigurace += "00"
            ElseIf rb_TL2_1.Checked Then
                Konfigurace += "01"
            ElseIf rb_TL2_2.Checked Then
                Konfigurace += "02"
            ElseIf rb_TL2_3.Checked Then
                Konfigurace += "03"
            ElseIf rb_TL2_4.Checked Then
                Konfigurace += "04"
            ElseIf rb_TL2_5.Checked Then
                Konfigurace += "05"
            ElseIf rb_TL2_6.Checked Then
                Konfigurace += "06"
            End If
            ' The result is two characters longer than the 8 the setter accepts, so passing it
            ' straight back leaves the control unchanged.
            Return Konfigurace + "00"
        End Get
        Set(ByVal SET_NAST As String)
            ' Any other length, or the all-F code, is ignored and leaves both the radios and
            ' Konfigurace untouched.
            If (SET_NAST.Length = 8) And (SET_NAST <> "FFFFFFFF") Then
                Konfigurace = SET_NAST
                Dim Konf As String
                Konf = SET_NAST.Substring(4, 2)
                If Konf = "01" Then 'tlačítko1
                    rb_TL1_1.Checked = True
                ElseIf Konf = "02" Then
                    rb_TL1_2.Checked = True
                Else
                    rb_TL1_0.Checked = True
                End If
                rb_TL1_1.Enabled = Form_S_Config.Osazeni(Profil_Tlačítko)
                rb_TL1_2.Enabled = Form_S_Config.Osazeni(Profil_Tlačítko)

                ' For type "01" or "02", only TL2 option 4 stays usable and it is forced on, so
                ' characters 6–7 of the code are never read.
                If (SET_NAST.Substring(0, 2) = "01") Or (SET_NAST.Substring(0, 2) = "02") Then 'Binární detektor požáru
                    rb_TL2_0.Enabled = False
                    rb_TL2_1.Enabled = False
                    rb_TL2_2.Enabled = False
                    rb_TL2_3.Enabled = False
                    rb_TL2_4.Enabled = True
                    rb_TL2_4.Checked = True
                    rb_TL2_5.Enabled = False
                    rb_TL2_6.Enabled = False
                Else 'Klasický detektor
                    rb_TL2_0.Enabled = True
                    rb_TL2_1.Enabled = True
                    rb_TL2_2.Enabled = Form_S_Config.Osazeni(Profil_Tlačítko)
                    ' Option 3 needs both the button bit and the power-source bit set.
                    rb_TL2_3.Enabled = Form_S_Config.Osazeni(Profil_Tlačítko) And Form_S_Config.Osazeni(Profil_Zdroj)
                    rb_TL2_4.Enabled = False
                    rb_TL2_5.Enabled = False
                    rb_TL2_6.Enabled = False


                    Konf = SET_NAST.Substring(6, 2)
                    If Konf = "01" Then 'tlačítko2
                        rb_TL2_1.Checked = True
                    ElseIf Konf = "02" Then
                        rb_TL2_2.Checked = True
                    ElseIf Konf = "03" Then
                        rb_TL2_3.Checked = True
                    ElseIf Konf = "04" Then
                        rb_TL2_4.Checked = True
                    ElseIf Konf = "05" Then
                        rb_TL2_5.Checked = True
                    ElseIf Konf = "06" Then
                        rb_TL2_6.Checked = True
                    Else
                        rb_TL2_0.Checked = True
                    End If
                End If
            End If

        End Set
    End Property

    ''' <summary>
    ''' Assigning Checked in the setter also lands here, and switching a radio fires both the
    ''' uncheck and the check, so Zmena can be raised twice.
    ''' </summary>
    Private Sub rb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rb_TL1_0.CheckedChanged, rb_TL1_1.CheckedChanged, rb_TL1_2.CheckedChanged, rb_TL2_0.CheckedChanged, rb_TL2_1.CheckedChanged, rb_TL2_2.CheckedChanged, rb_TL2_3.CheckedChanged, rb_TL2_4.CheckedChanged, rb_TL2_5.CheckedChanged, rb_TL2_6.CheckedChanged
        RaiseEvent Zmena()
    End Sub
End Class
