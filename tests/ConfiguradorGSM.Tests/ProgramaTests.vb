''' <summary>
''' The program as a user starts it, in its own process, driven with xdotool.
''' </summary>
Public Class ProgramaTests

    Private Shared ReadOnly Carpeta As String = AppDomain.CurrentDomain.BaseDirectory

    Private Shared Function Ejecutar(ByVal programa As String, ByVal argumentos As String) As String
        Dim inicio As New ProcessStartInfo(programa, argumentos)
        inicio.UseShellExecute = False
        inicio.RedirectStandardOutput = True
        inicio.WorkingDirectory = Carpeta
        Using proceso As Process = Process.Start(inicio)
            Dim salida As String = proceso.StandardOutput.ReadToEnd
            proceso.WaitForExit()
            Return salida.Trim
        End Using
    End Function

    Private Shared Function Ventana(ByVal titulo As String) As String
        Dim id As String = Ejecutar("timeout", "30 xdotool search --sync --onlyvisible --name ""^" & titulo & "$""").Split(ControlChars.Lf)(0)
        Assert.NotEqual("", id)
        Return id
    End Function

    Private Shared Function Iniciar() As Process
        Dim inicio As New ProcessStartInfo(Path.Combine(Carpeta, "ConfiguradorGSM"), "ConfiguradorGSM.exe")
        inicio.UseShellExecute = False
        inicio.WorkingDirectory = Carpeta
        Return Process.Start(inicio)
    End Function

    ''' <summary>
    ''' The closing lines in the user log.
    ''' </summary>
    Private Shared Function Cierres() As Integer
        ' The program's own folder ends in "/", to which it adds "\" and the file name.
        Dim registro As String = Path.Combine(Carpeta, "\PegasusUser.log")
        If Not File.Exists(registro) Then Return 0
        Return File.ReadAllLines(registro).Count(Function(l) l.EndsWith(" Finalizacion de aplicación"))
    End Function

    <Fact>
    Public Sub UnaSegundaInstanciaEsAdvertidaYCerrarGuardaYTermina()
        Dim antes As Integer = Cierres()
        ' As start.sh does: the runtime linked under the program's name.
        Ejecutar("sh", "-c ""ln -f $(readlink -f $(command -v mono)) ConfiguradorGSM""")

        Dim primera As Process = Iniciar(), segunda As Process = Nothing
        Try
            Dim principal As String = Ventana("Configurador GSM")

            segunda = Iniciar()
            Ejecutar("xdotool", "windowfocus --sync " & Ventana("Pegasus") & " key Return")
            Assert.True(segunda.WaitForExit(15000))
            Assert.False(primera.HasExited)

            ' Escape is the window's cancel button, Cerrar.
            Ejecutar("xdotool", "windowfocus --sync " & principal & " key Escape")
            Assert.True(primera.WaitForExit(15000))
        Finally
            For Each proceso As Process In New Process() {primera, segunda}
                If proceso IsNot Nothing AndAlso Not proceso.HasExited Then proceso.Kill()
            Next
        End Try

        Assert.Equal(antes + 1, Cierres())
    End Sub

End Class
