''' <summary>
''' Round-trips LanriZa's number and text converters on fixed pairs and checks the unit defaults of
''' Str_Jednotka. In the two-row form, a sign byte, an exponent byte and sixteen mantissa bits whose
''' top bit is the leading 1 give the value: 0081C000 is 2^(0x81 − 127) × 1.5 = 6, and 0180A000 is
''' −2^1 × 1.25 = −2.5. An unset register, FFFFFFFF, must read as factor 1 and offset 0.
''' </summary>
Public Class LanriZaTests

    <Theory>
    <InlineData(6.0F, "81C00000")>
    <InlineData(1.5F, "7FC00000")>
    <InlineData(0.0F, "00000000")>
    Sub Number_to_three_byte_hex_and_back(ByVal x As Single, ByVal hex As String)
        Assert.Equal(hex, LanriZa.NumtoCrHexStr(x))
        Assert.Equal(x, LanriZa.CrNumStrHex3toNum(hex))
    End Sub

    <Theory>
    <InlineData(6.0F, "0081C000")>
    <InlineData(-2.5F, "0180A000")>
    <InlineData(0.0F, "00000000")>
    Sub Number_to_two_row_hex_and_back(ByVal x As Single, ByVal hex As String)
        Assert.Equal(hex, LanriZa.NumtoCrNumStrHex2(x))
        Assert.Equal(x, LanriZa.CrNumStrHex2toNum(hex))
    End Sub

    <Fact>
    Sub Text_and_bits_convert_both_ways()
        Assert.Equal("kPa", LanriZa.StrHextoStrChar("6B5061"))
        Assert.Equal("6b5061", LanriZa.StrChartoStrHex("kPa"))
        Assert.Equal("0000000010100101", LanriZa.StrHextoStrBin("00A5"))
        Assert.Equal("000000A5", LanriZa.StrBintoStrHex("10100101"))
        Assert.Equal("   AB   ", LanriZa.Pad_8("AB"))
    End Sub

    <Fact>
    Sub Unset_register_gives_unit_factor_one_and_no_offset()
        Dim j As New Form_S_Config.Str_Jednotka
        j.K_hex2num = "0081C000"
        j.Q_hex2num = "0081C000"
        Assert.Equal(6.0F, j.k)
        j.K_hex2num = "FFFFFFFF"
        j.Q_hex2num = "FFFFFFFF"
        Assert.Equal(1.0F, j.k)
        Assert.Equal(0.0F, j.q)
    End Sub

End Class
