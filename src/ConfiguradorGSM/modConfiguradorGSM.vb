''' <summary>
''' Starts the configurator and offers a date difference helper. Main goes on only when exactly one
''' process named ConfiguradorGSM exists. It creates and starts the Application object, hands it to
''' frmPpal before Application.Run, applies the system font and stores it in the user configuration.
''' Otherwise it shows a warning instead of opening a second window. DiferenciaFechas turns the tick
''' difference between two dates into the requested unit.
''' </summary>
Module modConfiguradorGSM

    Public Enum IntervalosFechas
        Año
        Mes
        Dia
        Hora
        Minutos
        Segundos
        Milisegundos
        Ticks
    End Enum

#Region "Manejo de main y colas de función de ventana"

    Public Sub Main()

        Dim oAppInstance As System.Diagnostics.Process()
        Dim objForm As frmPpal
        Dim oApp As Application

        'Marcar el ciclo de vida de la aplicación
        oAppInstance = System.Diagnostics.Process.GetProcessesByName("ConfiguradorGSM")

        ' The count includes this process, so 1 means no other copy is running.
        If oAppInstance.Length = 1 Then

            'Setear valores de aplicación
            System.Windows.Forms.Application.EnableVisualStyles()
            System.Windows.Forms.Application.DoEvents()

            'Crear instancia de configuración del sistema
            oApp = New Application
            oApp.StartApplication()

            objForm = New frmPpal
            objForm.Aplicacion = oApp

            objForm.Font = oApp.SystemFont
            oApp.SaveFontInUserConfiguration(oApp.AppName, "Font", objForm.Font)

            System.Windows.Forms.Application.Run(objForm)

        Else

            MessageBox.Show("La aplicacion ya se encuentra abiera!, por favor haga doble clic sobre el ícono ubicado del lado inferior derecho de la pantalla (cercano al reloj de Windows)", "Pegasus", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            System.Windows.Forms.Application.Exit()

        End If

    End Sub

#End Region

#Region "Rutinas de fecha"
    ''' <summary>
    ''' Computes FechaInicio minus FechaFinal, so the result is positive when the start is later.
    ''' Years count as 365 days and months as 30, so 60 days gives 2.0 for Mes and about 0.164 for
    ''' Año. Any exception returns NaN.
    ''' </summary>
    Public Function DiferenciaFechas(ByVal Intervalo As IntervalosFechas, ByVal FechaInicio As Date, ByVal FechaFinal As Date) As Double
        'Devuelve la diferencia de fechas, seteara en el intervalo que obtenga
        Dim _lDiferencia As Double = 0
        Try
            Dim oTimeSpan As New System.TimeSpan(FechaInicio.Ticks - FechaFinal.Ticks)

            With oTimeSpan
                Select Case Intervalo
                    Case IntervalosFechas.Año
                        _lDiferencia = .TotalDays / 365
                    Case IntervalosFechas.Dia
                        _lDiferencia = .TotalDays
                    Case IntervalosFechas.Hora
                        _lDiferencia = .TotalHours
                    Case IntervalosFechas.Mes
                        _lDiferencia = .TotalDays / 30
                    Case IntervalosFechas.Milisegundos
                        _lDiferencia = .TotalMilliseconds
                    Case IntervalosFechas.Minutos
                        _lDiferencia = .TotalMinutes
                    Case IntervalosFechas.Segundos
                        _lDiferencia = .TotalSeconds
                    Case IntervalosFechas.Ticks
                        _lDiferencia = .Ticks
                End Select
            End With
        Catch ex As System.Exception
            _lDiferencia = Double.NaN
        End Try
        Return _lDiferencia
    End Function
#End Region

End Module
