''' <summary>
''' Checks DiferenciaFechas, which subtracts its third date from its second and returns the
''' difference as a Double in the unit its first argument selects.
''' </summary>
Public Class DiferenciaFechasTests

    <Fact>
    Public Sub RestaLaSegundaFechaDeLaPrimeraEnLaUnidadPedida()
        Dim inicio As Date = #1/1/2026#
        Assert.Equal(90.0, modConfiguradorGSM.DiferenciaFechas(modConfiguradorGSM.IntervalosFechas.Segundos, inicio.AddSeconds(90), inicio))
        ' Fractions are kept and the sign follows the order: 90 seconds is -1.5 minutes when the
        ' later date comes second.
        Assert.Equal(-1.5, modConfiguradorGSM.DiferenciaFechas(modConfiguradorGSM.IntervalosFechas.Minutos, inicio, inicio.AddSeconds(90)))
        ' 45 days after the start gives 1.5 months, 730 days 2 years, and a day and a half 36
        ' hours.
        Assert.Equal(1.5, modConfiguradorGSM.DiferenciaFechas(modConfiguradorGSM.IntervalosFechas.Mes, inicio.AddDays(45), inicio))
        Assert.Equal(2.0, modConfiguradorGSM.DiferenciaFechas(modConfiguradorGSM.IntervalosFechas.Año, inicio.AddDays(730), inicio))
        Assert.Equal(36.0, modConfiguradorGSM.DiferenciaFechas(modConfiguradorGSM.IntervalosFechas.Hora, inicio.AddDays(1.5), inicio))
        Assert.Equal(250.0, modConfiguradorGSM.DiferenciaFechas(modConfiguradorGSM.IntervalosFechas.Milisegundos, inicio.AddMilliseconds(250), inicio))
        Assert.Equal(10.0, modConfiguradorGSM.DiferenciaFechas(modConfiguradorGSM.IntervalosFechas.Ticks, inicio.AddTicks(10), inicio))
    End Sub

End Class
