''' <summary>
''' Checks the DireccionIP control, which shows an IPv4 address in four text boxes and joins them
''' into the direccionIP text. Tests set the address through the property, the constructors and the
''' boxes, and raise key and focus events by reflection to check digit-only input, the cap at 255
''' and EsValida.
''' </summary>
Public Class DireccionIPTests

    Private Shared Sub Disparar(ByVal caja As TextBox, ByVal metodo As String, ByVal args As EventArgs)
        ' OnKeyPress and OnLostFocus are protected members of Control, so reflection calls them to
        ' raise the events as typing and leaving the box would.
        GetType(Control).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(caja, New Object() {args})
    End Sub

    <Fact>
    Public Sub LaDireccionEntraYSaleComoTextoDeCuatroOctetos()
        Using ip As New DireccionIP
            ' A new control with no address reads 255.255.255.255.
            Assert.Equal("255.255.255.255", ip.direccionIP)
            ip.direccionIP = "192.168.1.20"
            Assert.Equal("192.168.1.20", ip.direccionIP)
            Assert.Equal("20", ip.txtDirIP4.Text)

            ' Text without four octets is ignored, and the address stays as it was.
            ip.direccionIP = "10.0.1"
            Assert.Equal("192.168.1.20", ip.direccionIP)

            ' The property is rebuilt from the four boxes, so editing one box changes it.
            ip.txtDirIP2.Text = "17"
            Assert.Equal("192.17.1.20", ip.direccionIP)
        End Using
    End Sub

    <Fact>
    Public Sub LosConstructoresMuestranLaDireccionDada()
        Using desdeTexto As New DireccionIP("10.0.0.1"), desdeBytes As New DireccionIP(New Byte() {172, 16, 5, 4})
            Assert.Equal("10.0.0.1", desdeTexto.direccionIP)
            Assert.Equal("10", desdeTexto.txtDirIP1.Text)
            Assert.Equal("172.16.5.4", desdeBytes.direccionIP)
            Assert.Equal("172", desdeBytes.txtDirIP1.Text)
            Assert.Equal("4", desdeBytes.txtDirIP4.Text)
        End Using
        ' A byte array of three throws.
        Assert.Throws(Of Exception)(Function() New DireccionIP(New Byte() {1, 2, 3}))
    End Sub

    <Fact>
    Public Sub SoloAceptaDigitosYUnOctetoMayorA255Vuelve255()
        Using ip As New DireccionIP("10.0.0.1")
            Dim letra As New KeyPressEventArgs("a"c)
            Disparar(ip.txtDirIP1, "OnKeyPress", letra)
            ' A letter is marked handled and so dropped; a digit and Backspace pass through.
            Assert.True(letra.Handled)
            Dim digito As New KeyPressEventArgs("7"c)
            Disparar(ip.txtDirIP1, "OnKeyPress", digito)
            Assert.False(digito.Handled)
            Dim borrar As New KeyPressEventArgs(ControlChars.Back)
            Disparar(ip.txtDirIP1, "OnKeyPress", borrar)
            Assert.False(borrar.Handled)

            ip.txtDirIP3.Text = "300"
            ' On losing focus, a value above 255 is set to 255.
            Disparar(ip.txtDirIP3, "OnLostFocus", EventArgs.Empty)
            Assert.Equal("255", ip.txtDirIP3.Text)
            Assert.Equal("10.0.255.1", ip.direccionIP)
        End Using
    End Sub

    <Fact>
    Public Sub EsValidaRechazaElPrimerOctetoCero()
        Using valida As New DireccionIP("10.0.0.1"), invalida As New DireccionIP("0.1.2.3")
            Assert.True(valida.EsValida)
            ' EsValida rejects a first octet of 0.
            Assert.False(invalida.EsValida)
        End Using
    End Sub

End Class
