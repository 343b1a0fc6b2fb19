Public Class DireccionIP

#Region "Variables privadas"

    ' Array que representa los octetos de la IP 
    Dim _dirIP(4) As Byte

#End Region

#Region "Constructores"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ' Se asignan los 255 al control txt
        txtDirIP1.Text = "255"
        txtDirIP2.Text = "255"
        txtDirIP3.Text = "255"
        txtDirIP4.Text = "255"

        ' Se ponen los 255 de inicio
        _dirIP(0) = 255
        _dirIP(1) = 255
        _dirIP(2) = 255
        _dirIP(3) = 255
    End Sub

    Public Sub New(ByVal direccionIP As String)
        Me.New()

        Try
            Me.direccionIP = direccionIP

        Catch e As Exception

            Throw e

        End Try

    End Sub

    Public Sub New(ByVal direccionIP() As Byte)
        Me.New()

        Try

            ' Requires exactly four bytes; a shorter or longer array raises an exception.
            If direccionIP.Length = 4 Then
                Me.direccionIP = String.Join(".", direccionIP)
            Else
                Throw New Exception("Array de bytes no debe ser mayor a 4 elementos")
            End If

        Catch e As Exception

            Throw e

        End Try

    End Sub

#End Region

#Region "Properties"

    Public Property direccionIP() As String
        Get
            ' Prints each octet in decimal, for example 192.168.0.1.
            Return String.Format("{0}.{1}.{2}.{3}", Me._dirIP(0), Me._dirIP(1), Me._dirIP(2), Me._dirIP(3))
        End Get
        Set(ByVal Value As String)

            ' Input that does not split into exactly four parts is ignored and leaves the address
            ' unchanged.
            Dim octetosDireccionIP() As String = Value.Split("."c)

            ' Verifica que la IP esta bien formada
            If octetosDireccionIP.Length <> 4 Then Exit Property

            Dim octetos(3) As Byte
            For i As Integer = 0 To 3
                ' CByte throws on an empty or non-numeric part or on a value over 255, and the
                ' address is left as it was.
                octetos(i) = CByte(octetosDireccionIP(i))
            Next
            octetos.CopyTo(_dirIP, 0)

            ' Setting Text raises TextChanged, which stores the same value back into the array.
            txtDirIP1.Text = Convert.ToString(_dirIP(0))
            txtDirIP2.Text = Convert.ToString(_dirIP(1))
            txtDirIP3.Text = Convert.ToString(_dirIP(2))
            txtDirIP4.Text = Convert.ToString(_dirIP(3))

        End Set
    End Property

#End Region

#Region "Funciones referentes a las propiedas"

    Public Function EsValida() As Boolean

        Try

            For i As Integer = 0 To 3
                ' A Byte always holds 0 to 255, so only the first-octet rule below can make the
                ' result False.
                EsValida = (_dirIP(i) >= 0 AndAlso _dirIP(i) < 256)
            Next

            ' Caso particular donde el primer octeto
            ' El primer octeto de una dirección IP no puede ser cero
            If (_dirIP(0) = 0) Then EsValida = False

        Catch e As Exception

            Throw e

        End Try

    End Function

#End Region

#Region "Handles del control"

    ' Méotodo que sólo permite ingresar números 
    Private Sub txtDirIP1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDirIP1.KeyPress
        ' Control keys such as Backspace pass. Pasted text does not pass through this filter, so
        ' the LostFocus handlers still have to check each box.
        If (Char.IsNumber(e.KeyChar) = False) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    Private Sub txtDirIP1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDirIP1.LostFocus

        Try

            ' Empty, non-numeric or over-255 text throws here, and the box and octet both fall
            ' back to 255.
            _dirIP(0) = Convert.ToByte(txtDirIP1.Text)

        Catch ex As Exception

            _dirIP(0) = 255
            txtDirIP1.Text = "255"

        End Try

    End Sub

    Private Sub txtDirIP2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDirIP2.LostFocus

        Try

            _dirIP(1) = Convert.ToByte(txtDirIP2.Text)

        Catch ex As Exception

            _dirIP(1) = 255
            txtDirIP2.Text = "255"

        End Try

    End Sub

    Private Sub txtDirIP3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDirIP3.LostFocus

        Try

            _dirIP(2) = Convert.ToByte(txtDirIP3.Text)

        Catch ex As Exception

            _dirIP(2) = 255
            txtDirIP3.Text = "255"

        End Try

    End Sub

    Private Sub txtDirIP4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDirIP4.LostFocus

        Try

            _dirIP(3) = Convert.ToByte(txtDirIP4.Text)

        Catch ex As Exception

            _dirIP(3) = 255
            txtDirIP4.Text = "255"

        End Try

    End Sub

    Private Sub txtDirIP1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDirIP1.TextChanged

        Try

            ' Keeps the last value that parses while typing, so entering "300" leaves the octet at
            ' 30 until LostFocus replaces it with 255.
            _dirIP(0) = Convert.ToByte(txtDirIP1.Text)

        Catch ex As Exception

            'En caso de haber error... no hago ninguna acción

            'ACA NO HAGO NADA

        End Try

    End Sub

    Private Sub txtDirIP2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDirIP2.TextChanged
        Try
            _dirIP(1) = Convert.ToByte(txtDirIP2.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDirIP3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDirIP3.TextChanged
        Try
            _dirIP(2) = Convert.ToByte(txtDirIP3.Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDirIP4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDirIP4.TextChanged
        Try
            _dirIP(3) = Convert.ToByte(txtDirIP4.Text)
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
