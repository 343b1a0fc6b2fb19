' Part of the replacement for the maker's serial-line library (see CommBase.vb): Modbus ASCII
' framing over CommBase. A frame begins with the start character and ends with the terminator;
' OnRxLine receives it whole, start character and terminator included.
Public Class ModBusAscii
    Inherits CommBase

    Public Class ModBusAsciiSettings
        Inherits CommBaseSettings
        Public rxTerminator As String = ControlChars.CrLf
        Public cantBytesrxTerminator As Integer = 2
        Public InicioPaquete As String = ":"
        Public rxStringBufferSize As Integer = 1024
    End Class

    Private m_Settings As New ModBusAsciiSettings
    Private m_Paquete As New StringBuilder
    Private m_EnPaquete As Boolean

    Public Sub Setup(ByVal settings As ModBusAsciiSettings)
        m_Settings = settings
    End Sub

    Public Overloads Sub Send(ByVal texto As String)
        Send(Encoding.ASCII.GetBytes(texto))
    End Sub

    ''' <summary>
    ''' Bytes outside a frame are dropped; a frame longer than rxStringBufferSize is dropped whole.
    ''' A start character inside a frame begins the frame again.
    ''' </summary>
    Protected Overrides Sub OnRxChar(ByVal ch As Byte)
        Dim caracter As String = ChrW(ch)
        If caracter = m_Settings.InicioPaquete Then
            m_Paquete.Length = 0
            m_EnPaquete = True
        End If
        If Not m_EnPaquete Then Return

        m_Paquete.Append(caracter)
        Dim largoFin As Integer = m_Settings.cantBytesrxTerminator
        If m_Paquete.Length > m_Settings.rxStringBufferSize Then
            m_EnPaquete = False
        ElseIf m_Paquete.Length > largoFin AndAlso m_Paquete.ToString(m_Paquete.Length - largoFin, largoFin) = m_Settings.rxTerminator Then
            m_EnPaquete = False
            OnRxLine(m_Paquete.ToString)
        End If
    End Sub

    Protected Overridable Sub OnRxLine(ByVal s As String)
    End Sub

End Class
