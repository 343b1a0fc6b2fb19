' Encodes and decodes Modbus ASCII frames, where each byte travels as two uppercase hex
' characters. Frame builders join InicioPaquete (colon, slave, function), hex fields from the
' LongToHexStr family and FinalPaquete, which appends the LRC from CalculateLRC and a CR LF.
' TraerValor, its variants and TraerCaracteres pull 16-bit values or text out of hex payloads by
' 1-based position. VerificarRespuesta checks a reply's framing, LRC and function code. Every
' member is shared and there are no fields, so calls share no state.
Imports System.Text

Public Class AsciiProtocol
    ''' <summary>
    ''' Reads an unsigned value whose low byte's two hex digits come first, at 1-based position ini,
    ''' followed by the high byte. Example: Datos "3412", ini 1, Cant 2 gives low "34" and high
    ''' "12", so 0x12*256+0x34 = 4660. With Cant 1 only "34" is read, giving 52. Any Cant above 1
    ''' still reads just two bytes.
    ''' </summary>
    Public Shared Function TraerValor(ByVal Datos As String, ByVal ini As Integer, ByVal Cant As Integer) As Integer
        'ini es la posicion de el primer byte significativo

        Dim sHexByteHigh As String
        If Cant > 1 Then 'Caso Cant = 2
            sHexByteHigh = Datos.Substring(ini + 1, 2).Trim
        Else
            sHexByteHigh = "0"
        End If
        Dim sHexByteLow As String
        sHexByteLow = Datos.Substring(ini - 1, 2).Trim


        Dim iNewValue As Integer
        iNewValue = CDbl("&h" & sHexByteHigh) * 256 + CDbl("&h" & sHexByteLow)
        Return iNewValue

    End Function

    ''' <summary>
    ''' Uses the same low-then-high reading as TraerValor, then treats values above 0x7FFF as two's
    ''' complement. "FFFF" gives 65535 - 65536 = -1, and "0080" gives 0x8000, which becomes -32768.
    ''' </summary>
    Public Shared Function TraerValorInt(ByVal Datos As String, ByVal ini As Integer, ByVal Cant As Integer) As Int16
        'ini es la posicion de el primer byte significativo

        Dim sHexByteHigh As String
        If Cant > 1 Then 'Caso Cant = 2
            sHexByteHigh = Datos.Substring(ini + 1, 2).Trim
        Else
            sHexByteHigh = "0"
        End If
        Dim sHexByteLow As String
        sHexByteLow = Datos.Substring(ini - 1, 2).Trim


        Dim iNewValue As Integer
        iNewValue = CDbl("&h" & sHexByteHigh) * 256 + CDbl("&h" & sHexByteLow)
        If iNewValue > &H7FFF Then iNewValue = iNewValue - &H10000
        Return iNewValue

    End Function

    ''' <summary>
    ''' Gives the same result as TraerValorInt, with an explicit Convert.ToInt16 on the already
    ''' signed value.
    ''' </summary>
    Public Shared Function TraerValorLH(ByVal Datos As String, ByVal ini As Integer, ByVal Cant As Integer) As Short
        Dim sHexByteHigh As String, sHexByteLow As String
        Dim iNewValue As Integer

        If Cant > 1 Then 'Caso Cant = 2
            sHexByteHigh = Datos.Substring(ini + 1, 2).Trim
        Else
            sHexByteHigh = "0"
        End If

        sHexByteLow = Datos.Substring(ini - 1, 2).Trim
        iNewValue = CDbl("&h" & sHexByteHigh) * 256 + CDbl("&h" & sHexByteLow)
        If iNewValue > &H7FFF Then iNewValue = iNewValue - &H10000

        Return Convert.ToInt16(iNewValue)
    End Function

    ''' <summary>
    ''' Reads the high byte first at ini-1 and the low byte at ini+1, so "1234" at ini 1 gives 4660.
    ''' With Cant 1 the high byte is zero and the low byte is still taken from the second pair, so
    ''' the first pair is skipped.
    ''' </summary>
    Public Shared Function TraerValorHL(ByVal Datos As String, ByVal ini As Integer, ByVal Cant As Integer) As Short
        Dim sHexByteHigh As String, sHexByteLow As String
        Dim iNewValue As Integer
        If Cant > 1 Then 'Caso Cant = 2
            sHexByteHigh = Datos.Substring(ini - 1, 2).Trim
        Else
            sHexByteHigh = "0"
        End If

        sHexByteLow = Datos.Substring(ini + 1, 2).Trim
        iNewValue = CDbl("&h" & sHexByteHigh) * 256 + CDbl("&h" & sHexByteLow)
        If iNewValue > &H7FFF Then iNewValue = iNewValue - &H10000

        Return Convert.ToInt16(iNewValue)
    End Function


    Public Shared Function TraerCaracteres(ByVal Datos As String, ByVal ini As Integer, ByVal Cant As Integer) As String
        'ini es la posicion de el primer byte significativo
        'en el caso de caracteres es el primero

        Dim iNro As Integer
        Dim cCar As Char
        Dim strCar As New StringBuilder("")
        ' Walks Cant hex pairs starting at the 0-based index ini-1. Each pair yields one
        ' character.
        For i As Integer = ini - 1 To (Cant - 1) * 2 + ini - 1 Step 2
            ' Bytes of 33 (0x21) or lower, which covers control codes and the space itself, become
            ' a space. For example, "41420D" with ini 1 and Cant 3 gives "AB ".
            If CDbl("&h" & Datos.Substring(i, 2).Trim) > 33 Then
                iNro = CInt("&h" & Datos.Substring(i, 2))
                cCar = Convert.ToChar(iNro)
                strCar.Append(cCar.ToString)
            Else
                strCar.Append(" ")
            End If

        Next
        Return strCar.ToString

    End Function

    ''' <summary>
    ''' Returns the uppercase hex of vlLong, left-padded with zeros to 2*vlBytes digits; vlBytes 0
    ''' keeps only the digits needed. For example, 255 with vlBytes 2 gives "00FF". A negative input
    ''' gives eight-digit two's complement, so -1 becomes "FFFFFFFF".
    ''' </summary>
    Public Shared Function LongToHexStr(vlLong As Integer, Optional vlBytes As Integer = 0) As String
        Try
            Dim vlDif As Integer
            Dim vlLngHex As String
            Dim vlCntBytes As Integer

            vlCntBytes = 2 * vlBytes
            vlLngHex = vlLong.ToString("X")
            If vlCntBytes > 0 Then    'Si vlBytes = 0, devuelve sólo los bytes necesarios.
                vlDif = vlCntBytes - vlLngHex.Length     'Diferencia a completar con ceros.
                If vlDif > 0 Then
                    For vlIdx As Long = 1 To vlDif
                        vlLngHex = "0" & vlLngHex
                    Next
                ElseIf vlDif < 0 Then
                    LongToHexStr = CStr(-1)
                End If
            End If
            ' The hex is returned as built, so a value wider than vlBytes comes back unshortened:
            ' 0x12345 with vlBytes 2 gives "12345".
            LongToHexStr = vlLngHex
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Pads like LongToHexStr, then reverses the byte order for low-byte-first fields. For example,
    ''' 0x1234 with vlBytes 3 pads to "001234" and returns "341200".
    ''' </summary>
    Public Shared Function LongToHexStr_LH(vlLong As Integer, Optional vlBytes As Integer = 0) As String
        Try
            Dim vlDif As Integer
            Dim vlLngHex As String
            Dim vlCntBytes As Integer
            Dim vlIdxByte As Integer
            Dim vIdxHexStr As Integer

            vlCntBytes = 2 * vlBytes
            vlLngHex = vlLong.ToString("X")
            If vlCntBytes > 0 Then    'Si vlBytes = 0, Devuelve solo los bytes necesarios
                vlDif = vlCntBytes - vlLngHex.Length     'Diferencia a completar con ceros.
                If vlDif > 0 Then
                    For vlIdx As Integer = 1 To vlDif
                        vlLngHex = "0" & vlLngHex
                    Next
                ElseIf vlDif < 0 Then
                    LongToHexStr_LH = CStr(-1)
                End If
            End If
            ' A leading zero on an odd digit count keeps the pairs aligned to bytes: "123" becomes
            ' "0123" and then "2301".
            If vlLngHex.Length Mod 2 = 1 Then vlLngHex = "0" & vlLngHex

            LongToHexStr_LH = ""
            ' Swaps byte order by taking digit pairs from the right end, e.g. "1234" becomes
            ' "3412". An odd digit count got a leading zero above.
            For vlIdxByte = vlLngHex.Length To 2 Step -2
                vIdxHexStr = vlIdxByte - 2
                LongToHexStr_LH = LongToHexStr_LH & vlLngHex.Substring(vIdxHexStr, 2)
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Works like LongToHexStr_LH, but first maps a negative value into the 16-bit range. For
    ''' example, -2 becomes 65534, which gives "FFFE" and then "FEFF".
    ''' </summary>
    Public Shared Function LongToHexStr_LHNegativos(vlLong As Integer, Optional vlBytes As Integer = 0) As String
        Try
            Dim vlDif As Integer
            Dim vlLngHex As String
            Dim vlCntBytes As Integer
            Dim vlIdxByte As Integer
            Dim vIdxHexStr As Integer

            vlCntBytes = 2 * vlBytes
            If vlLong < 0 Then
                vlLong = 65536 + vlLong                 'Los enteros codificados en Modbus son: entre 0 y 65535
            End If
            vlLngHex = vlLong.ToString("X")
            If vlCntBytes > 0 Then    'Si vlBytes = 0;
                vlDif = vlCntBytes - vlLngHex.Length    'Diferencia a completar con ceros.
                If vlDif > 0 Then
                    For vlIdx As Integer = 1 To vlDif
                        vlLngHex = "0" & vlLngHex
                    Next
                ElseIf vlDif < 0 Then
                    LongToHexStr_LHNegativos = CStr(-1)
                End If
            End If
            If vlLngHex.Length Mod 2 = 1 Then vlLngHex = "0" & vlLngHex

            LongToHexStr_LHNegativos = ""
            For vlIdxByte = vlLngHex.Length To 2 Step -2
                vIdxHexStr = vlIdxByte - 2
                LongToHexStr_LHNegativos = LongToHexStr_LHNegativos & vlLngHex.Substring(vIdxHexStr, 2)
            Next

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes each character's code in hex, using only the digits that code needs. It then
    ''' right-pads with "20", the ASCII space. For example, "AB" with vlBytes 2 gives "4142" plus
    ''' two pads, "41422020".
    ''' </summary>
    Public Shared Function StringToHexStr_LH(vlCadena As String, Optional vlBytes As Integer = 0) As String
        Try
            Dim vlDif As Integer
            Dim vlLngHex As String
            Dim vlCntBytes As Integer
            Dim vlIdxChar As Int64
            Dim vlAsciiChar As Char
            Dim vlAsciiVal As Integer

            vlCntBytes = 2 * vlBytes
            vlLngHex = ""       'iniciamos la cadena Hex.
            For vlIdxChar = 0 To vlCadena.Length - 1
                vlAsciiChar = Convert.ToChar(vlCadena.Substring(CInt(vlIdxChar), 1))
                vlAsciiVal = Convert.ToInt32(vlAsciiChar)
                vlLngHex = vlLngHex & vlAsciiVal.ToString("X")
            Next
            If vlCntBytes > 0 Then    'Si vlBytes = 0; No completamos byte. Luego devolverá el String Convertido a Hexa sin modificaciones.
                ' The target 2*vlBytes is compared with the bytes already written (length/2), so
                ' padding runs to 2*vlBytes bytes, not digits.
                vlDif = CInt(vlCntBytes - vlLngHex.Length / 2)    'Diferencia a completar con ceros.
                If vlDif > 0 Then
                    For vlIdxChar = 1 To vlDif
                        vlLngHex = vlLngHex & "20"
                    Next
                ElseIf vlDif < 0 Then
                    StringToHexStr_LH = CStr(-1)
                End If
            End If
            StringToHexStr_LH = vlLngHex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Turns a number into raw characters, one per byte, high byte first: 0x4142 gives "4142" and
    ''' then "AB". Padding through vlBytes adds leading NUL characters.
    ''' </summary>
    Public Shared Function LongToHexChr(vlLong As Integer, Optional vlBytes As Integer = 0) As String
        Try
            Dim vlDif As Integer
            Dim vlLngHex As String
            Dim vlLngStr As String
            Dim vlCntBytes As Integer
            Dim vlIdxByte As Integer
            Dim vlAsciiChar As Char
            Dim vlAsciiValue As Integer

            vlCntBytes = 2 * vlBytes    'Cant. Bytes => 2 caracteres por byte.
            vlLngHex = vlLong.ToString("X")
            If vlCntBytes > 0 Then
                vlDif = vlCntBytes - vlLngHex.Length         'Diferencia a completar con ceros.
                If vlDif > 0 Then
                    For vlIdx As Long = 1 To vlDif
                        vlLngHex = "0" & vlLngHex
                    Next
                ElseIf vlDif < 0 Then
                    LongToHexChr(-1)
                End If
            End If
            ' An odd digit count gets a leading zero, so every character comes from a whole byte.
            If vlLngHex.Length Mod 2 = 1 Then vlLngHex = "0" & vlLngHex

            vlLngStr = ""
            For vlIdxByte = 0 To vlLngHex.Length - 1 Step 2
                'traer cada 2 posiciones => 2 bytes en asci= 1 byte en hexa.
                vlAsciiValue = Convert.ToInt32(vlLngHex.Substring(vlIdxByte, 2), 16)
                vlAsciiChar = Convert.ToChar(vlAsciiValue)
                vlLngStr = vlLngStr & vlAsciiChar.ToString
            Next
            LongToHexChr = vlLngStr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Adds the bytes modulo 256 and returns the two's complement, so the bytes plus the LRC sum to
    ''' 0 modulo 256. For example, "01030000000A" sums to 0x0E, then 0xFF-0x0E = 0xF1, plus 1 gives
    ''' "F2". The input must be hex without the colon and of even length; an odd length makes
    ''' Substring throw, and the exception is rethrown.
    ''' </summary>
    Public Shared Function CalculateLRC(ByVal sMessage As String) As String
        Try

            Dim nValue As Integer = 0
            For i As Integer = 0 To sMessage.Length - 1 Step 2
                Dim value As String = "&H" & sMessage.Substring(i, 2)
                ' The "&H.." string is turned into a number by Visual Basic's implicit conversion
                ' during the addition. Masking after each step keeps the running sum within one
                ' byte.
                nValue = (nValue + value) And &HFF
            Next
            nValue = &HFF - nValue
            ' The mask keeps a zero sum at zero, because 0xFF+1 = 0x100 becomes 0x00.
            nValue = (nValue + 1) And &HFF
            Return LongToHexStr(nValue, 1)

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Builds a request of colon, slave, function, four-digit address, four-digit count, LRC and CR
    ''' LF. For example, func 3, slave 1, address 0 and 10 points give ":01030000000AF2" followed by
    ''' CR LF.
    ''' </summary>
    Public Shared Function ArmarPaqueteModbus(func As Integer, Equipo As Integer, Direccion As Long, Puntos As Long) As String
        Dim pPaquete As New StringBuilder("")
        Try

            With pPaquete
                .Append(InicioPaquete(func, Equipo))
                .AppendFormat("{0}{1}", AsciiProtocol.LongToHexStr(CInt(Direccion), 2), AsciiProtocol.LongToHexStr(CType(Puntos, Int32), 2))
            End With

            ArmarPaqueteModbus = FinalPaquete(pPaquete.ToString)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a function 0x10 frame: address, register count, a one-byte byte count, then the raw
    ''' hex data.
    ''' </summary>
    Public Shared Function ArmarPaquetePresetMultipleRegister(ByVal Equipo As Integer, ByVal startAddress As Long, ByVal nroRegistros As Long, ByVal datosHexaString As String) As String
        Dim pPaquete As New StringBuilder("")
        Try

            With pPaquete
                .Append(InicioPaquete(&H10, Equipo))
                ' A zero count is replaced by one derived from the data length, at four hex digits
                ' per register, a part register counting as one.
                If nroRegistros = 0 Then
                    nroRegistros = Math.Ceiling(datosHexaString.Length / 4)
                End If
                .AppendFormat("{0}{1}", AsciiProtocol.LongToHexStr(CInt(startAddress), 2), AsciiProtocol.LongToHexStr(CType(nroRegistros, Int32), 2))

                ' BytesCount para Preset Multiple = NroRegistros * 2
                Dim BytesCount As Integer = Convert.ToInt32(datosHexaString.Length / 2)
                .AppendFormat("{0}", AsciiProtocol.LongToHexStr(BytesCount, 1))

                .AppendFormat("{0}", datosHexaString)
            End With
            ArmarPaquetePresetMultipleRegister = FinalPaquete(pPaquete.ToString)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a function 6 frame whose address and value are four hex digits each.
    ''' </summary>
    Public Shared Function ArmarPaquetePresetSingleRegister(ByVal Equipo As Integer, ByVal startAddress As Long, ByVal datosHexa As Integer) As String
        Dim pPaquete As New StringBuilder("")
        Try

            With pPaquete
                .Append(InicioPaquete(&H6, Equipo))
                .AppendFormat("{0}", AsciiProtocol.LongToHexStr(CInt(startAddress), 2))
                .AppendFormat("{0}", AsciiProtocol.LongToHexStr(datosHexa, 2))
            End With

            ArmarPaquetePresetSingleRegister = FinalPaquete(pPaquete.ToString)

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Writes the colon plus the slave and function as two hex digits each. All frame builders
    ''' start with this prefix.
    ''' </summary>
    Public Shared Function InicioPaquete(func As Integer, equipo As Integer) As String
        Dim strPaq As New StringBuilder("")
        'Armo el comienzo del paquete que se repite
        With strPaq
            .AppendFormat(":{0}{1}", AsciiProtocol.LongToHexStr(equipo, 1), AsciiProtocol.LongToHexStr(func, 1))
        End With
        Return strPaq.ToString
    End Function
    Public Shared Function FinalPaquete(paquete As String) As String
        Dim strPaq As New StringBuilder("")

        With strPaq
            ' Substring(1) drops the leading colon, so the LRC covers the slave through the data.
            ' The input must therefore start with the colon from InicioPaquete.
            .AppendFormat("{0}{1}", paquete, AsciiProtocol.CalculateLRC(paquete.Substring(1, paquete.Length - 1)))
            .Append(vbCrLf)
        End With
        Return strPaq.ToString
    End Function
    ''' <summary>
    ''' ModbusFunction must match the reply's text exactly: two uppercase hex digits, such as "03".
    ''' </summary>
    Public Shared Function VerificarRespuesta(Paquete As String, ModbusFunction As String) As Boolean
        Dim Correcto As Boolean = False
        Try
            ' :010304000100074CCC + CR LF
            If Paquete.StartsWith(":") Then
                If Paquete.EndsWith(vbCrLf) Then
                    ' Cutting four characters removes the two LRC digits and the CR LF.
                    Dim PaqueteModbus As String = Paquete.Substring(0, Paquete.Length - 4)
                    Dim CalculoLRC As String = AsciiProtocol.CalculateLRC(PaqueteModbus.Substring(1, PaqueteModbus.Length - 1))
                    ' Compares the computed LRC with the two digits just before the CR LF.
                    Correcto = (CalculoLRC = Paquete.Substring(Paquete.Length - 4, 2))
                    If Correcto Then
                        Dim ModbusFunctionResponse As String
                        ' Characters 3 and 4 follow the colon and the slave address. A different
                        ' function code, including an exception reply with the high bit set, gives
                        ' False.
                        ModbusFunctionResponse = Paquete.Substring(3, 2)
                        Correcto = (ModbusFunctionResponse = ModbusFunction)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception, such as a frame too short for the substrings or non-hex digits,
            ' yields False.
            Correcto = False
        End Try

        Return Correcto

    End Function


    ''' <summary>
    ''' Compares the whole strings exactly, including the LRC and the CR LF. For function 6 a normal
    ''' reply repeats the request, so equality means the write was confirmed.
    ''' </summary>
    Public Shared Function ResponseIsEcho(query As String, slaveResponse As String) As Boolean
        Return query = slaveResponse
    End Function

End Class
