''' <summary>
''' Edits one binary output: a two-state start level and up to four chained edges, each with a
''' threshold box and a hysteresis box. Clicking the edge pictures walks each Hrana entry through 0,
''' 1 and 2. The set edges form an unbroken run from edge 1, neighbours are in opposite states, and
''' clearing an edge clears every later one. Any box change recomputes Tlak_tam and Tlak_zpet for
''' all four edges, and every user edit ends by raising Zmena for the host. B_vystup loads stored
''' values scaled by the Form_S_Config.Jednotka factors through Nud_Set, and showing or hiding the
''' edge boxes moves the unit labels.
''' </summary>
<ToolboxBitmap(GetType(uc_B_výstup), "B_vystup.ico")> _
Public Class uc_B_výstup

    'Výstup
    Friend Startovní_úroveň As Boolean
    ''' <summary>
    ''' State of each edge: 0 means unused, and 1 or 2 is also the image index of its picture. The
    ''' click handlers keep the nonzero entries as a leading run whose neighbours differ, for
    ''' example 1, 2, 1, 0.
    ''' </summary>
    Friend Hrana(3) As Byte 'Náběžná, Sestupná ... 0, 1, 2
    ''' <summary>
    ''' Threshold for each edge, copied from nud_Hrana_n on any box change; hidden edges still hold
    ''' their box values here.
    ''' </summary>
    Friend Tlak_tam(3) As Single
    ''' <summary>
    ''' Return threshold for each edge, the edge value minus its hysteresis: edge 5 with hysteresis
    ''' 0.5 gives 4.5.
    ''' </summary>
    Friend Tlak_zpet(3) As Single

    'Událost
    Public Event Zmena()

    'Vlastnosti
    Dim Typ_výstupu As Typ_B_výstupu
    ''' <summary>
    ''' Selects which images the Typ setter puts on l_on and l_off.
    ''' </summary>
    Public Enum Typ_B_výstupu
        LED = 0
        TOC = 1
        Relé = 2
        Bin_E = 3
    End Enum

    'Čitatelný text jednotek labelu
    Sub Label_Jednotka_Posun(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_Hrana_1.VisibleChanged, nud_Hrana_2.VisibleChanged, nud_Hrana_3.VisibleChanged, nud_Hrana_4.VisibleChanged
        ' Puts both unit labels just after the last visible edge box, in slots 80 pixels apart
        ' starting at 82. With edges 1 and 2 shown and edge 3 hidden, the labels go to X 242, and
        ' with all four shown they go to 402. Each label keeps its own Y, so the two stay on their
        ' own rows.
        Dim pozice As New Point
        If nud_Hrana_1.Visible = False Then pozice.X = 82 _
                    Else If nud_Hrana_2.Visible = False Then pozice.X = 162 _
                    Else If nud_Hrana_3.Visible = False Then pozice.X = 242 _
                    Else If nud_Hrana_4.Visible = False Then pozice.X = 322 _
                    Else pozice.X = 402
        pozice.Y = Label_Jednotka_Hrana.Location.Y
        Label_Jednotka_Hrana.Location = pozice
        pozice.Y = Label_Jednotka_Hystereze.Location.Y
        Label_Jednotka_Hystereze.Location = pozice
    End Sub

    'Události
    Private Sub Init_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_Init.Click
        ' Flips the start level and its picture; Zmena is raised in both cases.
        If Startovní_úroveň = True Then
            Label_Init.ImageIndex = 0
            Startovní_úroveň = False
        Else
            Label_Init.ImageIndex = 1
            Startovní_úroveň = True
        End If
        RaiseEvent Zmena()
    End Sub 'Uprava Startovní úroveň 2 stavove
    Private Sub Hrana_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_Hrana_1.Click
        ' Cycles edge 1 through 0, 1, 2 and back to 0.
        If Hrana(0) = 0 Then
            Label_Hrana_1.ImageIndex = 1
            Hrana(0) = 1
            nud_Hrana_1.Visible = True
            nud_Hystereze_1.Visible = True
        ElseIf Hrana(0) = 1 Then
            ' Inverting edge 1 also inverts each following set edge, so neighbours still differ:
            ' 1, 2, 1, 2 becomes 2, 1, 2, 1. The cascade stops at the first edge that is 0.
            Hrana(0) = 2
            Label_Hrana_1.ImageIndex = 2
            If Hrana(1) = 2 Then
                Hrana(1) = 1
                Label_Hrana_2.ImageIndex = 1
                If Hrana(2) = 1 Then
                    Hrana(2) = 2
                    Label_Hrana_3.ImageIndex = 2
                    If Hrana(3) = 2 Then
                        Hrana(3) = 1
                        Label_Hrana_4.ImageIndex = 1
                    End If
                End If
            End If
            nud_Hrana_1.Visible = True
            nud_Hystereze_1.Visible = True
        ElseIf Hrana(0) = 2 Then
            ' Clearing edge 1 clears and hides all four edges, so no later edge stays set without
            ' the edge before it.
            Hrana(0) = 0
            Label_Hrana_1.ImageIndex = 0
            Hrana(1) = 0
            Label_Hrana_2.ImageIndex = 0
            Hrana(2) = 0
            Label_Hrana_3.ImageIndex = 0
            Hrana(3) = 0
            Label_Hrana_4.ImageIndex = 0
            nud_Hrana_1.Visible = False
            nud_Hystereze_1.Visible = False
            nud_Hrana_2.Visible = False
            nud_Hystereze_2.Visible = False
            nud_Hrana_3.Visible = False
            nud_Hystereze_3.Visible = False
            nud_Hrana_4.Visible = False
            nud_Hystereze_4.Visible = False
        End If
        RaiseEvent Zmena()
    End Sub
    Private Sub Hrana_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_Hrana_2.Click
        ' Edge 2 can change only while edge 1 is set; otherwise the click does nothing and Zmena
        ' is not raised. A new edge 2 takes the state opposite to edge 1, and removing it also
        ' removes edges 3 and 4.
        If Hrana(0) > 0 Then
            If Hrana(1) = 0 Then
                If Hrana(0) = 1 Then
                    Hrana(1) = 2
                    Label_Hrana_2.ImageIndex = 2
                Else
                    Hrana(1) = 1
                    Label_Hrana_2.ImageIndex = 1
                End If
                nud_Hrana_2.Visible = True
                nud_Hystereze_2.Visible = True
            Else
                Hrana(1) = 0
                Label_Hrana_2.ImageIndex = 0
                Hrana(2) = 0
                Label_Hrana_3.ImageIndex = 0
                Hrana(3) = 0
                Label_Hrana_4.ImageIndex = 0
                nud_Hrana_2.Visible = False
                nud_Hystereze_2.Visible = False
                nud_Hrana_3.Visible = False
                nud_Hystereze_3.Visible = False
                nud_Hrana_4.Visible = False
                nud_Hystereze_4.Visible = False
            End If
            RaiseEvent Zmena()
        End If
    End Sub
    Private Sub Hrana_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_Hrana_3.Click
        ' Same rule one step further: edge 3 depends on edge 2 and takes its opposite state, and
        ' removing it removes edge 4.
        If Hrana(1) > 0 Then
            If Hrana(2) = 0 Then
                If Hrana(1) = 1 Then
                    Hrana(2) = 2
                    Label_Hrana_3.ImageIndex = 2
                Else
                    Hrana(2) = 1
                    Label_Hrana_3.ImageIndex = 1
                End If
                nud_Hrana_3.Visible = True
                nud_Hystereze_3.Visible = True
            Else
                Hrana(2) = 0
                Label_Hrana_3.ImageIndex = 0
                Hrana(3) = 0
                Label_Hrana_4.ImageIndex = 0
                nud_Hrana_3.Visible = False
                nud_Hystereze_3.Visible = False
                nud_Hrana_4.Visible = False
                nud_Hystereze_4.Visible = False
            End If
            RaiseEvent Zmena()
        End If
    End Sub
    Private Sub Hrana_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_Hrana_4.Click
        ' Edge 4 depends on edge 3 and, being the last edge, clears nothing else.
        If Hrana(2) > 0 Then
            If Hrana(3) = 0 Then
                If Hrana(2) = 1 Then
                    Hrana(3) = 2
                    Label_Hrana_4.ImageIndex = 2
                Else
                    Hrana(3) = 1
                    Label_Hrana_4.ImageIndex = 1
                End If
                nud_Hrana_4.Visible = True
                nud_Hystereze_4.Visible = True
            Else
                Hrana(3) = 0
                Label_Hrana_4.ImageIndex = 0
                nud_Hrana_4.Visible = False
                nud_Hystereze_4.Visible = False
            End If
            RaiseEvent Zmena()
        End If
    End Sub

    Private Sub NumericUpDown_Hrana_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_Hrana_1.ValueChanged, nud_Hrana_2.ValueChanged, nud_Hrana_3.ValueChanged, nud_Hrana_4.ValueChanged, nud_Hystereze_1.ValueChanged, nud_Hystereze_2.ValueChanged, nud_Hystereze_3.ValueChanged, nud_Hystereze_4.ValueChanged
        Try
            ' Late-bound reset of the pink out-of-range marking that Nud_Set leaves; any failure
            ' is swallowed so the recompute below still runs. Nud_Set assigns Value before it sets
            ' BackColor, so its pink is applied after this reset.
            sender.backcolor = System.Drawing.SystemColors.Window
        Catch ex As Exception
        End Try
        ' All four pairs are recomputed whichever box changed, hidden ones included.
        Tlak_tam(0) = nud_Hrana_1.Value
        Tlak_zpet(0) = nud_Hrana_1.Value - nud_Hystereze_1.Value
        Tlak_tam(1) = nud_Hrana_2.Value
        Tlak_zpet(1) = nud_Hrana_2.Value - nud_Hystereze_2.Value
        Tlak_tam(2) = nud_Hrana_3.Value
        Tlak_zpet(2) = nud_Hrana_3.Value - nud_Hystereze_3.Value
        Tlak_tam(3) = nud_Hrana_4.Value
        Tlak_zpet(3) = nud_Hrana_4.Value - nud_Hystereze_4.Value
        RaiseEvent Zmena()
    End Sub

    Private Function Vystup(ByVal X As String) As String
        Dim X1 As UInt32
        ' Parses X as hexadecimal, so non-hex input throws here. It then reads five bits below the
        ' top two as a type code: the 32-character binary string has bit 31 at index 0, so indices
        ' 2..6 are bits 29..25. For X = "04000000" bit 26 is set, the slice is 00010 and the
        ' result is TOC. Codes outside 1..4 give an empty string.
        X1 = Convert.ToUInt32(X, 16)
        Dim hodnota As String = Convert.ToString(CLng(X1), 2).PadLeft(32, "0"c)
        Select Case Convert.ToUInt16(hodnota.Substring(2, 5), 2)
            Case 1
                Return "LED"
            Case 2
                Return "TOC"
            Case 3
                Return "RELE"
            Case 4
                Return "BIN E"
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' value selects the edge 1..4, and any other value does nothing. Only edge 1 also sets the
    ''' start level and its picture. An X1 outside 0..2 leaves that edge unchanged. Setting a field through
    ''' Nud_Set may raise Zmena through ValueChanged.
    ''' </summary>
    Public Sub B_vystup(ByVal Startovní_úroveň As Boolean, ByVal X1 As Byte, ByVal X2 As Single, ByVal X3 As Single, ByVal value As Byte)
        ' Fills one edge from stored values without raising Zmena itself. Showing or hiding that
        ' edge's boxes moves the unit labels through Label_Jednotka_Posun. The threshold box
        ' receives X2 * k + q.
        Select Case value
            Case 1
                If Startovní_úroveň = True Then
                    Label_Init.ImageIndex = 1
                    Me.Startovní_úroveň = True
                Else
                    Label_Init.ImageIndex = 0
                    Me.Startovní_úroveň = False
                End If
                If X1 >= 0 And X1 < 3 Then
                    Hrana(0) = X1
                    Label_Hrana_1.ImageIndex = X1
                    If X1 > 0 Then
                        Nud_Set(nud_Hrana_1, X2 * Form_S_Config.Jednotka.k + Form_S_Config.Jednotka.q)
                        nud_Hrana_1.Visible = True
                        ' Hysteresis is the distance between the two thresholds, scaled by k
                        ' alone, since the offset q cancels in a difference. With k = 2 and q = 1,
                        ' X2 = 3 and X3 = 2.5 give edge 7 and hysteresis 1.
                        Nud_Set(nud_Hystereze_1, Math.Abs(X2 - X3) * Form_S_Config.Jednotka.k)
                        nud_Hystereze_1.Visible = True
                    Else
                        nud_Hrana_1.Visible = False
                        nud_Hystereze_1.Visible = False
                    End If
                End If
            Case 2
                If X1 >= 0 And X1 < 3 Then
                    Hrana(1) = X1
                    Label_Hrana_2.ImageIndex = X1
                    If X1 > 0 Then
                        Nud_Set(nud_Hrana_2, X2 * Form_S_Config.Jednotka.k + Form_S_Config.Jednotka.q)
                        nud_Hrana_2.Visible = True
                        Nud_Set(nud_Hystereze_2, Math.Abs(X2 - X3) * Form_S_Config.Jednotka.k)
                        nud_Hystereze_2.Visible = True
                    Else
                        nud_Hrana_2.Visible = False
                        nud_Hystereze_2.Visible = False
                    End If
                End If
            Case 3
                If X1 >= 0 And X1 < 3 Then
                    Hrana(2) = X1
                    Label_Hrana_3.ImageIndex = X1
                    If X1 > 0 Then
                        Nud_Set(nud_Hrana_3, X2 * Form_S_Config.Jednotka.k + Form_S_Config.Jednotka.q)
                        nud_Hrana_3.Visible = True
                        Nud_Set(nud_Hystereze_3, Math.Abs(X2 - X3) * Form_S_Config.Jednotka.k)
                        nud_Hystereze_3.Visible = True
                    Else
                        nud_Hrana_3.Visible = False
                        nud_Hystereze_3.Visible = False
                    End If
                End If
            Case 4
                If X1 >= 0 And X1 < 3 Then
                    Hrana(3) = X1
                    Label_Hrana_4.ImageIndex = X1
                    If X1 > 0 Then
                        Nud_Set(nud_Hrana_4, X2 * Form_S_Config.Jednotka.k + Form_S_Config.Jednotka.q)
                        nud_Hrana_4.Visible = True
                        Nud_Set(nud_Hystereze_4, Math.Abs(X2 - X3) * Form_S_Config.Jednotka.k)
                        nud_Hystereze_4.Visible = True
                    Else
                        nud_Hrana_4.Visible = False
                        nud_Hystereze_4.Visible = False
                    End If
                End If
        End Select
    End Sub
    Public Sub Jednotka_název(ByVal X As String)
        ' Both unit labels always show the same text.
        Label_Jednotka_Hrana.Text = X
        Label_Jednotka_Hystereze.Text = X
    End Sub
    Public Sub Nud_Set(ByVal Nud As NumericUpDown, ByVal value As Single)
        ' A value outside the range widens the box's range instead of being clipped, so it is
        ' shown unchanged and the box turns pink. For example, 120 in a box with maximum 100
        ' raises the maximum to 120, and the wider range stays for later values.
        If value > Nud.Maximum Then
            Nud.Maximum = value
            Nud.Value = value
            Nud.BackColor = Color.LightPink
        ElseIf value < Nud.Minimum Then
            Nud.Minimum = value
            Nud.Value = value
            Nud.BackColor = Color.LightPink
        Else
            ' An in-range value clears any earlier pink marking.
            Nud.Value = value
            Nud.BackColor = SystemColors.Window
        End If
    End Sub
    'Nastavení popisků výstupu
    Property Typ() As Typ_B_výstupu
        Get
            Return Typ_výstupu
        End Get
        Set(ByVal value As Typ_B_výstupu)
            Typ_výstupu = value
            ' LED and TOC also set l_on2 and l_off2; Relé and Bin_E leave those two with whatever
            ' images they had before.
            Select Case Typ
                Case Typ_B_výstupu.LED, Typ_B_výstupu.TOC
                    l_on.ImageIndex = 0
                    l_off.ImageIndex = 1
                    l_on2.ImageIndex = 3
                    l_off2.ImageIndex = 2
                Case Typ_B_výstupu.Relé
                    l_on.ImageIndex = 4
                    l_off.ImageIndex = 5
                Case Typ_B_výstupu.Bin_E
                    l_on.ImageIndex = 6
                    l_off.ImageIndex = 7
            End Select
        End Set
    End Property

End Class
