''' <summary>
''' Draws a step-response staircase for a controller configuration given as a 24-character hex
''' string. Setting Nastavení decodes the mode, period, proportional constant and integral divisor
''' into the delay dx0, the step width dx and the gain K. Překresli_Graf then recomputes the Y
''' values of aPoint and draws them over the PictureBox frame. Load must run first to set the X
''' coordinates. Changing the time-axis spinner or a Paint event redraws with the current dx0, dx
''' and K.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(uc_Odezva), "odezva.ico")> _
Public Class uc_Odezva
    Dim aFont As Font = New System.Drawing.Font("MS Sans Serif", 8)
    ''' <summary>
    ''' Holds 231 points, one per pixel column from X = 40 to 270. Y = 110 is the baseline (no
    ''' response) and Y = 10 is full response.
    ''' </summary>
    Dim aPoint(230) As Point

    ''' <summary>
    ''' dx0 is the delay before the first step and dx the width of each step, both in the time-axis
    ''' units.
    ''' </summary>
    Dim dx0 As Single = 1, dx As Single = 1
    Dim K As Single = 1

    Private Sub uc_Odezva_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim _i As Int16
        '270 širka kresleného pole

        For _i = 0 To 230
            aPoint(_i).X = _i + 40
            aPoint(_i).Y = 110
        Next
    End Sub
    WriteOnly Property Nastavení() As String
        Set(ByVal Value As String)
            ' Only a 24-hex-digit string is decoded; any other length leaves the graph unchanged.
            If Value.Length = 6 * 4 Then
                ' Režim is the first byte (bits 0–7) and Perioda the sixth byte (bits 40–47).
                Dim Režim As Byte = Convert.ToByte(LanriZa.StrHextoStrBin(Value).Substring(0, 8), 2)
                Dim Perioda As Byte = Convert.ToByte(LanriZa.StrHextoStrBin(Value).Substring(40, 8), 2)
                Dim _Konstanta_Proporcionální As Single = LanriZa.CrNumStrHex3toNum(Value.Substring(16, 8))
                Dim _Dělička_Konstanty_Integrační As Byte = Convert.ToByte(Value.Substring(8, 1), 16)
                ' The integral divisor is the ninth hex digit, so a digit of 3 gives a delay of 10
                ' * 8 = 80.
                dx0 = 10 * 2 ^ _Dělička_Konstanty_Integrační
                ' A K outside 0..1 is forced to 0, which keeps the curve on the baseline.
                If _Konstanta_Proporcionální >= 0 And _Konstanta_Proporcionální <= 1 Then
                    K = _Konstanta_Proporcionální
                Else
                    K = 0
                End If

                If LanriZa.Firmware_Od_Verze("S 8.00") Then
                    Select Case Režim
                        ' Each mode group scales the period by its own multiplier; for example,
                        ' Perioda = 255 in mode 2 gives dx = 4 * 255 * 187 / 255 = 748.
                        Case 0, 1, 4, 5, 8 To 14
                            'je krok 187 * 10 ms
                            dx = 1 * Perioda * 187 / 255
                        Case 2, 3, 6, 7, 15 To 29
                            dx = 4 * Perioda * 187 / 255
                        Case 30 To 33
                            dx = 8 * Perioda * 187 / 255
                        Case 34 To 36
                            dx = 6 * Perioda * 187 / 255
                        Case Else
                            dx = 4 * Perioda * 187 / 255
                    End Select
                Else
                    ' This branch reads single bits instead of the mode byte: bit 8 is the
                    ' automatic flag and bits 25 and 26 are the two range bits.
                    Dim Automaticky As Boolean = Convert.ToBoolean(Convert.ToByte(LanriZa.StrHextoStrBin(Value).Substring(8, 1)))
                    Dim Rozsah_1 As Byte = Convert.ToByte(LanriZa.StrHextoStrBin(Value).Substring(25, 1))
                    Dim Rozsah_2 As Byte = Convert.ToByte(LanriZa.StrHextoStrBin(Value).Substring(26, 1))

                    Select Case Rozsah_1
                        Case 0 'R_neživá
                            'krok je 10 ms
                            dx = 2 * Perioda * 187 / 255
                        Case 1
                            Select Case Rozsah_1 + Rozsah_2
                                Case 0 'P Lineární
                                    'krok je 187 * 10 ms
                                    dx = 1 * Perioda * 187 / 255

                                Case 1 'PD H1
                                    dx = 4 * Perioda * 187 / 255
                                Case 2 'PP
                                    dx = 6 * Perioda * 187 / 255
                            End Select


                    End Select

                    Select Case Automaticky
                        Case False
                            ' The delay grows by one step, then the step width becomes Režim *
                            ' 1000.
                            dx0 = dx0 + dx
                            dx = Režim * 1000
                        Case True

                    End Select
                End If


                Překresli_Graf()
            End If
        End Set
    End Property

    Private Sub nud_časová_osa_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nud_časová_osa.ValueChanged
        Překresli_Graf()
    End Sub
    Sub Překresli_Graf()
        ' If the calculation throws, Catch puts every point back on the baseline so that a flat
        ' line is drawn.
        Try
            Dim _i As Int16
            For _i = 0 To 230
                ' _i * Value / 100 is the time in ms: with 500 on the axis, _i = 100 is 500 ms,
                ' which matches the middle label.
                ' Staircase: the exponent is the whole number of steps after the delay, so K = 0.5
                ' after 2 steps gives 1 - 0.25 = 0.75, which is 75 px above the baseline, at Y =
                ' 35.
                aPoint(_i).Y = 110 - Math.Round((1 - (1 - K) ^ Math.Truncate(Math.Max((_i * nud_časová_osa.Value / 100 - dx0) / dx, 0))) * 100)
            Next
        Catch
            Dim _i As Int16
            For _i = 0 To 230
                aPoint(_i).Y = 110
            Next
        End Try

        ' Draws straight onto the control's surface, clearing it and first copying the PictureBox
        ' image as the frame, then adding the labels and the curve.
        Using g As Graphics = PictureBox_Odezva.CreateGraphics
            g.Clear(Color.White)                                 'smaže to
            g.DrawImage(PictureBox_Odezva.Image, 0, 0)       'překreslí rám
            g.DrawString("0", aFont, Brushes.Black, 35, 115)
            ' The labels at X = 123 and 223 sit near the points for _i = 100 and 200, and show the
            ' axis value and twice that value.
            g.DrawString(nud_časová_osa.Value.ToString.PadLeft(5), aFont, Brushes.Black, 123, 115)
            g.DrawString((nud_časová_osa.Value * 2).ToString.PadLeft(5), aFont, Brushes.Black, 223, 115)
            g.DrawString("ms", aFont, Brushes.Black, 270, 115)
            g.DrawLines(Pens.Green, aPoint)                  'překreslí schodiště
        End Using
    End Sub

    Private Sub uc_Odezva_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Pending window messages are processed before the graph is drawn over the control.
        My.Application.DoEvents()
        Překresli_Graf()
    End Sub

End Class
