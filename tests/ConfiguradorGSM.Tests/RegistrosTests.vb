''' <summary>
''' Checks the two text logs the Application writes to its folder: the exception log, with message,
''' stack trace and each inner exception, and the user log, with one dated line per entry. Each test
''' marks its entries with a fresh GUID and reads the whole file back to find them.
''' </summary>
Public Class RegistrosTests

    Private Shared Function Registro(ByVal nombre As String) As String
        ' The program joins the folder and the file name with a backslash, also under Mono.
        Return File.ReadAllText(String.Format("{0}\{1}", AppDomain.CurrentDomain.BaseDirectory, nombre))
    End Function

    <Fact>
    Public Sub ElRegistroDeExcepcionesGuardaMensajePilaYCausas()
        ' The GUID finds this run's entries in a log that other tests and runs also write.
        Dim marca As String = Guid.NewGuid.ToString
        Using app As New ConfiguradorGSM.Application
            Try
                ' Thrown and caught so that the exception carries a stack trace; the second
                ' exception is never thrown and has none.
                Throw New InvalidOperationException(marca, New IOException("causa", New Exception("origen")))
            Catch ex As Exception
                app.WriteExceptionInformationToFile(ex)
            End Try
            app.WriteExceptionInformationToFile(New Exception(marca & " sin pila"))
        End Using

        Dim texto As String = Registro("ExceptionLog.log")
        ' The search starts at this run's first entry, so both entries lie after it.
        Dim entrada As String = texto.Substring(texto.IndexOf("Main Exception Information: " & marca & Environment.NewLine))
        Assert.Contains("StackTrace Information:" & Environment.NewLine, entrada)
        Assert.Contains("Inner Exception Information:" & Environment.NewLine & " causa", entrada)
        Assert.Contains("Inner Exception Information:" & Environment.NewLine & " origen", entrada)
        Assert.Contains("************ End Exception Record **************", entrada)
        Assert.Contains("Main Exception Information: " & marca & " sin pila" & Environment.NewLine & "No additional StackTrace Information.-", entrada)
    End Sub

    <Fact>
    Public Sub ElRegistroDeUsuarioAgregaUnaLineaConFecha()
        Dim marca As String = Guid.NewGuid.ToString
        Using app As New ConfiguradorGSM.Application
            app.WriteInUserLog(marca)
        End Using

        ' The last non-empty line is this call's: a date, a space, then the text.
        Dim linea As String = Registro("PegasusUser.log").Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries).Last
        Assert.EndsWith(" " & marca, linea)
        Assert.True(Date.TryParse(linea.Substring(0, linea.Length - marca.Length - 1), New Date))
    End Sub

End Class
