''' <summary>
''' The program's own main form (the default instance, My.Forms.Form_S_Config, which the user
''' controls reach as Form_S_Config.X) and a wait that keeps its message loop running.
''' </summary>
Module Ui

    ''' <summary>Which panel the startup timer left shown when the form first opened.</summary>
    Public Panel_po_startu As Panel

    ''' <summary>Whether a configuration button was usable as soon as the form had loaded, before any connection.</summary>
    Public Konfigurace_po_načtení As Boolean

    Public ReadOnly Property Hlavní As Form_S_Config
        Get
            Dim f = Global.S_Config.My.MyProject.Forms.Form_S_Config
            If Not f.Visible Then
                f.Show()
                Konfigurace_po_načtení = f.tsb_Analogový_výstup.Enabled
                Počkej(Function() Not f.Timer_Startup.Enabled, 8000)
                Panel_po_startu = If(f.Panel_Uvod.Visible, f.Panel_Uvod, If(f.Panel_USB_Port.Visible, f.Panel_USB_Port, Nothing))
            End If
            Return f
        End Get
    End Property

    ''' <summary>Disconnects what is connected with the Disconnect button of its panel, as a user would.</summary>
    Public Sub Odpoj()
        Dim f = Hlavní
        Select Case f.Připojení
            Case Form_S_Config.Typ_Komunikace.COM
                f.Panel_COM_Port.Show()
                f.uc_Připojení_COM.b_Disconnect.PerformClick()
            Case Form_S_Config.Typ_Komunikace.USB
                f.Panel_USB_Port.Show()
                f.uc_Připojení_USB.b_Disconnect.PerformClick()
        End Select
    End Sub

    ''' <summary>The main form connected through the port button to the sensor stand-in on COM3.</summary>
    Public Function Připojený() As Form_S_Config
        Dim f = Hlavní
        If f.Připojení <> Form_S_Config.Typ_Komunikace.COM Then
            Odpoj()
            f.tsb_Nastavení_Portu.PerformClick()
        End If
        Return f
    End Function

    ''' <summary>Registers read through the program's own Data_Debug, joined.</summary>
    Public Function Registr(ByVal f As Form_S_Config, ByVal ParamArray Adresy() As String) As String
        Dim s As String = "", v As String = ""
        For Each a In Adresy
            f.Data_Debug(">**R" & a, v)
            s &= v
        Next
        Return s
    End Function

    ''' <summary>Runs the message loop until the condition holds or the time runs out.</summary>
    Public Function Počkej(ByVal Podmínka As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim Konec = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            If Podmínka() Then Return True
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < Konec
        Return False
    End Function

End Module

''' <summary>All tests share the one main form; it is closed after the last, as the program closes it.</summary>
<CollectionDefinition("Hlavní okno")>
Public Class Hlavní_okno
    Implements ICollectionFixture(Of Zavření_okna)
End Class

Public Class Zavření_okna
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.S_Config.My.MyProject.Forms.Form_S_Config.Close()
    End Sub
End Class
