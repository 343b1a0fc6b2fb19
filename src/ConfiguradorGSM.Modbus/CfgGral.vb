' Holds a device's general configuration and converts it from and back into a hex-text Modbus
' packet. Building a cfgGral from a packet string reads a fixed sequence of fields: the
' identifier, the APN, four destination socket records, serial and timing settings, and four IDs.
' ToModbusString writes the same fields in the same order, so a parsed object can be sent back.
' Each byte takes two characters of the packet, which is why read positions advance by twice the
' byte count. The four g20ComUsrData records are created only when a packet is parsed, so
' ToModbusString expects an object built from a packet.
Imports System.Text
Imports Solnetra.ModbusHelper

''' <summary>
''' The packet carries the member's index rather than the rate: BR_19200 is stored and sent as 2,
''' and the parser casts the received byte straight to this type.
''' </summary>
Public Enum BaudRates As Byte
    BR_1200 = 0
    BR_9600
    BR_19200
    BR_38400
    BR_57600
    BR_115200
End Enum

''' <summary>
''' One destination endpoint: a port, an IPv4 address kept as raw bytes, and two flag bytes, each
''' exposed as an easier type for editing.
''' </summary>
Public Class g20ComUsrData
    Private m_sin_uso As Byte = 0
    Private m_validSocket As Byte
    Private m_ipDestino As Byte() = New Byte(4) {}
    Private m_portDestino As Integer

    Public Property SocketHabilitado() As Boolean
        Get
            Return Convert.ToBoolean(m_validSocket)
        End Get
        Set(ByVal value As Boolean)
            m_validSocket = Convert.ToByte(value)
        End Set
    End Property

    Public Property IpDestino() As String
        Get
            Return String.Format("{0}.{1}.{2}.{3}", m_ipDestino(0), m_ipDestino(1), m_ipDestino(2), m_ipDestino(3))
        End Get
        Set(ByVal value As String)
            Dim arrIP() As String = value.Split("."c)
            For i As Integer = 0 To 3
                m_ipDestino(i) = CByte(arrIP(i))
            Next
        End Set
    End Property

    ''' <summary>
    ''' Values above 65535 raise OverflowException, matching the two bytes the port is written as in
    ''' ToModbusString.
    ''' </summary>
    Public Property SocketDestino() As Integer
        Get
            Return m_portDestino
        End Get
        Set(ByVal value As Integer)
            If value > UShort.MaxValue Then
                Throw New OverflowException("Valor Excedido para el socket")
            End If
            m_portDestino = value
        End Set
    End Property

    Public Property SinUso() As Byte
        Get
            Return m_sin_uso
        End Get
        Set(ByVal value As Byte)
            m_sin_uso = value
        End Set
    End Property


