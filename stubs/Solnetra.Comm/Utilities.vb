' Part of the replacement for the maker's serial-line library (see CommBase.vb): the serial ports
' present on this machine, /dev/ttyS(n-1) listed as COMn.
Public Class Utilities

    Public Class PuertoCom
        Public Sub New(ByVal numero As Integer)
            Me.Numero = numero
        End Sub

        Public ReadOnly Property Numero As Integer

        Public ReadOnly Property Nombre As String
            Get
                Return "COM" & Numero.ToString
            End Get
        End Property
    End Class

    ''' <summary>
    ''' One item per /dev/ttySn present, in port order, to bind by Nombre ("COM3") and Numero (3).
    ''' </summary>
    Public Shared Function GetCommPortDataSource() As List(Of PuertoCom)
        Dim puertos As New List(Of PuertoCom)
        For Each device As String In Directory.GetFiles("/dev", "ttyS*")
            Dim n As Integer
            If Integer.TryParse(Path.GetFileName(device).Substring(4), n) Then puertos.Add(New PuertoCom(n + 1))
        Next
        puertos.Sort(Function(a, b) a.Numero.CompareTo(b.Numero))
        Return puertos
    End Function

End Class
