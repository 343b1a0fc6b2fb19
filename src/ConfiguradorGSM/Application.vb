' Provides a base class for a Windows Forms application that hooks global exception handlers,
' writes and ages two log files in the application base directory, and keeps per-user settings as
' rows of a UserConfiguration dataset stored as XML in isolated storage. StartApplication must run
' first: it registers the ApplicationExit, ThreadException and UnhandledException handlers and
' loads the saved settings into UserConfig. Every typed getter and SaveInUserConfiguration
' overload goes through GetUserConfigurationRow, which keys rows by owner and property name. The
' Comunicador property builds one shared communicator from app settings and saved COMM rows. At
' exit, EndApp writes the port and speed back, persists UserConfig and trims the user log, and
' Dispose releases the communicator.
Imports System.io
Imports System.IO.IsolatedStorage
Imports System.Text
Imports System.Configuration
Imports ConfiguradorGSM.Modbus

''' <summary>
''' Clase base relativa a la aplicacion de la comunicacion
''' </summary>
''' <remarks> Incluye todo lo relacionado con la aplicacion, ya sea la comunicacion, los logs
''' y toda la coniguracion de usuario</remarks>
Public Class Application
    Implements IDisposable

#Region "Miembros"
    ''' <summary>
    ''' AppName falls back to this value when the APPNAME app setting is missing or empty.
    ''' </summary>
    Private c_AppName As String = AppDomain.CurrentDomain.FriendlyName
    Protected _ApplicationName As String = String.Empty
    ''' <summary>
    ''' All getters and setters share this in-memory settings store. Changes reach the disk only
    ''' when SaveUserConfiguration runs, which EndApp does at exit.
    ''' </summary>
    Protected UserConfig As New UserConfiguration()
    ''' <summary>
    ''' Cache for SystemFont, filled on its first read and replaced by its setter.
    ''' </summary>
    Protected _SystemFont As Drawing.Font = Nothing
    ''' <summary>
    ''' Gives the bare executable name with ".cfg" added, e.g. ExecutablePath "C:\Tools\App.exe"
    ''' gives "App.exe.cfg", used as the file name in isolated storage.
    ''' </summary>
    Protected ConfigurationFile As String = String.Format("{0}.cfg", IO.Path.GetFileName(Windows.Forms.Application.ExecutablePath))
#End Region

#Region "General Exceptions Manager"
    ''' <summary>
    ''' Handles exceptions on the Windows Forms UI thread. The record is written before the message
    ''' box, so it exists even if the dialog fails, and the application keeps running after the user
    ''' presses OK.
    ''' </summary>
    Public Sub GeneralError(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)

        'Almacena el Error que ha originado la alerta en fichero
        WriteExceptionInformationToFile(e.Exception)

        Dim mensajeParaUsuario As New StringBuilder("")
        With mensajeParaUsuario
            ' The message is fixed Spanish text followed by the exception message in brackets,
            ' shown under the AppName title.
            .AppendFormat("La aplicación ha generado un error. {0} La información del mismo ha sido almacenada.", Environment.NewLine)
            .AppendFormat("[{0}]", e.Exception.Message)
        End With
        MessageBox.Show(mensajeParaUsuario.ToString, AppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Handles exceptions that no code caught in the AppDomain. The text record is wrapped in a new
    ''' Exception so the file logger stores it as that exception's Message. The wrapper was never
    ''' thrown, so its record also carries the "No additional StackTrace" line.
    ''' </summary>
    Public Sub UnhandledException(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        Dim mensaje As New StringBuilder("")
        Dim stringMensaje As String
        ' ExceptionObject can be any object. For one that is not an Exception, only its type name
        ' and ToString text are recorded.
        If TypeOf e.ExceptionObject Is Exception Then

            ' A ThreadAbortException returns here, so nothing is logged and no debugger is
            ' requested.
            If TypeOf e.ExceptionObject Is Threading.ThreadAbortException Then
                'No debería llegar aquí, pero...
                Return
            End If

            Dim excepcion As Exception = CType(e.ExceptionObject, Exception)
            With mensaje
                .AppendFormat("Tipo: {0}{1}", excepcion.GetType.ToString, Environment.NewLine)
                .AppendFormat("Descripcion: {0}{1}", excepcion.Message, Environment.NewLine)
                If excepcion.StackTrace.Length > 0 Then
                    .AppendFormat("StackTrace: {0}{1}", excepcion.StackTrace, Environment.NewLine)
                Else
                    .AppendFormat("StackTrace: ---- {0}", Environment.NewLine)
                End If

            End With
        Else
            With mensaje
                .AppendFormat("Tipo: {0}{1}", e.ExceptionObject.GetType.ToString, Environment.NewLine)
                .AppendFormat("Descripcion: {0}{1}", e.ExceptionObject.ToString, Environment.NewLine)
            End With
        End If
        stringMensaje = mensaje.ToString
        ' A failure to log is swallowed so the handler still reaches the debugger request.
        Try
            WriteExceptionInformationToFile(New Exception(stringMensaje))
        Catch ex As Exception
        End Try

        ' Both branches call Debugger.Launch, so a debugger attach is requested whether or not the
        ' runtime is terminating.
        If Not e.IsTerminating Then
            Debugger.Launch()
        Else
            Debugger.Launch()
        End If
    End Sub
#End Region

#Region "Log Manager"
    ''' <summary>
    ''' Limpia el Log de Usuario Maximo una vez por arranque de aplicacion
    ''' </summary>
    Public Overridable Sub ClearUserLog()
        ' Deletes the user log once it is 15 or more days old, counted from its creation time
        ' rather than its last write. EndApp calls this after its final log line. Example: a file
        ' created 16 days ago gives dias = 16, so it is deleted, and the next WriteInUserLog
        ' starts a new file with a fresh creation time.
        Dim mFileInfo As IO.FileInfo = Nothing
        Dim lastCheck As DateTime = DateTime.Now

        Dim FilePath As String = ""

        ' Builds the same path as WriteInUserLog: the FileNameForUserLog setting, or the default
        ' name, under the base directory. This keeps the file that is cleared the same as the file
        ' that is written.
        If ConfigurationSettings.AppSettings("FileNameForUserLog") <> "" Then
            FilePath = String.Format("{0}\{1}", AppDomain.CurrentDomain.BaseDirectory, ConfigurationSettings.AppSettings("FileNameForUserLog"))
        Else
            FilePath = String.Format("{0}\{1}", AppDomain.CurrentDomain.BaseDirectory, "PegasusUser.log")
        End If

        Try
            If FilePath.Length = 0 Then Exit Sub
            ' A file that does not exist reports a very early creation time, so it counts as old
            ' and Delete is called. FileInfo.Delete does nothing for a missing file.
            mFileInfo = New IO.FileInfo(FilePath)

            If mFileInfo Is Nothing Then
                Exit Sub
            End If

            ' This check skips a file whose creation time is later than now, so it is never
            ' deleted.
            If mFileInfo.CreationTime < lastCheck Then
                Dim dias As Double = lastCheck.Subtract(mFileInfo.CreationTime).TotalDays
                'Elimina el fichero si esta creado más de 15 dias
                If dias >= 15 Then mFileInfo.Delete()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Works like ClearUserLog, but on the exception log with a 20-day limit. Its path rule matches
    ''' WriteExceptionInformationToFile, so both point at the same file.
    ''' </summary>
    Public Overridable Sub ClearErrorLog()
        Dim mFileInfo As IO.FileInfo = Nothing
        Dim lastCheck As DateTime = DateTime.Now

        Dim FilePath As String = ""
        If ConfigurationSettings.AppSettings("FileNameForExceptionLog") <> "" Then
            FilePath = String.Format("{0}\{1}", AppDomain.CurrentDomain.BaseDirectory, ConfigurationSettings.AppSettings("FileNameForExceptionLog"))
        Else
            FilePath = String.Format("{0}\{1}", AppDomain.CurrentDomain.BaseDirectory, "ExceptionLog.log")
        End If

        Try
            If FilePath.Length = 0 Then Exit Sub
            mFileInfo = New IO.FileInfo(FilePath)

            If mFileInfo Is Nothing Then
                Exit Sub
            End If

            If mFileInfo.CreationTime < lastCheck Then
                Dim dias As Double = lastCheck.Subtract(mFileInfo.CreationTime).TotalDays
                'Elimina el fichero si esta creado más de 20 dias
                If dias >= 20 Then mFileInfo.Delete()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on ApplicationExit. The COMM rows are updated before SaveUserConfiguration so they are
    ''' part of what gets written. Reading Comunicador here builds the communicator if no earlier
    ''' read did. Any exception skips every later step without a trace.
    ''' </summary>
    Public Overridable Sub EndApp(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' On the next start, the Comunicador getter reads PUERTO back but always sets the
            ' speed to 19200. The saved VELOCIDAD row is written here and is not read in this
            ' class.
            SaveInUserConfiguration("COMM", "PUERTO", Me.Comunicador.SerialPort.Puerto)
            SaveInUserConfiguration("COMM", "VELOCIDAD", Me.Comunicador.SerialPort.Velocidad)

            SaveUserConfiguration()
            WriteInUserLog("Finalizacion de aplicación")
            ClearUserLog()
        Catch ex As Exception
        End Try
    End Sub

    Public Overridable Sub SaveUserConfiguration()
        Try
            ' FileMode.Create replaces the whole file, so every save writes the full current
            ' UserConfig, built in memory first so that a failed WriteXml leaves the file as it
            ' was. The store is per user and per domain.
            Dim datos As New IO.MemoryStream
            ' DataSet.WriteXml serialises every table of UserConfig into the memory buffer.
            Me.UserConfig.WriteXml(datos)
            Using isoStream As New IsolatedStorageFileStream(ConfigurationFile, FileMode.Create, IsolatedStorageFile.GetUserStoreForDomain)
                datos.WriteTo(isoStream)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Merges the saved XML into UserConfig. GetFileNames with the file name as a pattern returns a
    ''' match only when the file exists. With no file, UserConfig stays empty and the getters fall
    ''' back to their defaults. Read errors are swallowed, and the stream is always closed in
    ''' Finally.
    ''' </summary>
    Public Overridable Sub LoadUserConfiguration()
        If IsolatedStorageFile.GetUserStoreForDomain.GetFileNames(ConfigurationFile).Length > 0 Then
            Dim isoStream As New IsolatedStorageFileStream(ConfigurationFile, FileMode.Open, IsolatedStorageFile.GetUserStoreForDomain)

            Try
                Me.UserConfig.ReadXml(isoStream)
            Catch
            Finally
                isoStream.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Call this once. Each call adds another set of handlers, so a second call would log each
    ''' error twice and save twice at exit.
    ''' </summary>
    Public Overridable Sub StartApplication()

        ' Configuramos el manejador de errores
        AddHandler Windows.Forms.Application.ApplicationExit, AddressOf Me.EndApp
        AddHandler Windows.Forms.Application.ThreadException, AddressOf Me.GeneralError
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf Me.UnhandledException

        LoadUserConfiguration()
    End Sub

    ''' <summary>
    ''' Caches the first non-empty name: the APPNAME app setting, or else the AppDomain friendly
    ''' name. Later reads skip the configuration lookup.
    ''' </summary>
    Public ReadOnly Property AppName() As String
        Get
            If _ApplicationName.Length = 0 Then
                Try
                    Me._ApplicationName = ConfigurationSettings.AppSettings("APPNAME")
                    If Me._ApplicationName Is Nothing OrElse Me._ApplicationName.Length = 0 Then Me._ApplicationName = Me.c_AppName
                Catch ex As Exception
                    Me._ApplicationName = Me.c_AppName
                End Try
            End If
            Return _ApplicationName
        End Get
    End Property

#Region "Aplication Path"

    ''' <summary>
    ''' Returns the base directory with a trailing backslash, appending one only when it is missing.
    ''' </summary>
    Public Overridable Function GetExecutingPath() As String
        Dim _RutaEjecucion As String
        _RutaEjecucion = AppDomain.CurrentDomain.BaseDirectory
        If _RutaEjecucion.EndsWith("\") = False Then
            _RutaEjecucion &= "\"
        End If
        Return _RutaEjecucion
    End Function

#End Region

    ''' <summary>
    ''' Appends one framed record to the exception log: time, message, stack trace or placeholder,
    ''' then the message of each nested inner exception, outermost first. Inner stack traces are not
    ''' written. Errors are swallowed at both levels, so this never throws into the handlers that
    ''' call it.
    ''' </summary>
    Public Overridable Sub WriteExceptionInformationToFile(ByVal exception As Exception)
        Dim fs As IO.FileStream
        Dim MyStreamWriter As IO.StreamWriter
        Dim MensajeFichero As String

        Dim _message As New StringBuilder("")
        Dim _inner As Exception
        Dim FilePath As String

        Try
            With _message
                .AppendFormat("{0}********* Exception Information Record ********* {0}", Environment.NewLine)
                .AppendFormat("{0}Date Time: {1}{0}", Environment.NewLine, (Date.Now.ToString))
                .AppendFormat("{0}Main Exception Information: {1}", Environment.NewLine, exception.Message)
                If exception.StackTrace IsNot Nothing Then
                    .AppendFormat("{0}StackTrace Information:{0}{1}", Environment.NewLine, exception.StackTrace)
                Else
                    .AppendFormat("{0}No additional StackTrace Information.-{0}", Environment.NewLine)
                End If
                _inner = exception.InnerException
                While _inner IsNot Nothing
                    .AppendFormat("{0}Inner Exception Information:{0} {1}", Environment.NewLine, _inner.Message)
                    _inner = _inner.InnerException
                End While
                .AppendFormat("{0}************ End Exception Record **************{0}", Environment.NewLine)
            End With

            MensajeFichero = _message.ToString()
            If ConfigurationSettings.AppSettings("FileNameForExceptionLog") <> "" Then
                FilePath = String.Format("{0}\{1}", AppDomain.CurrentDomain.BaseDirectory, ConfigurationSettings.AppSettings("FileNameForExceptionLog"))
            Else
                FilePath = String.Format("{0}\{1}", AppDomain.CurrentDomain.BaseDirectory, "ExceptionLog.log")
            End If

            Try
                ' FileMode.Append creates the file if it does not exist and positions at its end.
                ' This mode needs write-only access.
                fs = IO.File.Open(FilePath, FileMode.Append, FileAccess.Write)
                MyStreamWriter = New IO.StreamWriter(fs)
                MyStreamWriter.Write(MensajeFichero)
                ' Closing the writer flushes the text and closes fs. The Close in Finally covers
                ' the case where the writer was never created.
                MyStreamWriter.Close()
            Catch ex As Exception
            Finally
                If fs IsNot Nothing Then fs.Close()
            End Try
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Appends one line per call, prefixed with the local date and time in current-culture format.
    ''' Failures to open or write are swallowed.
    ''' </summary>
    Public Overridable Sub WriteInUserLog(ByVal mensaje As String)
        Dim fs As IO.FileStream
        Dim MyStreamWriter As IO.StreamWriter
        Dim FilePath As String

        If ConfigurationSettings.AppSettings("FileNameForUserLog") <> "" Then
            FilePath = String.Format("{0}\{1}", AppDomain.CurrentDomain.BaseDirectory, ConfigurationSettings.AppSettings("FileNameForUserLog"))
        Else
            FilePath = String.Format("{0}\{1}", AppDomain.CurrentDomain.BaseDirectory, "PegasusUser.log")
        End If

        Try
            fs = IO.File.Open(FilePath, FileMode.Append, FileAccess.Write)
            MyStreamWriter = New IO.StreamWriter(fs)
            MyStreamWriter.Write(String.Format("{0} {1}{2}", Date.Now.ToString, mensaje, Environment.NewLine))
            MyStreamWriter.Close()
        Catch ex As Exception
        Finally
            If fs IsNot Nothing Then fs.Close()
        End Try
    End Sub

#End Region

#Region "PROPIEDADES"
    ''' <summary>
    ''' The first read looks up a font saved under owner AppName and property "Font", falling back
    ''' to the system menu font. The setter stores three rows in UserConfig, which reach disk only
    ''' on the next SaveUserConfiguration.
    ''' </summary>
    Public Overridable Property SystemFont() As Drawing.Font
        Get
            If _SystemFont Is Nothing Then _SystemFont = GetUserConfigurationFont(Me.AppName, "Font", SystemInformation.MenuFont)
            Return _SystemFont
        End Get
        Set(ByVal value As Drawing.Font)
            Me._SystemFont = value
            Me.SaveFontInUserConfiguration(Me.AppName, "Font", Me._SystemFont)
        End Set
    End Property

    ''' <summary>
    ''' Abre o crea un registro de tipo informacion de la configuracion de usuario
    ''' </summary>
    ''' <param name="owner">Aplicacion o sector que guarda la informacion</param>
    ''' <param name="propertyName">Nombre de la propiedad que almacena el valor</param>
    ''' <param name="createNew">Si el registro no existe, se crea</param>
    ''' <returns>El registro de tipo información en la configuracion de usuario</returns>
    Public Overridable Function GetUserConfigurationRow(ByVal owner As String, ByVal propertyName As String, Optional ByVal createNew As Boolean = False) As UserConfiguration.InformationRow
        Dim infoConfig As UserConfiguration.InformationRow
        ' Matches a single row on the owner and property-name pair. Nothing is returned when none
        ' exists and createNew is False.
        infoConfig = Me.UserConfig.Information.FindByOwnerPropertyName(owner, propertyName)
        ' A new row gets ID Rows.Count + 1 (for example, 4 rows give ID 5). It starts with numeric
        ' 0, no date, an empty string and False.
        If infoConfig Is Nothing AndAlso createNew Then infoConfig = Me.UserConfig.Information.AddInformationRow(Me.UserConfig.Information.Rows.Count + 1, owner, propertyName, 0, Nothing, "", False)
        Return infoConfig
    End Function


    ''' <summary>
    ''' Guarda un dato a traves de sus cuatro propiedades principales aplicando los convenios de Pegasus
    ''' </summary>
    ''' <param name="owner">Aplicacion o sector que guarda la informacion</param>
    Public Overridable Sub SaveInUserConfiguration(ByVal owner As String, ByVal propertyName As String, ByVal value As Double)
        ' Each overload creates the row if needed and sets only its own typed column, leaving the
        ' other columns unchanged. VB picks the overload at compile time from the argument type.
        Dim info As UserConfiguration.InformationRow = GetUserConfigurationRow(owner, propertyName, True)
        info.NumericValue = value
    End Sub
    Public Overridable Sub SaveInUserConfiguration(ByVal owner As String, ByVal propertyName As String, ByVal value As Date)
        Dim info As UserConfiguration.InformationRow = GetUserConfigurationRow(owner, propertyName, True)
        info.DateValue = value
    End Sub

    Public Overridable Sub SaveInUserConfiguration(ByVal owner As String, ByVal propertyName As String, ByVal value As String)
        Dim info As UserConfiguration.InformationRow = GetUserConfigurationRow(owner, propertyName, True)
        info.StringValue = value
    End Sub

    Public Overridable Sub SaveInUserConfiguration(ByVal owner As String, ByVal propertyName As String, ByVal value As Boolean)
        Dim info As UserConfiguration.InformationRow = GetUserConfigurationRow(owner, propertyName, True)
        info.BooleanValue = value
    End Sub

    ''' <summary>
    ''' NaN means "no default". Example: with no PUERTO row and default 3, a row holding 3 is
    ''' created and 3 is returned, so the next save persists it. With no row and no default,
    ''' IndexOutOfRangeException is thrown.
    ''' </summary>
    Public Overridable Function GetUserConfigurationDouble(ByVal owner As String, ByVal propertyName As String, Optional ByVal defaultValue As Double = Double.NaN) As Double
        Dim result As Double
        Dim info As UserConfiguration.InformationRow = Nothing
        info = GetUserConfigurationRow(owner, propertyName)
        If info Is Nothing Then
            If Not Double.IsNaN(defaultValue) Then
                info = GetUserConfigurationRow(owner, propertyName, True)
                info.NumericValue = defaultValue
                result = defaultValue
            End If
        Else
            result = info.NumericValue
        End If
        ' Still Nothing only when the row is missing and no default was given.
        If info Is Nothing Then Throw New IndexOutOfRangeException
        Return result
    End Function

    ''' <summary>
    ''' Passing Date.MinValue means "no default" and throws when the row is missing. Unlike the
    ''' Double getter, a default never creates a row.
    ''' </summary>
    Public Overridable Function GetUserConfigurationDate(ByVal owner As String, ByVal propertyName As String, Optional ByVal defaultValue As Date = #1/1/1980#) As Date
        Dim result As Nullable(Of Date) = Nothing
        Dim info As UserConfiguration.InformationRow = Nothing
        info = GetUserConfigurationRow(owner, propertyName)
        If info IsNot Nothing Then
            result = info.DateValue
        Else
            If defaultValue = Date.MinValue Then Throw New IndexOutOfRangeException
            result = defaultValue
        End If

        Return result
    End Function

    ''' <summary>
    ''' An empty default means "no default" and throws when the row is missing. An existing row
    ''' returns its StringValue, even when that value is empty.
    ''' </summary>
    Public Overridable Function GetUserConfigurationString(ByVal owner As String, ByVal propertyName As String, Optional ByVal defaultValue As String = "") As String
        Dim result As String = Nothing
        Dim info As UserConfiguration.InformationRow = Nothing
        info = GetUserConfigurationRow(owner, propertyName)
        If info IsNot Nothing Then
            result = info.StringValue
        Else
            If defaultValue = String.Empty Then Throw New IndexOutOfRangeException
            result = defaultValue
        End If
        Return result
    End Function

    ''' <summary>
    ''' Reads the three rows written by SaveFontInUserConfiguration. If any one is missing,
    ''' defaultValue is returned instead of a partly built font. Style is stored as a number and
    ''' converted back: for example, 3 gives Bold plus Italic.
    ''' </summary>
    Public Overridable Function GetUserConfigurationFont(ByVal owner As String, ByVal propertyName As String, ByVal defaultValue As Drawing.Font) As Drawing.Font
        Dim info As UserConfiguration.InformationRow = Nothing
        Dim familyName As String
        Dim result As Drawing.Font
        Dim sizeInPoints As Single
        Dim style As Drawing.FontStyle
        info = GetUserConfigurationRow(owner, String.Format("{0}_Font{1}", propertyName, "Style"))
        If info IsNot Nothing Then
            style = info.NumericValue
        Else
            Return defaultValue
        End If
        info = GetUserConfigurationRow(owner, String.Format("{0}_Font{1}", propertyName, "Name"))
        If info IsNot Nothing Then
            familyName = info.StringValue
        Else
            Return defaultValue
        End If
        info = GetUserConfigurationRow(owner, String.Format("{0}_Font{1}", propertyName, "SizeInPoints"))
        If info IsNot Nothing Then
            sizeInPoints = info.NumericValue
        Else
            Return defaultValue
        End If
        result = New Drawing.Font(familyName, sizeInPoints, style)
        Return result
    End Function

    ''' <summary>
    ''' Never throws and never creates a row. A missing row returns defaultValue.
    ''' </summary>
    Public Overridable Function GetUserConfigurationBoolean(ByVal owner As String, ByVal propertyName As String, Optional ByVal defaultValue As Boolean = False) As Boolean
        Dim info As UserConfiguration.InformationRow = GetUserConfigurationRow(owner, propertyName)
        If info IsNot Nothing Then
            Return info.BooleanValue
        Else
            Return defaultValue
        End If
    End Function

    ''' <summary>
    ''' Writes rows named propertyName plus "_FontStyle", "_FontName" and "_FontSizeInPoints". The
    ''' enum style and the Single size widen to Double, so they use the numeric overload and land in
    ''' NumericValue.
    ''' </summary>
    Public Overridable Sub SaveFontInUserConfiguration(ByVal owner As String, ByVal propertyName As String, ByVal font As Drawing.Font)
        Me.SaveInUserConfiguration(owner, String.Format("{0}_Font{1}", propertyName, "Style"), font.Style)
        Me.SaveInUserConfiguration(owner, String.Format("{0}_Font{1}", propertyName, "Name"), font.Name)
        Me.SaveInUserConfiguration(owner, String.Format("{0}_Font{1}", propertyName, "SizeInPoints"), font.SizeInPoints)
    End Sub

#End Region

#Region "Conexion"
    ''' <summary>
    ''' Holds one instance per Application object. The Comunicador getter builds it on first read,
    ''' and Dispose(True) disposes it.
    ''' </summary>
    Private m_Comunicator As Comunicador

    ''' <summary>
    ''' Comunicador de los equipos
    ''' </summary>
    ''' <remarks>
    ''' Pasado a nivel de framework
    ''' </remarks>
    Public ReadOnly Property Comunicador() As Comunicador
        Get
            ' The initial Reintentos of 1 and EsperaSegundos of 10 are overwritten further down.
            ' The final values come from the REINTENTOS and ESPERA rows, or 3 when those rows are
            ' missing.
            Try
                If m_Comunicator Is Nothing Then
                    m_Comunicator = New Comunicador

                    With m_Comunicator
                        .Reintentos = 1
                        .EsperaSegundos = 10
                        .ClosePort = False
                        Try
                            .IdentificadorEquipo = CByte(ConfigurationSettings.AppSettings("CommIdent"))
                        Catch ex As Exception
                            .IdentificadorEquipo = Nothing
                            WriteExceptionInformationToFile(ex)
                        End Try

                        With .SerialPort
                            Try
                                ' When PUERTO is missing, the default 3 creates the row, so the
                                ' first run stores port 3 in UserConfig. If the read or conversion
                                ' fails, port 3 is set without a row.
                                .Puerto = GetUserConfigurationDouble("COMM", "PUERTO", 3)
                            Catch ex As Exception
                                .Puerto = 3
                            End Try
                            ' Speed, parity, data bits and stop bits are fixed here and never come
                            ' from configuration.
                            .Velocidad = 19200
                            .Paridad = Solnetra.Comm.CommBase.Parity.None
                            .DataBits = 8
                            .BitStop = Solnetra.Comm.CommBase.StopBits.one
                        End With

                        Try
                            ' REINTENTOS and ESPERA are created with 3 when missing but are not
                            ' written back by EndApp. Their values change only through the saved
                            ' settings file or SaveInUserConfiguration.
                            .Reintentos = GetUserConfigurationDouble("COMM", "REINTENTOS", 3)
                        Catch ex As Exception
                            .Reintentos = 3
                        End Try

                        Try
                            .EsperaSegundos = GetUserConfigurationDouble("COMM", "ESPERA", 3)
                        Catch ex As Exception
                            .EsperaSegundos = 3
                        End Try

                    End With
                End If
                Return m_Comunicator
            Catch ex As Exception
                ' After a failure the partly set up object stays in m_Comunicator, so later
                ' reads return it without building it again; this read itself falls out of the
                ' Get and returns Nothing. A missing or non-numeric CommIdent, or one over 255,
                ' is logged above and leaves the identifier at 0.
                m_Comunicator.IdentificadorEquipo = Nothing
                WriteExceptionInformationToFile(ex)
            End Try
        End Get
    End Property

#End Region

#Region " IDisposable Support "
    Private disposed As Boolean = False        ' Para detectar llamadas redundantes

    ''' <summary>
    ''' Releases the communicator and suppresses finalization, because Dispose(True) has already
    ''' done the cleanup.
    ''' </summary>
    Overridable Overloads Sub Dispose() Implements IDisposable.Dispose
        ' No cambie este código. Ponga el código de limpieza en el método Dispose(disposing).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ' IDisposable
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The disposed flag turns repeated calls into no-ops, so the communicator is disposed at
        ' most once.
        If Not disposed Then
            If disposing Then
                ' Código de la limpieza explícitamente invocada
                If Me.m_Comunicator IsNot Nothing Then Me.m_Comunicator.Dispose()
            End If

            ' Compartir que se ha disposed
            disposed = True
        End If
    End Sub

    ''' <summary>
    ''' Passes False, so the finalizer never touches m_Comunicator. It only marks this object as
    ''' disposed.
    ''' </summary>
    Protected Overrides Sub Finalize()
        ' No cambie este código. Ponga el código de limpieza en el método Dispose(disposing).
        Dispose(False)
        MyBase.Finalize()
    End Sub
#End Region

End Class
