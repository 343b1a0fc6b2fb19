''' <summary>
''' Checks the frame helpers of AsciiProtocol: building request frames with a start colon, LRC and
''' CR LF, computing the LRC, accepting or rejecting a reply, and turning numbers and text into hex
''' strings and back in either byte order. Each fact calls the shared functions directly on fixed
''' strings, so the tests share no state.
''' </summary>
Public Class AsciiProtocolTests

    <Fact>
    Public Sub ArmaLasTramasConInicioLrcYFin()
        ' Function 3, address 1, start 0, count 10: the bytes 01 03 00 00 00 0A sum to 0x0E, whose
        ' two's complement is F2.
        Assert.Equal(":01030000000AF2" & vbCrLf, AsciiProtocol.ArmarPaqueteModbus(3, 1, 0, 10))
        ' Function 10 hex writes two registers: after start and count comes the byte count 04, and
        ' the bytes 01 10 00 01 00 02 04 00 01 00 0A sum to 0x23, so the LRC is DD.
        Assert.Equal(":011000010002040001000ADD" & vbCrLf, AsciiProtocol.ArmarPaquetePresetMultipleRegister(1, 1, 2, "0001000A"))
        ' With no count given, four hex digits make one register.
        Assert.Equal("0001", AsciiProtocol.ArmarPaquetePresetMultipleRegister(1, 1, 0, "000A").Substring(9, 4))
        ' The expected LRC comes from CalculateLRC itself, so this line checks only the layout for
        ' function 06: address 01, register 0002, value 0064 (100).
        Assert.Equal(":010600020064" & AsciiProtocol.CalculateLRC("010600020064") & vbCrLf, AsciiProtocol.ArmarPaquetePresetSingleRegister(1, 2, 100))
        ' The function code is the first argument and the address the second, though the frame
        ' puts the address first.
        Assert.Equal(":0141", AsciiProtocol.InicioPaquete(&H41, 1))
    End Sub

    <Fact>
    Public Sub ElLrcEsElComplementoADosDeLaSumaDeLosBytes()
        ' 01 + 03 = 4, and 256 - 4 = 252, which is FC.
        Assert.Equal("FC", AsciiProtocol.CalculateLRC("0103"))
        ' FF + 01 = 0x100; only the low byte counts, so the result is 00.
        Assert.Equal("00", AsciiProtocol.CalculateLRC("FF01"))
        ' FF + FF + 01 = 0x1FF, whose low byte FF has the complement 01.
        Assert.Equal("01", AsciiProtocol.CalculateLRC("FFFF01"))
    End Sub

    <Fact>
    Public Sub VerificarRespuestaExigeTramaCompletaLrcYFuncion()
        Dim buena As String = AsciiProtocol.FinalPaquete(":010304000100")
        ' FinalPaquete adds the LRC and CR LF to the body; the function code in the reply must
        ' also match the second argument.
        Assert.True(AsciiProtocol.VerificarRespuesta(buena, "03"))
        Assert.False(AsciiProtocol.VerificarRespuesta(buena, "10"))
        ' These fail in turn for a missing start colon, a missing CR LF, a wrong LRC
        ' (01+03+04+00+01 = 9 gives F7, not 00), BF where 01+41 gives BE, and a frame with no
        ' body.
        Assert.False(AsciiProtocol.VerificarRespuesta(buena.Substring(1), "03"))
        Assert.False(AsciiProtocol.VerificarRespuesta(buena.TrimEnd(), "03"))
        Assert.False(AsciiProtocol.VerificarRespuesta(":01030400010000" & vbCrLf, "03"))
        Assert.False(AsciiProtocol.VerificarRespuesta(":0141bf" & vbCrLf, "41"))
        Assert.False(AsciiProtocol.VerificarRespuesta(":" & vbCrLf, "03"))
    End Sub

    <Fact>
    Public Sub ConvierteNumerosYTextoAHexadecimal()
        ' The width is in bytes and is padded with leading zeros; a value wider than the width
        ' keeps all its digits.
        Assert.Equal("000A", AsciiProtocol.LongToHexStr(10, 2))
        Assert.Equal("12345", AsciiProtocol.LongToHexStr(&H12345, 2))
        ' The _LH forms put the low byte first; the negative form writes -2 as its two's
        ' complement FFFE, low byte first.
        Assert.Equal("3412", AsciiProtocol.LongToHexStr_LH(&H1234, 2))
        Assert.Equal("0A00", AsciiProtocol.LongToHexStr_LH(10, 2))
        Assert.Equal("FEFF", AsciiProtocol.LongToHexStr_LHNegativos(-2, 2))
        Assert.Equal("0500", AsciiProtocol.LongToHexStr_LHNegativos(5, 2))
        ' The text width counts two-character registers, padded with spaces (20); a width of zero
        ' means no padding.
        Assert.Equal("41422020", AsciiProtocol.StringToHexStr_LH("AB", 2))
        Assert.Equal("41542B435351", AsciiProtocol.StringToHexStr_LH("AT+CSQ", 0))
        ' LongToHexChr turns a value into characters high byte first, with a NUL for a zero high
        ' byte; with no width given, one character comes back.
        Assert.Equal("AB", AsciiProtocol.LongToHexChr(&H4142, 2))
        Assert.Equal(ChrW(0) & "A", AsciiProtocol.LongToHexChr(&H41, 2))
        Assert.Equal(ChrW(10), AsciiProtocol.LongToHexChr(10))
    End Sub

    <Fact>
    Public Sub LeeValoresYTextoDesdeHexadecimal()
        ' Positions are 1-based byte offsets; TraerValor reads low byte first, so "3412" is
        ' 0x1234, and one byte gives 0x34.
        Assert.Equal(&H1234, AsciiProtocol.TraerValor("3412", 1, 2))
        Assert.Equal(&H34, AsciiProtocol.TraerValor("3412", 1, 1))
        ' TraerValorInt and TraerValorLH return signed Shorts, so FFFF is -1 and FEFF read low
        ' byte first is -2; TraerValorHL reads high byte first.
        Assert.Equal(CShort(-1), AsciiProtocol.TraerValorInt("FFFF", 1, 2))
        Assert.Equal(CShort(&H1234), AsciiProtocol.TraerValorLH("3412", 1, 2))
        Assert.Equal(CShort(-2), AsciiProtocol.TraerValorLH("FEFF", 1, 2))
        Assert.Equal(CShort(&H1234), AsciiProtocol.TraerValorHL("1234", 1, 2))
        Assert.Equal(CShort(&H34), AsciiProtocol.TraerValorHL("1234", 1, 1))
        ' Bytes up to 33 (space, control characters and "!") read as spaces.
        Assert.Equal("A B ", AsciiProtocol.TraerCaracteres("4120422100", 1, 4))
    End Sub

    <Fact>
    Public Sub ResponseIsEchoComparaLaTramaEntera()
        ' A copy with equal text counts as an echo and a lowercased one does not, so the
        ' comparison is on the exact characters of the whole frame.
        Dim trama As String = AsciiProtocol.ArmarPaqueteModbus(3, 1, 0, 10)
        Assert.True(AsciiProtocol.ResponseIsEcho(trama, String.Copy(trama)))
        Assert.False(AsciiProtocol.ResponseIsEcho(trama, trama.ToLower))
    End Sub

End Class
