''' <summary>
''' Checks the user settings that Application keeps in a UserConfiguration dataset, one row per
''' owner and property name. Values of each type are saved and read back, missing values take their
''' defaults or throw, a font is rebuilt from several rows, and the rows survive an XML round trip.
''' A subclass exposes the dataset so the tests can count its rows.
''' </summary>
Public Class ConfiguracionUsuarioTests

    ''' <summary>
    ''' Application with its user configuration in view.
    ''' </summary>
    Private Class AplicacionVisible
        Inherits ConfiguradorGSM.Application
        ''' <summary>
        ''' Lets the tests count the rows of the dataset that the Application keeps as UserConfig.
        ''' </summary>
        Public ReadOnly Property Configuracion As UserConfiguration
            Get
                Return UserConfig
            End Get
        End Property
    End Class

    <Fact>
    Public Sub GuardaYLeeCadaTipoDeValor()
        Using app As New AplicacionVisible
            ' Each save stores its value by owner and name; the reads below get the same values
            ' back, four rows in all.
            app.SaveInUserConfiguration("COMM", "PUERTO", 4.0)
            app.SaveInUserConfiguration("COMM", "DESDE", #3/2/2026 10:30:00 AM#)
            app.SaveInUserConfiguration("COMM", "NOMBRE", "Equipo")
            app.SaveInUserConfiguration("COMM", "ACTIVO", True)

            Assert.Equal(4.0, app.GetUserConfigurationDouble("COMM", "PUERTO", 3))
            Assert.Equal(#3/2/2026 10:30:00 AM#, app.GetUserConfigurationDate("COMM", "DESDE"))
            Assert.Equal("Equipo", app.GetUserConfigurationString("COMM", "NOMBRE"))
            Assert.True(app.GetUserConfigurationBoolean("COMM", "ACTIVO"))
            Assert.Equal(4, app.Configuracion.Information.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub UnValorQueFaltaDaElDefectoOFalla()
        Using app As New AplicacionVisible
            ' A missing number is stored with its default, under the next id.
            Assert.Equal(3.0, app.GetUserConfigurationDouble("COMM", "REINTENTOS", 3))
            Dim fila As UserConfiguration.InformationRow = app.GetUserConfigurationRow("COMM", "REINTENTOS")
            Assert.Equal(3.0, fila.NumericValue)
            ' Ids count from 1 in an empty table.
            Assert.Equal(1, fila("Id"))

            ' The date read with no default returns a fixed value, while passing Date.MinValue as
            ' the default throws IndexOutOfRangeException.
            Assert.Equal(#1/1/1980#, app.GetUserConfigurationDate("COMM", "DESDE"))
            Assert.Throws(Of IndexOutOfRangeException)(Function() app.GetUserConfigurationDate("COMM", "DESDE", Date.MinValue))
            ' A missing string throws unless a default is given, and then the default comes back.
            Assert.Throws(Of IndexOutOfRangeException)(Function() app.GetUserConfigurationString("COMM", "NOMBRE"))
            Assert.Equal("x", app.GetUserConfigurationString("COMM", "NOMBRE", "x"))
            Assert.True(app.GetUserConfigurationBoolean("COMM", "ACTIVO", True))
            ' Of all these lookups, only the number read added a row.
            Assert.Equal(1, app.Configuracion.Information.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub LaFuenteNecesitaSusTresValores()
        Using app As New AplicacionVisible
            Dim defecto As New Drawing.Font("Arial", 8)
            ' A font is stored as several rows under its owner, one of them named Font_FontName;
            ' all are needed to rebuild it.
            app.SaveFontInUserConfiguration("App", "Font", New Drawing.Font("Arial", 12, Drawing.FontStyle.Bold))

            Dim leida As Drawing.Font = app.GetUserConfigurationFont("App", "Font", defecto)
            Assert.Equal(12, leida.SizeInPoints)
            Assert.Equal(Drawing.FontStyle.Bold, leida.Style)

            ' With one row gone the font cannot be rebuilt, and the very default object is
            ' returned.
            app.GetUserConfigurationRow("App", "Font_FontName").Delete()
            Assert.Same(defecto, app.GetUserConfigurationFont("App", "Font", defecto))
        End Using
    End Sub

    <Fact>
    Public Sub LasFilasSobrevivenWriteXmlYReadXml()
        ' AddInformationRow takes the id, owner and name, then the numeric, date, string and
        ' boolean values.
        Dim origen As New UserConfiguration
        origen.Information.AddInformationRow(1, "COMM", "PUERTO", 5, #1/2/2025#, "COM5", True)
        Dim xml As New MemoryStream
        origen.WriteXml(xml)
        ' The stream must be rewound before ReadXml, which otherwise starts reading at its end.
        xml.Position = 0

        Dim destino As New UserConfiguration
        destino.ReadXml(xml)
        ' Rows are found by the owner and name pair; a pair never stored gives Nothing.
        Dim fila As UserConfiguration.InformationRow = destino.Information.FindByOwnerPropertyName("COMM", "PUERTO")
        Assert.Equal(5.0, fila.NumericValue)
        Assert.Equal(#1/2/2025#, fila.DateValue)
        Assert.Equal("COM5", fila.StringValue)
        Assert.True(fila.BooleanValue)
        Assert.Null(destino.Information.FindByOwnerPropertyName("COMM", "VELOCIDAD"))
    End Sub

End Class