End Class
Public Class cfgGral

    Private Const MAX_CHAR_IDENT As Integer = 20
    Private Const MAX_CHAR_APN As Integer = 30

    Private m_Ident As String

    Private m_apn As String

    ''' <summary>
    ''' Filled with four records by the packet constructor; ToModbusString reads indexes 0 to 3 from
    ''' it.
    ''' </summary>
    Public g20ComUsrData(4) As g20ComUsrData


    Private m_comBaud As BaudRates
    Private m_comReint As Byte
    Private m_comEqmt As Byte
    Private m_comRts As Byte
    Private m_timer0 As Integer
    Private m_comTimer As Integer
    Private m_comId(4) As Integer
    Private m_ventana As Byte

    Public Property IdentificadoEquipo() As String
        Get
            ' An empty identifier is replaced by "-" and stored, so a later ToModbusString also
            ' sends "-".
            If m_Ident.Length = 0 Then
                m_Ident = "-"
            End If
            Return m_Ident
        End Get
        Set(ByVal value As String)
            ' The 20-character limit matches the 40 packet positions the parser reserves for the
            ' identifier.
            If value.Length > MAX_CHAR_IDENT Then
                Throw New ArgumentOutOfRangeException("Ident", value, String.Format("El identificador no puede tener una longitud superior a {0} caracteres", MAX_CHAR_IDENT.ToString))
            End If
            m_Ident = value
        End Set
    End Property

    Public Property ComBaud() As BaudRates
        Get
            Return m_comBaud
        End Get
        Set(ByVal value As BaudRates)
            m_comBaud = value
        End Set
    End Property

    Public Property APN() As String
        Get
            Return m_apn
        End Get
        Set(ByVal value As String)
            ' The 30-character limit matches the 60 packet positions the parser reserves for the
            ' APN.
            If value.Length > MAX_CHAR_APN Then
                Throw New ArgumentOutOfRangeException("APN", value, String.Format("El identificador no puede tener una longitud superior a {0} caracteres", MAX_CHAR_APN.ToString))
            End If
            m_apn = value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter pass the array reference itself, so editing its elements changes this
    ''' object's IDs. ToModbusString overwrites them when TipoEquipo is 0 or 1.
    ''' </summary>
    Public Property comID() As Integer()
        Get
            Return m_comId
        End Get
        Set(ByVal value As Integer())
            m_comId = value
        End Set
    End Property

    Public Property VentanaComm() As Byte
        Get
            Return m_ventana
        End Get
        Set(ByVal value As Byte)
            m_ventana = value
        End Set
    End Property

    Public Property PeriodoTX() As Integer
        Get
            Return m_timer0
        End Get
        Set(ByVal value As Integer)
            m_timer0 = value
        End Set
    End Property

    Public Property TipoEquipo() As Byte
        Get
            Return m_comEqmt
        End Get
        Set(ByVal value As Byte)
            m_comEqmt = value
        End Set
    End Property

    Friend Sub New()

    End Sub

    Private _PaqueteModbus As String = String.Empty
    ''' <summary>
    ''' Keeps the raw packet and decodes it at once, so any decoding failure surfaces from this
    ''' constructor as the wrapped exception.
    ''' </summary>
    Public Sub New(ByVal paqueteModbus As String)
        Me.New()
        _PaqueteModbus = paqueteModbus
        AsignaValoresDePaquete(paqueteModbus)
    End Sub

    Private Sub AsignaValoresDePaquete(ByVal paqueteModbus As String)
        Try

            ' Positions count characters of the hex text, two per byte. Traced from 8: identifier
            ' at 8, APN at 48, socket records from 108 to 171 at 16 positions each, baud at 172,
            ' retries at 174, equipment type at 176, delay at 178, PeriodoTX at 180, second timer
            ' at 184, IDs from 188 to 203, and window at 204.
            Dim insertPos As Integer = 8

            '*******************************
            'Comienzo asignación de Strings
            '*******************************
            ' CARGO EL NUMERO IDENTIFICADOR - MAX 20 CARACTERES
            m_Ident = AsciiProtocol.TraerCaracteres(paqueteModbus, insertPos, MAX_CHAR_IDENT)
            insertPos += 40

            ' CARGO EL APN - MAX 30 CARACTERES
            m_apn = AsciiProtocol.TraerCaracteres(paqueteModbus, insertPos, MAX_CHAR_APN)
            insertPos += 60

            Dim arrIP(4) As Byte

            For i As Integer = 0 To 3  'Cuantas IP destino multicast hay.
                ' Each record uses 16 positions: 4 for the port, 8 for the four address bytes, 2
                ' for the enabled flag and 2 for the spare byte.
                g20ComUsrData(i) = New g20ComUsrData
                '-----------------------------------
                g20ComUsrData(i).SocketDestino = AsciiProtocol.TraerValor(paqueteModbus, insertPos, 2)
                insertPos += 4

                '-----------------------------------
                for j as integer = 0 to 3
                    arrIp(j)=AsciiProtocol.TraerValor(paqueteModbus, insertPos, 1)
                    insertPos+=2
                next

                ' The address bytes are joined into dotted text, and the property setter turns
                ' them back into bytes.
                g20ComUsrData(i).IpDestino = String.Format("{0}.{1}.{2}.{3}", arrIp(0), arrIp(1), arrIp(2), arrIp(3))

                g20ComUsrData(i).SocketHabilitado = CBool(AsciiProtocol.TraerValor(paqueteModbus, insertPos, 1))
                insertPos += 2

                g20ComUsrData(i).SinUso = CByte(AsciiProtocol.TraerValor(paqueteModbus, insertPos, 1))
                insertPos += 2
            Next
            ' The single byte becomes a BaudRates member by index; for example, 3 gives BR_38400.
            m_comBaud = CByte(AsciiProtocol.TraerValor(paqueteModbus, insertPos, 1))
            insertPos += 2

            m_comReint = CByte(AsciiProtocol.TraerValor(paqueteModbus, insertPos, 1))
            insertPos += 2

            m_comEqmt = CByte(AsciiProtocol.TraerValor(paqueteModbus, insertPos, 1))
            '0-equipo ip - 1- modulo inteligente
            insertPos += 2
            m_comRts = CByte(AsciiProtocol.TraerValor(paqueteModbus, insertPos, 1)) 'RTS = RETARDO TX BROADCAST
            insertPos += 2

            m_timer0 = AsciiProtocol.TraerValor(paqueteModbus, insertPos, 2)
            insertPos += 4

            m_comTimer = AsciiProtocol.TraerValor(paqueteModbus, insertPos, 2)
            insertPos += 4

            For i As Integer = 0 To 3
                m_comId(i) = AsciiProtocol.TraerValor(paqueteModbus, insertPos, 2)
                insertPos += 4
            Next
            m_ventana = CByte(AsciiProtocol.TraerValor(paqueteModbus, insertPos, 1))

        Catch ex As Exception
            ' Wraps any failure, such as a packet too short for the next field or a value out of
            ' range, and keeps the original as the inner exception.
            Throw New Exception("Error leyendo el paquete recibido de Cfg Gral", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the packet body in the order AsignaValoresDePaquete reads it, starting with the
    ''' identifier; the part before position 8 is not produced here.
    ''' </summary>
    Public Function ToModbusString() As String
        Dim salida As New System.Text.StringBuilder("")
        Dim iparr(4) As String

        Try

            With salida
                .Append(AsciiProtocol.StringToHexStr_LH(m_Ident, 10))
                .Append(AsciiProtocol.StringToHexStr_LH(m_apn, 15))

                For i As Integer = 0 To 3

                    .Append(AsciiProtocol.LongToHexStr_LH(g20ComUsrData(i).SocketDestino, 2))

                    iparr = g20ComUsrData(i).IpDestino.Split("."c)
                    .Append(AsciiProtocol.LongToHexStr_LH(CInt(iparr(0)), 1))
                    .Append(AsciiProtocol.LongToHexStr_LH(CInt(iparr(1)), 1))
                    .Append(AsciiProtocol.LongToHexStr_LH(CInt(iparr(2)), 1))
                    .Append(AsciiProtocol.LongToHexStr_LH(CInt(iparr(3)), 1))

                    ' The enabled flag is sent as 1 for True and 0 for False.
                    .Append(AsciiProtocol.LongToHexStr(Convert.ToInt32(g20ComUsrData(i).SocketHabilitado), 1))
                    .Append(AsciiProtocol.LongToHexStr_LH(g20ComUsrData(i).SinUso, 1))
                Next


                .Append(AsciiProtocol.LongToHexStr_LH(CInt(m_comBaud), 1))
                .Append(AsciiProtocol.LongToHexStr_LH(m_comReint, 1))
                'INICIO - CAMBIO REALIZADO PARA MULTICAST
                '***************************************************************
                .Append(AsciiProtocol.LongToHexStr_LH(m_comEqmt, 1))
                .Append(AsciiProtocol.LongToHexStr_LH(m_comRts, 1))
                .Append(AsciiProtocol.LongToHexStr_LH(m_timer0, 2))

                ' The equipment type sets the second timer and the IDs and writes them back into
                ' the fields, so encoding changes the object's state. Type 0 sends IDs of 0 and
                ' timer 2, type 1 sends IDs of 65535 and timer 4, and any other type keeps the
                ' parsed values.
                Select Case m_comEqmt
                    Case 0  'RECEPTOR: IP
                        m_comId(0) = 0
                        m_comId(1) = 0
                        m_comId(2) = 0
                        m_comId(3) = 0

                        m_comTimer = 2

                    Case 1  'RECEPTOR: Modulo
                        m_comId(0) = 65535
                        m_comId(1) = 65535
                        m_comId(2) = 65535
                        m_comId(3) = 65535

                        m_comTimer = 4

                End Select


                '***************************************************************
                '************************************************************************
                '                             IMPORTANTE IMPORTANTE IMPORTANTE
                '************************************************************************
                'Recordar que si llegan dos paquetes Slave al Master, el Master controlará
                'a qué equipo pertenece, para ello cada Paquete llega informando el ID
                'del Equipo. Si los dos equipos fueran iguales, ¿Cómo haría el Master 
                'para saber si hay un paquete diferenciado o bien se trata del mismo
                'paquete por dos caminos distintos? podría diferenciarlo por la
                'marca de tiempo (Time). Como consejo les digo que es mejor evitar la
                'posibilidad de que se pueda cargar el mismo ID en dos distintos Slaves.
                '************************************************************************
                .Append(AsciiProtocol.LongToHexStr_LH(m_comTimer, 2))

                For i As Integer = 0 To 3
                    ' Each ID takes two bytes, low byte first as it is read, so 65535 is the
                    ' largest value that fits.
                    .Append(AsciiProtocol.LongToHexStr_LH(m_comId(i), 2))
                Next
                '*************************************************************************
                '*************************************************************************
                'FIN - CAMBIO REALIZADO PARA MULTICAST
                .Append(AsciiProtocol.LongToHexStr_LH(m_ventana, 1))
            End With
            Return salida.ToString

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Function

End Class
