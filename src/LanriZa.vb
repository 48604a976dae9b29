' Converts Single values to and from 32-digit IEEE 754 bit strings, and builds two packed
' hexadecimal forms on top of them. The first form keeps the sign, the exponent, an explicit 1 and
' the top 15 mantissa bits in the low 25 bits. The second keeps the exponent, an explicit 1 and
' all 23 mantissa bits, with no sign. Small helpers convert between binary, hex, character and
' sign strings. ProcessData splits a fixed-size logger dump into 9-character records, decodes
' value records through the 25-bit form and, depending on the firmware version, scales them with
' the Form_S_Config settings.
Imports System.Math
Public Class LanriZa
'Převody čísel na IEEE řetězce a opak
    Public Shared Function NumtoIEEE(ByVal X As Single) As String
        If Not (X = 0) Then
            Dim Xlog2 As Single = Log(Abs(X), 2)
            Dim E = CLng(Floor(Xlog2))
            ' The Single logarithm rounds up just below a power of two (1023.9999 gives 10).
            If Abs(X) < Pow(2, E) Then E = E - 1
            Dim Mocnina As Single = Pow(2, E)
            Dim M2 As Single = Abs(X) / Mocnina
            ' For 3, the exponent is 1, 3 / 2 = 1.5 and 1.5 × 2^23 = 12582912, whose 24 binary
            ' digits start with the implicit 1 that Substring(1, 23) drops; the final result is
            ' 01000000 01000000 00000000 00000000.
            Dim M3 = M2 * (Pow(2, 23))

            Dim Snum_Bin = Convert.ToString(CLng(M3), 2).PadLeft(24, "0")
            ' The exponent is stored with a bias of 127, so E = 1 is written as 128 = 10000000.
            Dim Enum_Bin = Convert.ToString(E + 127, 2).PadLeft(8, "0")
            ' This gives the sign bit: Sign 1 gives |0.5| − 0.5 = 0 and Sign −1 gives |−1.5| − 0.5
            ' = 1.
            Dim Vysl_IEEE_Num_Bin = Convert.ToString(System.Convert.ToByte(Abs(Sign(X) - 0.5) - 1 / 2), 2)
            NumtoIEEE = Vysl_IEEE_Num_Bin & Enum_Bin & Snum_Bin.Substring(1, 23)
            ' The output is split into four space-separated bytes, while zero returns 32 digits
            ' with no spaces, so callers strip spaces before slicing.
            NumtoIEEE = NumtoIEEE.Substring(0, 8) & " " & NumtoIEEE.Substring(8, 8) & " " & NumtoIEEE.Substring(16, 8) & " " & NumtoIEEE.Substring(24, 8)
        Else
            NumtoIEEE = "00000000000000000000000000000000"
        End If
    End Function

    ''' <summary>
    ''' Expects 32 binary digits with no spaces; the all-zero pattern is special-cased because the
    ''' implicit leading 1 would otherwise decode it as 2^-127.
    ''' </summary>
    Public Shared Function IEEEtoNum(ByVal X As String) As Single
        Select Case X
            Case "00000000000000000000000000000000"
                Return 0
            Case Else
                Dim E As Single
                Dim M As Single
                Dim S As Single
                S = Pow(-1, Convert.ToUInt64(X.Substring(0, 1), 2))
                E = Convert.ToSingle(Convert.ToUInt64(X.Substring(1, 8), 2) - 127)
                ' Prepending "1" restores the implicit bit, so 0 10000000 100…0 gives 1 × 2^1 ×
                ' 1.5 = 3.
                M = Convert.ToUInt64("1" & X.Substring(9, 23), 2) / Pow(2, 23)
                Return S * Pow(2, E) * M
        End Select
    End Function
    Public Shared Function FázetoStrBin(ByVal X As Boolean) As String
        If (X) Then
            Return "1"
        Else
            Return "0"
        End If
    End Function
    ''' <summary>
    ''' Builds 25 bits: the sign, 8 exponent bits, an explicit 1 and the top 15 of the 23 mantissa
    ''' bits, dropping the low 8. For 3 this is 0 10000000 1 followed by 15 zeros, which
    ''' StrBintoStrHex turns into 00808000; zero gives 25 zeros.
    ''' </summary>
    Public Shared Function NumtoCrNumStrBin2(ByVal X As Single) As String
        If Not (X = 0) Then
            Dim S_X = NumtoIEEE(X).Replace(" ", "")
            Dim S, E, N As String
            S = S_X.Substring(0, 1)
            E = S_X.Substring(1, 8)
            N = S_X.Substring(9, 23)
            Return S & E & "1" & N.Substring(0, 15)
        Else
            Return "0000000000000000000000000"
        End If
    End Function 'S2
    Public Shared Function NumtoCrNumStrHex2(ByVal X As Single) As String
        Return StrBintoStrHex(NumtoCrNumStrBin2(X))
    End Function 'S2
    Public Shared Function CrNumStrHex2toNum(ByVal X As String) As Single
        ' After padding to 32 digits the 25-bit value starts at index 7: indices 7–15 hold the
        ' sign and exponent, index 16 holds the explicit 1 (skipped) and 17–31 hold the mantissa,
        ' and eight zeros stand in for the dropped bits, so 00808000 decodes back to 3.
        Dim Bin_Str As String = Convert.ToString(Convert.ToUInt32(X, 16), 2).PadLeft(32, "0")
        Dim Str_Xs = Bin_Str.Substring(7, 9) & Bin_Str.Substring(17, 15) & "00000000"
        Return IEEEtoNum(Str_Xs)
    End Function '[Prevod dvouřádkového formátu z řetězce Hex do Num
    ''' <summary>
    ''' Packs 8 exponent bits, an explicit 1 and all 23 mantissa bits into 32 bits with no sign bit;
    ''' 3 gives 80800000 and zero gives 00000000.
    ''' </summary>
    Public Shared Function NumtoCrHexStr(ByVal X As Single) As String
        If Not (X = 0) Then
            Dim S_X = NumtoIEEE(X).Replace(" ", "")
            Return StrBintoStrHex(S_X.Substring(1, 8) & "1" & S_X.Substring(9, 23))
        Else
            Return "00000000"
        End If
    End Function
    ''' <summary>
    ''' Zero and positive values both give "0".
    ''' </summary>
    Public Shared Function SigntoStr(ByVal X As Single) As String
        If X < 0 Then
            Return "1"
        Else : Return "0"
        End If
    End Function '[Převod čísla Sign do přislušného řetězce
    ''' <summary>
    ''' Inverse of SigntoStr; any string other than "0" or "1" yields 0.
    ''' </summary>
    Public Shared Function StrtoSign(ByVal X As String) As SByte
        Select Case X
            Case Is = "0"
                Return 1
            Case Is = "1"
                Return -1
            Case Else
                Return 0
        End Select
    End Function
    ''' <summary>
    ''' Reads two hex digits per character; the input must be non-empty and of even length, since
    ''' the loop body runs before the test.
    ''' </summary>
    Public Shared Function StrHextoStrChar(ByVal Hex1 As String) As String
        Dim Char1 As String = ""
        Do
            Char1 = Char1 & System.Convert.ToChar(Convert.ToUInt32(Hex1.Substring(0, 2), 16))
            Hex1 = Hex1.Remove(0, 2)
        Loop Until Hex1 = ""
        Return Char1
    End Function '[Převod  z řetězce Hex do Char]
    ''' <summary>
    ''' Each hex digit expands to exactly four bits, so "A3" gives 10100011; the input must be
    ''' non-empty.
    ''' </summary>
    Public Shared Function StrHextoStrBin(ByVal Hex1 As String) As String
        Dim Bin1 As String = ""
        Do
            Bin1 = Bin1 & Convert.ToString(Convert.ToUInt32(Hex1.Substring(0, 1), 16), 2).PadLeft(4, "0")
            Hex1 = Hex1.Remove(0, 1)
        Loop Until Hex1 = ""
        Return Bin1
    End Function  '[Převod  z řetězce Hex do Bin ]
    Public Shared Function StrBintoStrHex(ByVal X As String) As String
        ' Accepts at most 32 binary digits, and the result is padded to at least eight uppercase
        ' hex digits.
        Dim S_Z As String = Convert.ToString(Convert.ToUInt32(X, 2), 16).PadLeft(8, "0")
        Return S_Z.ToUpper()
    End Function '[ Převod řetězce Bin na Hex]
    Public Shared Function BooltoStr(ByVal X As Boolean) As String
        If X Then
            Return "1"
        Else : Return "0"
        End If
    End Function '[Převod Bool do přislušného řetězce

    ''' <summary>
    ''' Inverse of NumtoCrHexStr: it skips the explicit 1 at index 8 and always inserts a 0 sign
    ''' bit, so the decoded value is never negative.
    ''' </summary>
    Public Shared Function CrNumStrHex3toNum(ByVal X As String) As Single
        Dim Bin_Str As String = Convert.ToString(Convert.ToUInt32(X, 16), 2).PadLeft(32, "0")
        Dim Str_Xs = "0" & Bin_Str.Substring(0, 8) & Bin_Str.Substring(9, 23)
        Return IEEEtoNum(Str_Xs)
    End Function

    Public Shared Function ProcessData(ByVal Logger_String As String) As String
        Dim Record_Index As Short
        Dim Hex_Value As String = ""
        Dim Num_String As String = ""
        Dim Record_Type As String = ""
        Dim Temp_String As String = ""
        Dim Číslo As Single
        Dim Kodovane_System As Boolean = True

        ' Only a dump of exactly 8192 records of 9 characters each is parsed; any other length
        ' skips the loop and returns just the header part. Each record is 8 hex digits followed by
        ' one separator character that is skipped.
        If Logger_String.Length = 73728 Then
            For Record_Index = 1 To 8192
                Hex_Value = Logger_String.Substring((Record_Index - 1) * 9, 8)
                ' In the 25-bit layout the top byte holds only the sign bit, so types 00 and 01
                ' are the positive and negative values.
                Record_Type = Hex_Value.Substring(0, 2)
                Select Case Record_Type
                    Case Is = "7C"
                        ' Type 7C still produces an empty line, because the empty string is
                        ' appended with a line break below.
                        Hex_Value = ""
                    Case Is = "01", "00"
                        ' Firmware S 1. to S 6. lists the values unscaled; newer firmware applies
                        ' the selected unit's k and q as a linear scale. The decimal comma, whatever
                        ' the culture, becomes the chosen separator on saving.
                        Select Case Form_S_Config.Firmware.Substring(0, 4)
                            Case Is = "S 1.", "S 2.", "S 3.", "S 4.", "S 5.", "S 6."
                                Číslo = CrNumStrHex2toNum(Hex_Value)
                                ' For example, 3 is written as "3,000".
                                Hex_Value = Číslo.ToString("#0.000").Replace(".", ",")
                            Case Else
                                Číslo = CrNumStrHex2toNum(Hex_Value) * Form_S_Config.Jednotka.k + Form_S_Config.Jednotka.q
                                Hex_Value = Číslo.ToString("#0.000").Replace(".", ",")
                        End Select
                    Case Is = "58"
                        Hex_Value = ""
                        ' Type 58 ends parsing: it adds no line, and any records after it are
                        ' ignored.
                        Exit For
                    Case Is = "59"
                        Hex_Value = ""
                        ' From type 59 on, lines (including this record's empty one) go to
                        ' Temp_String, which is returned before Num_String, so later records come
                        ' first in the output. Any other type is appended as its raw 8 hex digits.
                        Kodovane_System = False
                End Select
                If Kodovane_System = True Then
                    Num_String = Num_String & Hex_Value & vbCrLf
                Else
                    Temp_String = Temp_String & Hex_Value & vbCrLf
                End If
            Next
        End If
        ' For newer firmware, the name from Form_S_Config.Jednotka is added as the first line.
        Select Case Form_S_Config.Firmware.Substring(0, 4)
            Case Is = "S 1.", "S 2.", "S 3.", "S 4.", "S 5.", "S 6."
                Return (Temp_String & Num_String)
            Case Else
                Return (Form_S_Config.Jednotka.název & vbCrLf & Temp_String & Num_String)
        End Select
    End Function

    ''' <summary>
    ''' Alternates right and left padding one step at a time to centre the text in eight characters,
    ''' so "ab" gets three spaces on each side; text of eight or more characters is unchanged.
    ''' </summary>
    Public Shared Function Pad_8(ByVal X As String) As String
        Return X.PadRight(1, " ").PadLeft(2, " ").PadRight(3, " ").PadLeft(4, " ").PadRight(5, " ").PadLeft(6, " ").PadRight(7, " ").PadLeft(8)
    End Function
    Public Shared Function StrChartoStrHex(ByVal Char_Array As String) As String
        StrChartoStrHex = ""
        Do
            ' Asc gives the character code, which is written as lowercase hex padded to two
            ' digits; the input must be non-empty.
            StrChartoStrHex = StrChartoStrHex & Convert.ToString(Asc(Char_Array.Substring(0, 1)), 16).PadLeft(2, "0")
            Char_Array = Char_Array.Remove(0, 1)
        Loop Until Char_Array = ""
        Return StrChartoStrHex
    End Function

    ''' <summary>
    ''' Rounds to three significant digits, e.g. 12345 gives "12300"; zero gives "0".
    ''' </summary>
    Public Shared Function Zaokrouhlit(ByVal X As Single) As String
        If X = 0 Then Return "0"
        ' Dividing by 10^E puts the magnitude in [1, 10), so rounding to two decimals keeps three
        ' significant digits, and only the logarithm uses Abs, so the sign survives. The "0.##"
        ' format keeps at most two decimals, so 0.012345 becomes 0.0123 but prints as "0.01".
        Dim E As Single = Log10(Abs(X))
        E = Floor(E)
        Dim M As Single = X / Pow(10, E)
        M = Round(M, 2)
        M = M * Pow(10, E)
        Return M.ToString("0.##")
    End Function

    Public Shared Function Firmware_Od_Verze(ByVal X As String) As Boolean
        Try
            ' Skips the two-character prefix and parses the rest with a decimal point whatever the
            ' culture, so "S 6.1" reads 6.1; any failure counts as new enough.
            Dim Firmware_Verze = Convert.ToSingle(Form_S_Config.Firmware.Substring(2), Globalization.CultureInfo.InvariantCulture)
            Dim Test_Verze = Convert.ToSingle(X.Substring(2), Globalization.CultureInfo.InvariantCulture)
            ' The comparison is numeric, so "S 6.10" and "S 6.1" count as equal, and "S 7.2"
            ' passes a test for "S 6.5".
            Return (Firmware_Verze >= Test_Verze)
        Catch ex As Exception
            Return True
        End Try
    End Function

End Class
