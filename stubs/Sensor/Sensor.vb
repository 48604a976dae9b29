' Stand-in for the pressure sensor device, for tests and trying the program: answers the ">**"
' protocol on standard input and output (socat joins it to a pty), with 256 registers loaded from
' registers.txt, a pressure that changes over time, a zero offset and a logger of 128 × 64 records.
' Arguments: the data file (default registers.txt beside the exe), then overrides xx=HHHHHHHH, I=text.
Module Sensor
    Dim Registr(255) As UInteger
    Dim Firmware As String = ""
    Dim Start As DateTime = DateTime.Now
    Dim Záznamy(8191) As String
    Dim Zápis As Integer, Přetočeno As Boolean, Další_záznam As DateTime
    Dim Výstup As Stream = Console.OpenStandardOutput()

    Sub Main(ByVal args() As String)
        For i As Integer = 0 To 255
            Registr(i) = &HFFFFFFFFUI
        Next
        Dim Soubor As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "registers.txt")
        For Each a As String In args
            If Not a.Contains("=") Then Soubor = a
        Next
        For Each řádek As String In File.ReadAllLines(Soubor)
            Nastav(řádek)
        Next
        For Each a As String In args
            If a.Contains("=") Then Nastav(a)
        Next
        Vymaž_logger()
        Další_záznam = Start

        ' A command is ">**", a letter and its fixed-length argument; a ">" always starts afresh.
        Dim Vstup As Stream = Console.OpenStandardInput()
        Dim Příkaz As String = ""
        Do
            Dim b As Integer = Vstup.ReadByte()
            If b < 0 Then Exit Do
            If b = AscW(">"c) Then
                Příkaz = ">"
            ElseIf Příkaz <> "" Then
                Příkaz &= ChrW(b)
                If Příkaz.Length >= 4 Then
                    If Not Příkaz.StartsWith(">**") Then
                        Příkaz = ""
                    ElseIf Příkaz.Length = 4 + Délka_argumentu(Příkaz(3)) Then
                        Zaloguj()
                        Odpověz(Proveď(Příkaz(3), Příkaz.Substring(4)))
                        Příkaz = ""
                    End If
                End If
            End If
        Loop
    End Sub

    Sub Nastav(ByVal řádek As String)
        Dim i As Integer = řádek.IndexOfAny({"'"c, "#"c})
        If i >= 0 Then řádek = řádek.Substring(0, i)
        i = řádek.IndexOf("="c)
        If i < 0 Then Exit Sub
        If řádek.Substring(0, i).Trim = "I" Then
            Firmware = řádek.Substring(i + 1).Trim
        Else
            Registr(Convert.ToInt32(řádek.Substring(0, i).Trim, 16)) = Convert.ToUInt32(řádek.Substring(i + 1).Trim, 16)
        End If
    End Sub

    Function Délka_argumentu(ByVal Písmeno As Char) As Integer
        Select Case Písmeno
            Case "R"c, "L"c : Return 2
            Case "W"c, "K"c : Return 10
            Case Else : Return 0
        End Select
    End Function

    Sub Odpověz(ByVal Text As String)
        Dim b() As Byte = System.Text.Encoding.ASCII.GetBytes(Text & "#")
        Výstup.Write(b, 0, b.Length)
        Výstup.Flush()
    End Sub

    Function Hex_číslo(ByVal Text As String, ByRef Číslo As UInteger) As Boolean
        Return UInteger.TryParse(Text, Globalization.NumberStyles.AllowHexSpecifier, Nothing, Číslo)
    End Function

    Function Proveď(ByVal Písmeno As Char, ByVal Argument As String) As String
        Dim a, h As UInteger
        Select Case Písmeno
            Case "?"c, "N"c
                Return "!"
            Case "I"c
                Return Firmware
            Case "R"c
                If Hex_číslo(Argument, a) Then Return Registr(a).ToString("X8")
            Case "W"c
                If Hex_číslo(Argument.Substring(0, 2), a) And Hex_číslo(Argument.Substring(2), h) Then
                    Registr(a) = h
                    Return "!"
                End If
            Case "M"c
                ' Two decimal digits n for the sign (-1)^n, then hex of |value| × 256.
                Dim v As Double = (Tlak(DateTime.Now) - Hodnota(&H3F, 0)) * Hodnota(&H3B, 1) + Hodnota(&H3A, 0)
                Return If(v < 0, "01", "00") & CLng(Math.Round(Math.Abs(v) * 256)).ToString("X4")
            Case "Z"c
                Registr(&H3F) = Na_číslo2(Tlak(DateTime.Now))
                Return "!"
            Case "X"c
                ' A reset restarts the logger clock and, with logging on, starts a new session
                ' after an empty record (7C).
                If Perioda() > 0 And (Zápis > 0 Or Přetočeno) Then Přidej("7C000000")
                Další_záznam = DateTime.Now
                Return "!"
            Case "L"c
                ' One page: 64 records of 8 hex digits, each ending CR LF.
                If Hex_číslo(Argument, a) AndAlso a < 128 Then
                    Dim s As New System.Text.StringBuilder
                    For i As Integer = 0 To 63
                        s.Append(Záznamy(a * 64 + i)).Append(vbCrLf)
                    Next
                    Return s.ToString
                End If
            Case "K"c
                ' Logger memory: 80 03 … reads the first byte (00/01 value, 7C empty record, 58
                ' end: nothing logged), 80 02 000058 writes the end mark at the start (clears it).
                Select Case Argument.Substring(0, 4)
                    Case "8003"
                        Return Záznamy(0).Substring(0, 2)
                    Case "8002"
                        Vymaž_logger()
                        Return "!"
                End Select
        End Select
        Return "?"
    End Function

    ' Register value in LanriZa's 25-bit format (sign, exponent, 1, top 15 mantissa bits); unset
    ' gives Výchozí.
    Function Hodnota(ByVal Adresa As Integer, ByVal Výchozí As Double) As Double
        Dim r As UInteger = Registr(Adresa)
        If r = &HFFFFFFFFUI Then Return Výchozí
        If (r And &HFFFFFFUI) = 0 Then Return 0
        Return If((r And &H1000000UI) <> 0, -1, 1) * 2 ^ (CInt((r >> 16) And &HFFUI) - 127) * (1 + (r And &H7FFFUI) / 32768)
    End Function

    Function Na_číslo2(ByVal X As Double) As UInteger
        If X = 0 Then Return 0
        Dim b As UInteger = BitConverter.ToUInt32(BitConverter.GetBytes(CSng(X)), 0)
        Return ((b >> 31) << 24) Or (((b >> 23) And &HFFUI) << 16) Or &H8000UI Or ((b And &H7FFFFFUI) >> 8)
    End Function

    ' The pressure in the base unit: a slow sine (period 60 s) over the middle of the range
    ' R5C…R5D × R5B.
    Function Tlak(ByVal Čas As DateTime) As Double
        Dim Násobek As Double = Hodnota(&H5B, 1)
        Dim Dolní As Double = Hodnota(&H5C, 0) * Násobek, Horní As Double = Hodnota(&H5D, 100) * Násobek
        Return Dolní + (Horní - Dolní) * (0.5 + 0.4 * Math.Sin(2 * Math.PI * (Čas - Start).TotalSeconds / 60))
    End Function

    ' R73 is XXHHMMSS: bit 4 of XX keeps logging round the buffer; FFFFFFFF is off.
    Function Perioda() As Integer
        Dim r As UInteger = Registr(&H73)
        If r = &HFFFFFFFFUI Then Return 0
        Return CInt((r >> 16) And &HFFUI) * 3600 + CInt((r >> 8) And &HFFUI) * 60 + CInt(r And &HFFUI)
    End Function

    ' Appends the records due since the last one, each the pressure minus the zero offset at its time.
    Sub Zaloguj()
        Dim p As Integer = Perioda()
        If p = 0 Then
            Další_záznam = DateTime.Now
            Exit Sub
        End If
        Do While Další_záznam <= DateTime.Now
            Přidej(Na_číslo2(Tlak(Další_záznam) - Hodnota(&H3F, 0)).ToString("X8"))
            Další_záznam = Další_záznam.AddSeconds(p)
        Loop
    End Sub

    ' After the last record comes the end mark 58, or 59 once the buffer has wrapped (the records
    ' after it are the older ones). A full buffer without the ring bit takes no more.
    Sub Přidej(ByVal Záznam As String)
        If Zápis = 8192 Then Exit Sub
        Záznamy(Zápis) = Záznam
        Zápis += 1
        If Zápis = 8192 And (Registr(&H73) And &H10000000UI) <> 0 Then
            Zápis = 0
            Přetočeno = True
        End If
        If Zápis < 8192 Then Záznamy(Zápis) = If(Přetočeno, "59000000", "58000000")
    End Sub

    Sub Vymaž_logger()
        For i As Integer = 0 To 8191
            Záznamy(i) = "FFFFFFFF"
        Next
        Záznamy(0) = "58000000"
        Zápis = 0
        Přetočeno = False
    End Sub
End Module
