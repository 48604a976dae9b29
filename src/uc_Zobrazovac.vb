''' <summary>
''' A user control that maps an input range (nud_E_L..nud_E_H) linearly onto an output range
''' (nud_p_L..nud_p_H), keeping the slope in k and offset in q, and picks a unit either from
''' ComboBox1 (with a factor string in j) or as free text in TextBox1. The Nastavení property loads
''' settings from a 56-character hex string and rebuilds the controls, while Busy stops ValueChanged
''' from recomputing k and q during that load. Each user edit recomputes the mapping or unit and
''' raises Zmena.
''' </summary>
<ToolboxBitmap(GetType(uc_Zobrazovač), "A_vstup.ico")> _
Public Class uc_Zobrazovač
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Slope and offset of p = k * E + q, recomputed from the four spin boxes in ValueChanged.
    ''' </summary>
    Dim k As Single = 1
    Dim q As Single = 0
    ''' <summary>
    ''' "FFFFFFFF" marks a free-text unit from TextBox1; otherwise j holds the encoded factor of the
    ''' chosen ComboBox1 item.
    ''' </summary>
    Dim j As String = "FFFFFFFF"
    Dim Busy As Boolean = False

    Public Event Zmena()

    Public Property Nastavení() As String
        Get
            Return NumtoCrNumStrHex2(k) & NumtoCrNumStrHex2(q) & j & StrChartoStrHex(Pad_8(X_label))
        End Get
        Set(ByVal Value As String)
            Busy = True
            If Value.Length = 56 Then
                If Value.Substring(0, 8) <> "FFFFFFFF" Then
                    k = CrNumStrHex2toNum(Value.Substring(0, 8))
                    q = CrNumStrHex2toNum(Value.Substring(8, 8))
                    nud_E_L.Value = CDec(CrNumStrHex2toNum(Value.Substring(16, 8)))
                    nud_E_H.Value = CDec(CrNumStrHex2toNum(Value.Substring(24, 8)))
                    ' The p ends are derived from k and q, not stored; e.g. k = 6.25, q = -25, E_H
                    ' = 20 gives p_H = 100.
                    nud_p_H.Value = CDec(k * nud_E_H.Value + q)
                    nud_p_L.Value = CDec(k * nud_E_L.Value + q)
                    j = Value.Substring(32, 8)
                    ' The TextBox and ComboBox handlers do not check Busy, so assigning their text
                    ' here runs them and raises Zmena.
                    If Value.Substring(32, 8) = "FFFFFFFF" Then
                        TextBox1.Text = StrHextoStrChar(Value.Substring(40, 16)).Trim
                    Else
                        ComboBox1.Text = StrHextoStrChar(Value.Substring(40, 16)).Trim
                    End If
                    Graf_Update()
                    CB_Update()
                End If
            End If
            Busy = False
        End Set
    End Property

    Public Property E_label() As String
        Get
            Return l_E_input.Text
        End Get
        Set(ByVal Value As String)
            l_E_input.Text = Value
            l_E_input_2.Text = Value
        End Set
    End Property

    Public Property X_label() As String
        Get
            Return l_jednotka_X1.Text
        End Get
        Set(ByVal Value As String)
            l_jednotka_X1.Text = Value
            l_jednotka_X2.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Selects the list entry whose text equals the current unit label, if one exists.
    ''' </summary>
    Private Sub CB_Update()
        Dim i As Byte
        With ComboBox1
            For i = 1 To .Items.Count
                If X_label = .Items.Item(i - 1) Then .SelectedIndex = i - 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Image 0 for a rising mapping (positive slope), image 1 for a falling one.
    ''' </summary>
    Private Sub Graf_Update()
        If (nud_p_L.Value - nud_p_H.Value) / (nud_E_L.Value - nud_E_H.Value) > 0 Then
            Graf.ImageIndex = 0
        Else
            Graf.ImageIndex = 1
        End If
    End Sub

    Private Sub ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_E_L.ValueChanged, nud_E_H.ValueChanged, nud_p_L.ValueChanged, nud_p_H.ValueChanged
        If Busy = True Then Exit Sub
        ' When an edited end equals its partner, the edit is pushed one step away: ImageIndex 0
        ' gives +1, ImageIndex 1 gives -1, with the sign flipped by the other pair's order. E.g.
        ' ImageIndex 0, p_L < p_H, E_L set to E_H = 5 makes E_L 6. That assignment re-enters this
        ' handler.
        If sender.Equals(nud_E_L) Then
            If nud_E_L.Value = nud_E_H.Value Then
                If nud_p_L.Value < nud_p_H.Value Then
                    nud_E_L.Value = nud_E_L.Value - CDec(2 * Graf.ImageIndex) + 1
                Else
                    nud_E_L.Value = nud_E_L.Value + CDec(2 * Graf.ImageIndex) - 1
                End If
            End If
        End If
        If sender.Equals(nud_E_H) Then
            If nud_E_L.Value = nud_E_H.Value Then
                If nud_p_L.Value < nud_p_H.Value Then
                    nud_E_H.Value = nud_E_H.Value + CDec(2 * Graf.ImageIndex) - 1
                Else
                    nud_E_H.Value = nud_E_H.Value - CDec(2 * Graf.ImageIndex) + 1
                End If
            End If
        End If
        If sender.Equals(nud_p_L) Then
            If nud_p_L.Value = nud_p_H.Value Then
                If nud_E_L.Value < nud_E_H.Value Then
                    nud_p_L.Value = nud_p_L.Value - CDec(2 * Graf.ImageIndex) + 1
                Else
                    nud_p_L.Value = nud_p_L.Value + CDec(2 * Graf.ImageIndex) - 1
                End If
            End If
        End If
        If sender.Equals(nud_p_H) Then
            If nud_p_L.Value = nud_p_H.Value Then
                If nud_E_L.Value < nud_E_H.Value Then
                    nud_p_H.Value = nud_p_H.Value + CDec(2 * Graf.ImageIndex) - 1
                Else
                    nud_p_H.Value = nud_p_H.Value - CDec(2 * Graf.ImageIndex) + 1
                End If
            End If
        End If
        Graf_Update()
        ' E.g. E 4..20 and p 0..100 give k = 100 / 16 = 6.25 and q = 100 - 6.25 * 20 = -25.
        k = (nud_p_H.Value - nud_p_L.Value) / (nud_E_H.Value - nud_E_L.Value)
        q = nud_p_H.Value - k * nud_E_H.Value
        RaiseEvent Zmena()
    End Sub

    Private Sub ComboBox1_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged
        ' Index 0 is the free-text entry; every other index stores its fixed factor encoded as a
        ' hex string.
        Select Case ComboBox1.SelectedIndex
            Case 0
                j = "FFFFFFFF"
            Case 1
                j = NumtoCrNumStrHex2(1)
            Case 2
                j = NumtoCrNumStrHex2(1000)
            Case 3
                j = NumtoCrNumStrHex2(1000000)
            Case 4
                j = NumtoCrNumStrHex2(100)
            Case 5
                j = NumtoCrNumStrHex2(100000)
            Case 6
                j = NumtoCrNumStrHex2(9.806)
            Case 7
                j = NumtoCrNumStrHex2(98.06)
            Case 8
                j = NumtoCrNumStrHex2(133.2)
            Case 9
                j = NumtoCrNumStrHex2(249.1)
            Case 10
                j = NumtoCrNumStrHex2(6894.76)
        End Select
        If ComboBox1.SelectedIndex <> 0 Then
            X_label = ComboBox1.Text
            TextBox1.Text = ""
        End If
        RaiseEvent Zmena()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text <> "" Then
            X_label = TextBox1.Text
            ' Switching to index 0 runs the ComboBox handler, which sets j to the free-text
            ' marker, so Zmena is raised by both handlers.
            ComboBox1.SelectedIndex = 0
        End If
        RaiseEvent Zmena()
    End Sub
End Class
