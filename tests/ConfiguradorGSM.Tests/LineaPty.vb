' The tests share the X display, the pty at COM9 and the program's log files: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A socat pty pair: one end is the program's COMn (/dev/ttyS(n-1)), the other a file that the
''' test writes to and reads from, as the device would.
''' </summary>
Public Class LineaPty
    Implements IDisposable

    Public ReadOnly Extremo As String
    Private ReadOnly m_Linea As String
    Private ReadOnly m_Socat As Process
    Private m_Equipo As Process
    Private m_Salida As FileStream
    Private m_Entrada As FileStream

    Public Sub New(ByVal puerto As Integer)
        m_Linea = "/dev/ttyS" & (puerto - 1).ToString
        Extremo = "/tmp/equipo-prueba-COM" & puerto.ToString
        Dim inicio As New ProcessStartInfo("socat", String.Format("pty,raw,echo=0,link={0} pty,raw,echo=0,link={1}", m_Linea, Extremo))
        inicio.UseShellExecute = False
        m_Socat = Process.Start(inicio)
        Dim limite As Date = Date.Now.AddSeconds(5)
        Do Until File.Exists(m_Linea) AndAlso File.Exists(Extremo)
            If Date.Now > limite Then Throw New TimeoutException("socat no creó la línea " & m_Linea)
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Attaches the device stand-in to the other end, reporting the given signal level.
    ''' </summary>
    Public Sub ConectarEquipo(Optional ByVal nivel As Integer = 20)
        Dim inicio As New ProcessStartInfo("mono", String.Format("EquipoGSM.exe {0} {1}", Extremo, nivel))
        inicio.UseShellExecute = False
        inicio.RedirectStandardOutput = True
        inicio.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        m_Equipo = Process.Start(inicio)
        m_Equipo.BeginOutputReadLine()
    End Sub

    Public Sub Escribir(ByVal texto As String)
        If m_Salida Is Nothing Then m_Salida = New FileStream(Extremo, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 8)
        Dim datos As Byte() = Encoding.ASCII.GetBytes(texto)
        m_Salida.Write(datos, 0, datos.Length)
        m_Salida.Flush()
    End Sub

    ''' <summary>
    ''' The text received up to and including the next line feed, or Nothing after segundos.
    ''' </summary>
    Public Function LeerTrama(Optional ByVal segundos As Integer = 5) As String
        If m_Entrada Is Nothing Then m_Entrada = New FileStream(Extremo, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 8)
        Dim entrada As FileStream = m_Entrada
        Dim lectura As Task(Of String) = Task.Run(Function()
                                                      Dim texto As New StringBuilder
                                                      Dim b As Integer
                                                      Do
                                                          b = entrada.ReadByte()
                                                          If b >= 0 Then texto.Append(ChrW(b))
                                                      Loop Until b < 0 OrElse b = 10
                                                      Return texto.ToString
                                                  End Function)
        If lectura.Wait(segundos * 1000) Then Return lectura.Result
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If m_Equipo IsNot Nothing AndAlso Not m_Equipo.HasExited Then m_Equipo.Kill()
        If Not m_Socat.HasExited Then m_Socat.Kill()
        m_Socat.WaitForExit()
        For Each archivo As String In New String() {m_Linea, Extremo}
            File.Delete(archivo)
        Next
    End Sub

End Class
