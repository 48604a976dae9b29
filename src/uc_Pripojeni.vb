''' <summary>
''' A user control whose buttons raise parameterless events, so the host form does the actual
''' connection and device work. Disconnect disables the device buttons and re-enables Connect before
''' raising its event. Test_OK, which the host calls, turns most of them back on and disables
''' Connect. Rozšířené_volby shows or hides all buttons except Autodetect and Disconnect.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(uc_Připojení), "connection.ico")> _
Public Class uc_Připojení
    Event Autodetect()
    Event Disconnect()
    Event Connect()
    Event Test()
    Event Firmware()
    Event Reset()
    Event Jednotka()
    Event Výrobní_číslo()

    ''' <summary>
    ''' The getter reads only b_Connect.Visible, so it matches the other extended buttons only while
    ''' their visibility is changed through this property.
    ''' </summary>
    Public Property Rozšířené_volby() As Boolean
        Get
            Return b_Connect.Visible
        End Get
        Set(ByVal value As Boolean)
            b_Connect.Visible = value
            b_Firmware.Visible = value
            b_Jednotka.Visible = value
            b_Reset.Visible = value
            b_Test.Visible = value
            b_Výrobní_číslo.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' This is public, so the host can start autodetection from code as well as by a click.
    ''' </summary>
    Sub b_Autodetect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Autodetect.Click
        RaiseEvent Autodetect()
    End Sub

    ''' <summary>
    ''' Buttons are disabled before RaiseEvent, so handlers of Disconnect already see the
    ''' disconnected state.
    ''' </summary>
    Private Sub b_Disconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Disconnect.Click
        b_Firmware.Enabled = False
        b_Jednotka.Enabled = False
        b_Test.Enabled = False
        b_Výrobní_číslo.Enabled = False
        b_Reset.Enabled = False
        b_Disconnect.Enabled = False
        b_Connect.Enabled = True
        RaiseEvent Disconnect()
    End Sub

    Private Sub b_Connect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Connect.Click
        RaiseEvent Connect()
    End Sub

    Private Sub b_Test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Test.Click
        RaiseEvent Test()
    End Sub

    Public Sub b_Jednotka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Jednotka.Click
        RaiseEvent Jednotka()
    End Sub

    Private Sub b_Firmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Firmware.Click
        RaiseEvent Firmware()
    End Sub

    Private Sub b_Výrobní_číslo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Výrobní_číslo.Click
        RaiseEvent Výrobní_číslo()
    End Sub

    Private Sub b_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Reset.Click
        RaiseEvent Reset()
    End Sub

    ''' <summary>
    ''' Undoes b_Disconnect_Click except for b_Test and b_Disconnect, whose Enabled state is left
    ''' unchanged here.
    ''' </summary>
    Public Sub Test_OK()
        b_Firmware.Enabled = True
        b_Jednotka.Enabled = True
        b_Výrobní_číslo.Enabled = True
        b_Reset.Enabled = True
        b_Connect.Enabled = False
    End Sub
End Class
