''' <summary>
''' Checks the state the shared main form reaches on first opening: title, toolbar, library status,
''' the intro panel and configuration not yet usable.
''' </summary>
<Collection("Hlavní okno")>
Public Class StartTests

    <Fact>
    Sub Main_form_opens_and_the_startup_timer_ends_on_the_intro_panel()
        Dim f = Ui.Hlavní
        Assert.Equal("S Config - 3.27", f.Text)
        Assert.True(f.ts_Tlačítková_lišta.Visible)
        Assert.Equal(Global.S_Config.My.Resources.str_lib_ok, f.Label_stav_knihovny.Text)
        Assert.Same(f.Panel_Uvod, Ui.Panel_po_startu)
        Assert.False(Ui.Konfigurace_po_načtení)
    End Sub

End Class
