Imports System.Reflection

<Collection("Hlavní okno")>
Public Class PreferencesTests

    ' A key pressed on the main form, which sees keys first (KeyPreview).
    Shared Sub Klávesa(ByVal f As Form, ByVal k As Keys)
        ' Reflection calls the protected Control.OnKeyDown directly, raising KeyDown with no real
        ' key event, so the window does not need focus.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {New KeyEventArgs(k)})
    End Sub

    ''' <summary>
    ''' The items are returned in index order, matching the Integer rows of the separator Theory
    ''' below.
    ''' </summary>
    Shared Function Oddělovače(ByVal f As Form_S_Config) As ToolStripMenuItem()
        Return {f.tsmi_do_auto, f.tsmi_do_tečka, f.tsmi_do_čárka}
    End Function

    <Fact>
    Sub F10_menu_sets_icon_size_port_button_and_advanced_options()
        Dim f = Ui.Hlavní
        Klávesa(f, Keys.F10)
        Assert.True(f.cms_Nastavení.Visible)
        f.tsmi_ico_32.PerformClick()
        Assert.Equal(New Drawing.Size(32, 32), f.ts_Datalogger_menu.ImageScalingSize)
        Assert.Equal(New Drawing.Size(32, 32), f.ts_Tlačítková_lišta.ImageScalingSize)
        ' Changing the icon size also resizes the form, to 760x430 for 32-pixel icons and to
        ' 508x382 for 16.
        Assert.Equal(New Drawing.Size(760, 430), f.Size)
        f.tsmi_ico_16.PerformClick()
        Assert.Equal(New Drawing.Size(16, 16), f.ts_Tlačítková_lišta.ImageScalingSize)
        Assert.Equal(New Drawing.Size(508, 382), f.Size)
        f.Panel_COM_Port.Show()
        ' Each item is clicked twice, so both end in their starting state; after every click the
        ' port button, the fitted-hardware button and the COM panel's extended options must follow
        ' the checks.
        For Each i In {f.tsmi_com, f.tsmi_nastaveni, f.tsmi_com, f.tsmi_nastaveni}
            Dim Bylo = i.Checked
            i.PerformClick()
            Assert.NotEqual(Bylo, i.Checked)
            Assert.Equal(f.tsmi_com.Checked, f.tsb_Nastavení_Portu.Available)
            Assert.Equal(f.tsmi_nastaveni.Checked, f.tsb_Osazení.Available)
            Assert.Equal(f.tsmi_nastaveni.Checked, f.uc_Připojení_COM.Rozšířené_volby)
        Next
        f.cms_Nastavení.Close()
    End Sub

    ' A new main form reads the saved settings as the program does at its next start.
    <Theory>
    <InlineData(0, "Auto")>
    <InlineData(1, "Tečka")>
    <InlineData(2, "Čárka")>
    <InlineData(0, "")>
    Sub Separator_choice_is_saved_and_read_at_the_next_start(ByVal i As Integer, ByVal Uloženo As String)
        ' The saved setting is kept and written back in Finally, so the user's own setting
        ' survives the test.
        Dim S = Global.S_Config.My.MySettings.Default, Bylo = S.Decimal_point
        Oddělovače(Ui.Hlavní)(i).PerformClick()
        ' Mono saves the untouched default "Auto" as "".
        If Uloženo = "" Then S.Decimal_point = ""
        S.Save()
        Try
            ' A second form instance reads the saved settings, and Using disposes it while the
            ' shared main form stays open.
            Using g As New Form_S_Config
                g.Show()
                Assert.Equal(Uloženo, S.Decimal_point)
                ' Exactly one separator item, the one that was clicked, must be checked on the new
                ' form.
                Assert.Equal({i}, Enumerable.Range(0, 3).Where(Function(j) Oddělovače(g)(j).Checked))
            End Using
        Finally
            S.Decimal_point = Bylo
            S.Save()
        End Try
    End Sub

    <Fact>
    Sub F1_F12_and_Ctrl_F7_with_Ctrl_F8_switch_panels_and_factory_mode()
        Dim f = Ui.Připojený()
        Dim Výroba = Function() {f.tsb_Osazení.Enabled, f.tsb_Typové_označení.Enabled, f.tsb_Limity_rozsahu.Enabled}
        ' A key pressed between Ctrl+F7 and Ctrl+F8 breaks the pair, so factory mode stays off;
        ' F12 then returns to the intro panel.
        Klávesa(f, Keys.Control Or Keys.F7)
        Klávesa(f, Keys.F1)
        Assert.True(f.Panel_Help.Visible)
        Klávesa(f, Keys.Control Or Keys.F8)
        Assert.Equal({False, False, False}, Výroba())
        Klávesa(f, Keys.F12)
        Assert.True(f.Panel_Uvod.Visible And Not f.Panel_Help.Visible)
        Klávesa(f, Keys.Control Or Keys.F7)
        Klávesa(f, Keys.Control Or Keys.F8)
        Assert.Equal({True, True, True}, Výroba())
        ' The pair in reverse order toggles factory mode as well, here back off.
        Klávesa(f, Keys.Control Or Keys.F8)
        Klávesa(f, Keys.Control Or Keys.F7)
        Assert.Equal({False, False, False}, Výroba())
    End Sub

    <Fact>
    Sub Help_button_shows_the_help_and_its_web_link_leaves_the_program_running()
        Dim f = Ui.Hlavní
        f.tsb_Help.PerformClick()
        Assert.True(f.Panel_Help.Visible)
        ' The link click is raised through the protected OnLinkClicked, and the help panel must
        ' still be shown afterwards.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ll_evnoren, {New LinkLabelLinkClickedEventArgs(f.ll_evnoren.Links(0))})
        Assert.True(f.Panel_Help.Visible)
    End Sub

End Class
