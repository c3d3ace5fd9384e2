''' <summary>
''' Shows birthday reminders as balloons from the system tray. Load registers the program to start
''' at logon, reads the settings and this language's entries from the Jet database, and starts a 100
''' ms clock timer. Post_Load queues the entries due in the next one to three days and those due
''' today, then starts a timer that shows the head of a queue, stops itself and dequeues. Each
''' balloon's Closed or Clicked event restarts a timer, so the advance notices come one by one
''' before the day-of ones. The clock rebuilds the queues after midnight and repeats the day-of
''' notices every two, three or four hours.
''' </summary>
Public Class FPrincipal

    'Conexión con la BD:
    Public Property ConexionBD() As OleDb.OleDbConnection
        Get
            Return miConexionBD
        End Get
        Set(ByVal Value As OleDb.OleDbConnection)
            miConexionBD = Value
        End Set
    End Property
    ''' <summary>
    ''' Backing field for ConexionBD. The menu handlers pass this connection object to the listing,
    ''' editing and configuration forms they create, and both adapters below use it too.
    ''' </summary>
    Private miConexionBD As OleDb.OleDbConnection

    'A la hora de cerrar un formulario en vez de cerrar diréctamente ocultamos el formulario y reflejamos los datos, este vector será el que controle los datos que se comparten entre los diferentes formularios:
    Dim FListadoTotal As FListadoTotal
    ''' <summary>
    ''' A child form is created anew on every menu click. Each of these fields keeps only the
    ''' instance created last.
    ''' </summary>
    Dim FListadoMes As FListadoMes
    Dim FListadoMesUsuario As FListadoMesUsuario
    Dim FACCD As FACCD
    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses in the region near the end follow whichever
    ''' instance was assigned last. Once a field is reassigned, events from the replaced instance
    ''' are no longer handled.
    ''' </summary>
    Private WithEvents FListadoTotalEditar As FListadoTotalEditado
    Private WithEvents FConf As FConf


    'Variables de la base de datos:
    Dim AdapterDatos As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Settings table. Conf_Inicial1 reads it and ActualizarValoresConfInic writes it back. Each
    ''' setting is found by its row position, not by a key, so the row order of the table is part of
    ''' the layout.
    ''' </summary>
    Dim DataDatos As New DataSet("Datos")
    Dim QueryDatos As String = "SELECT * FROM Datos"
    Dim CommandBDatos As OleDb.OleDbCommandBuilder

    ''' <summary>
    ''' Entries adapter. Every queued notice is a position into DataListado.Tables(0).Select(), so
    ''' those positions only hold until the next refill. Each refill below is therefore followed by
    ''' MuestraAvisosAvanceyHoy, which clears and rebuilds both queues.
    ''' </summary>
    Dim AdapterListado As New OleDb.OleDbDataAdapter
    Dim DataListado As New DataSet("Listado")
    ''' <summary>
    ''' Field initializers run while the form is being constructed, before Load. The filter
    ''' therefore uses the NIdioma value held at that moment, concatenated into the SQL as a number,
    ''' and only entries with that Nidioma are ever loaded.
    ''' </summary>
    Dim QueryListado As String = "SELECT * FROM Fechas WHERE Nidioma =" & MPrincipal.NIdioma & ""
    Dim CommandBListado As OleDb.OleDbCommandBuilder


    'Variables para las conexiones:
    Dim DiaAviso As Integer


    'Variables para la gestión de los mensajes en los globos emergentes del Notify Icon:
    'Mensajes previo a la fecha:
    Dim NumeroMensajesPDF As Integer
    Dim NumeroMensajeActualPDF As Integer = 1
    ''' <summary>
    ''' NumeroMensajesPDF counts the advance notices still waiting and falls to 0 as they are shown.
    ''' NumeroMensajesTotalPDF keeps the count from the last rebuild and serves as the total in the
    ''' "(n de total)" balloon text.
    ''' </summary>
    Dim NumeroMensajesTotalPDF As Integer
    'Mensajes el día de la fecha:
    Dim NumeroMensajesDF As Integer
    Dim NumeroMensajeActualDF As Integer = 1
    ''' <summary>
    ''' Same pair of counters for the day-of queue. NumeroMensajesDF also decides, in the balloon
    ''' handlers, whether the day-of timer is started again.
    ''' </summary>
    Dim NumeroMensajesTotalDF As Integer
    ''' <summary>
    ''' Sum of both totals. Post_Load uses it to pick the visible tray icon, and Idioma_006 shows it
    ''' in the icon tooltip.
    ''' </summary>
    Dim NumeroMensajesTotal As Integer

    'Timers
    Dim T_MostrarMensajesPrevioDiaFecha As New Timer
    ''' <summary>
    ''' These are Windows Forms timers, so their Tick handlers run on the UI thread and can set
    ''' NotifyIcon properties directly.
    ''' </summary>
    Dim T_MostrarMensajesDiaFecha As New Timer
    Dim T_ComprobarHora As New Timer

    'Vector de mensajes go ahead!
    Dim VectorMensajesPDF As New ArrayList
    ''' <summary>
    ''' Both lists hold Integer row positions. The show handlers always read and remove index 0, so
    ''' each list works as a first-in, first-out queue in the order the builders added the rows.
    ''' </summary>
    Dim VectorMensajesDF As New ArrayList

    'Para poder ejecutar avisos múltiples una única vez dentro de el tiempo declarado:
    Dim TicksEnElSegundo As Integer = 0
    ''' <summary>
    ''' TicksEnElSegundo is shared by the midnight check and by every scheduled hour check, and is
    ''' reset at second 02 of each of them. SoloAvisosDeHoy tells Post_Load whether to rebuild both
    ''' queues or only the day-of one.
    ''' </summary>
    Dim SoloAvisosDeHoy As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' BaseDatos gets its connection string only in Load, so nothing may open ConexionBD before
        ' Load runs.
        ConexionBD = BaseDatos
    End Sub

    ''' <summary>
    ''' The order matters here. The connection string must be set before the Fill calls.
    ''' Conf_Inicial1 needs DataDatos filled. P_Timers must attach the Tick handlers before
    ''' Post_Load starts a notice timer. Post_Load needs Tiempo1 and DataListado to build the
    ''' queues.
    ''' </summary>
    Private Sub FPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Registro de Windows: El programa debe inicializarse con el sistema:
        Registro()

        'Conexión con la BD:
        BaseDatos.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & path & "\BDRecdCump2.mdb;Jet OLEDB:Database Password = YOUR_DB_PASSWORD"
        ' DataAdapter.Fill opens a closed connection itself and closes it again afterwards, so no
        ' explicit Open or Close is needed around these fills.
        AdapterDatos.SelectCommand = New OleDb.OleDbCommand(QueryDatos, ConexionBD)
        ' The command builder creates the INSERT, UPDATE and DELETE commands that
        ' AdapterDatos.Update uses when the configuration form reports changes. It works from the
        ' single-table SELECT * query.
        CommandBDatos = New OleDb.OleDbCommandBuilder(AdapterDatos)
        AdapterDatos.Fill(DataDatos)

        AdapterListado.SelectCommand = New OleDb.OleDbCommand(QueryListado, ConexionBD)
        CommandBListado = New OleDb.OleDbCommandBuilder(AdapterListado)
        ' Loading the entries (Fechas) before Post_Load matters: CalculaTotalEntradas and all the
        ' queue builders read this table.
        AdapterListado.Fill(DataListado)

        'Debemos leer de la bd los datos que vamos a necesitar en la configuración inicial:
        Conf_Inicial1()

        'Debemos inicializar los Timers:
        P_Timers()

        'Estando ya todos los datos necesarios para el correcto funcionamiento de RecdCump, llamaremos al post-load, un vplid post-initializecomponent():
        Post_Load()

    End Sub

    ''' <summary>
    ''' Writes the program path under the current user's Run key, so the program starts at each
    ''' logon. GetValue returns "?" when the value is absent, which never equals the path, so a
    ''' missing value is created.
    ''' </summary>
    Public Sub Registro()
        'Microsoft Win32 Registry:
        Dim RegKey As Microsoft.Win32.RegistryKey
        Dim regvalue As String
        RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        regvalue = CStr(RegKey.GetValue("RecdCump", "?"))
        ' The value is written only when it differs. If the program runs from a new folder, the
        ' path is updated; otherwise the key is left untouched.
        If regvalue = path & "\RecdCump.exe" Then

        Else
            RegKey.SetValue("RecdCump", path & "\RecdCump.exe")
        End If
        RegKey.Close()
    End Sub


    ''' <summary>
    ''' Reads settings by row position in the order Select() returns them: row 0 becomes Tiempo1
    ''' (days of advance notice), row 1 becomes Tiempo2 (hours between day-of repeats) and row 3
    ''' becomes VersionBD. Row 2 is not read here.
    ''' </summary>
    Public Sub Conf_Inicial1()
        Dim Datos() As DataRow = DataDatos.Tables(0).Select
        Dim Dato As DataRow
        Dato = Datos(0) 'Tiempo de intervalo1 = 1
        ' A null setting becomes 0. A Tiempo1 of 0 matches no case in IntervaloPrevioDiaFecha, so
        ' no advance notices are queued. A Tiempo2 of 0 matches no case in T_ComprobarHora_P, so
        ' no repeats happen.
        Tiempo1 = IIf(IsDBNull(Dato.Item("Dato")), 0, Dato.Item("Dato"))
        Dato = Datos(1) 'Tiempo de intervalo2 = 2
        Tiempo2 = IIf(IsDBNull(Dato.Item("Dato")), 0, Dato.Item("Dato"))
        Dato = Datos(3)  'Versión base de datos:
        VersionBD = IIf(IsDBNull(Dato.Item("Dato")), "", Dato.Item("Dato"))
    End Sub

    ''' <summary>
    ''' Rebuilds the notice queues, counts them, picks the tray icon and starts the first notice
    ''' timer. With SoloAvisosDeHoy False both queues are rebuilt and numbering restarts from 1.
    ''' With True only the day-of queue is rebuilt.
    ''' </summary>
    Public Sub Post_Load()
        Idioma_005()
        ' NTotalEntradas must be refreshed before the guard near the end of this method, which
        ' starts no notice timer at all when this language has no entries.
        CalculaTotalEntradas()

        'Iniciamos los valores de las varibles para contabilizar mensajes:
        'En previo cuando no se da la condición
        If SoloAvisosDeHoy = False Then
            NumeroMensajesPDF = 0
            NumeroMensajeActualPDF = 1
            NumeroMensajesTotalPDF = 0
            'Los mensajes del día de la fecha siempre se muestran en todas las fechas
            NumeroMensajesDF = 0
            NumeroMensajeActualDF = 1
            NumeroMensajesTotalDF = 0
            'Si se cumplen las condiciones previo a la fecha volveremos a mostrar el aviso
            IntervaloPrevioDiaFecha()
            ' Both builders only append to the queues. Every caller clears VectorMensajesPDF and
            ' VectorMensajesDF first; without that, each rebuild would queue the same rows again.
            Intervalo_DiaFecha()
        ElseIf SoloAvisosDeHoy = True Then
            ' The advance queue was cleared with the day-of one, so its counts go with it.
            NumeroMensajesPDF = 0
            NumeroMensajesTotalPDF = 0
            'En el día de la fecha:
            NumeroMensajesDF = 0
            NumeroMensajeActualDF = 1
            NumeroMensajesTotalDF = 0
            Intervalo_DiaFecha()
            ' The repeat goes straight to the day-of timer. The advance queue was emptied by the
            ' caller, so stopping its timer also drops any advance notice that was still pending.
            T_MostrarMensajesPrevioDiaFecha.Stop()
            T_MostrarMensajesDiaFecha.Start()
        End If

        'Lanzamos los mensajes de las notificaciones emergentes en el trabajo diario.
        'Mensajes cuenta atras vector previo a la fecha
        For Com As Integer = 0 To VectorMensajesPDF.Count - 1
            NumeroMensajesPDF += 1
            NumeroMensajesTotalPDF += 1
        Next
        'Mensajes cuenta atras vector el día de la fecha
        For Com As Integer = 0 To VectorMensajesDF.Count - 1
            NumeroMensajesDF += 1
            NumeroMensajesTotalDF += 1
        Next
        'Efecto visual relacionado con el numero total de mensajes:
        Me.NumeroMensajesTotal = NumeroMensajesTotalPDF + NumeroMensajesTotalDF
        ' NotifyIcon2 is the "no messages" icon and NotifyIcon1 the one that shows balloons.
        ' Exactly one of the two is visible after this block.
        Select Case Me.NumeroMensajesTotal
            Case Is < 1
                NotifyIcon2.Visible = True
                NotifyIcon1.Visible = False
            Case Is >= 1
                NotifyIcon1.Visible = True
                NotifyIcon2.Visible = False
        End Select

        Idioma_006() 'Información sobre el número de mensajes
        ' Advance notices are shown first. The day-of timer is started here only when there are no
        ' advance notices; otherwise the balloon Closed and Clicked handlers start it once the
        ' advance queue is empty.
        If NTotalEntradas >= 1 Then 'Hay mensajes?
            If NumeroMensajesTotalPDF < 1 Then 'No hay mensajes previos a la fecha
                T_MostrarMensajesDiaFecha.Start()
            Else
                T_MostrarMensajesPrevioDiaFecha.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts the rows one by one, so the result equals Datos.Length. An empty table gives 0,
    ''' because the loop then runs from 0 to -1 and never executes.
    ''' </summary>
    Public Sub CalculaTotalEntradas()
        Dim Datos() As DataRow = DataListado.Tables(0).Select
        Dim kTotal As Integer = 0
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            kTotal += 1
        Next
        NTotalEntradas = kTotal
    End Sub

    ''' <summary>
    ''' Called once from Load. AddHandler adds a new subscription on every call, so calling it again
    ''' would make each tick run its handler twice.
    ''' </summary>
    Public Sub P_Timers()
        'Declarción de los timers
        'T_MostrarMensajesPrevioDiaFecha (Cuenta atrás hasta el cumple):
        T_MostrarMensajesPrevioDiaFecha.Interval = 1000
        ' One second after Post_Load starts it, the first advance balloon appears. The handler
        ' stops the timer after each balloon, so this interval is only the delay before each
        ' notice.
        AddHandler Me.T_MostrarMensajesPrevioDiaFecha.Tick, AddressOf T_MostrarMensajesPrevioDiaFecha_P
        'T_MostrarMensajesDiaFecha digamos que simboliza una celebración el día de la fecha.
        T_MostrarMensajesDiaFecha.Interval = 2000
        ' Two-second delay before each day-of balloon, with the same one-shot pattern as the
        ' advance timer.
        AddHandler T_MostrarMensajesDiaFecha.Tick, AddressOf T_MostrarMensajesDiaFecha_P
        'T_ComprobarHora que cada 100 milisegundos hará que se obtenga la hora del sistema y se compare.
        T_ComprobarHora.Interval = 100
        AddHandler T_ComprobarHora.Tick, AddressOf T_ComprobarHora_P
        ' Only the clock timer is started here. The two notice timers are started by Post_Load and
        ' by the balloon Closed and Clicked handlers.
        T_ComprobarHora.Start()
    End Sub

    ''' <summary>
    ''' Tiempo1 picks how far ahead to look, and each larger window includes the shorter ones. Any
    ''' value other than 1, 2 or 3 leaves the advance queue empty.
    ''' </summary>
    Public Sub IntervaloPrevioDiaFecha()
        Select Case Tiempo1
            Case 1
                Intervalo1Dia()
            Case 2
                Intervalo2Dias()
            Case 3
                Intervalo3Dias()
        End Select
    End Sub

    ''' <summary>
    ''' Queues the entries whose date falls exactly one day after today.
    ''' </summary>
    Public Sub Intervalo1Dia()
        Dim Datos() As DataRow = DataListado.Tables(0).Select
        Dim Dato As DataRow
        Dim dia, mes, año As Integer
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' Day-of-year numbers restart at 1 in January, so the crossing into the new year needs
            ' its own check: on 31/12 (day 365 in a common year) an entry for 1/1 has day 1, and 1
            ' - 1 = 0 never equals 365.
            If Now.Day = 31 And Now.Month = 12 And dia = 1 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            Dim FechaCompleta, Ahora As Date
            ' DateSerial carries a day that the month lacks this year into the next month, so 29/2
            ' falls on 1/3 in a common year.
            FechaCompleta = DateSerial(Now.Year, mes, dia)
            Ahora = CDate(Now.ToShortDateString)
            Dim DiadelAño As Integer
            Dim DiadelAñoFC As Integer
            DiadelAño = FechaCompleta.DayOfYear
            DiadelAñoFC = Ahora.DayOfYear
            ' Both dates use the current year, so leap years shift them alike. For example, an
            ' entry for 15/3 has day 74 in a common year, and on 14/3 (day 73) the test 74 - 1 =
            ' 73 matches.
            If DiadelAño - 1 = DiadelAñoFC Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Queues entries two days ahead and then one day ahead. The loop order is also the display
    ''' order: on 30/12 the 1/1 entries come first, then ordinary two-day entries, then the 31/12
    ''' year-end cases, then ordinary one-day entries.
    ''' </summary>
    Public Sub Intervalo2Dias()
        Dim Datos() As DataRow = DataListado.Tables(0).Select
        Dim Dato As DataRow
        Dim dia, mes, año As Integer
        'En este caso tenemos que tener en cuenta la fecha de fin de año se efectua fin de año a partir del 30 y el 31(días extra)
        'En principio calculamos los cumples de fin de año:
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' On 30/12 (day 364) an entry for 1/1 gives 1 - 2 = -1 in the general test, so the
            ' year-end crossing is matched here by day and month instead.
            If Now.Day = 30 And Now.Month = 12 And dia = 1 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de intervalo de 2 dias Respecto al día 31 del año en curso:
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            Dim FechaCompleta, Ahora As Date
            FechaCompleta = DateSerial(Now.Year, mes, dia)
            Ahora = CDate(Now.ToShortDateString)
            Dim DiadelAño As Integer
            Dim DiadelAñoFC As Integer
            DiadelAño = FechaCompleta.DayOfYear
            DiadelAñoFC = Ahora.DayOfYear
            ' For example, an entry for 10/5 has day 130 in a common year, and on 8/5 (day 128)
            ' the test 130 - 2 = 128 matches.
            If DiadelAño - 2 = DiadelAñoFC Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de los cumplemeses el 31 y 1 de enero (+1 de los 2 días de antelación):
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' Two days ahead across the year end: 31/12 to 2/1.
            If Now.Day = 31 And Now.Month = 12 And dia = 2 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de los cumples del día 31 de Diciembre:
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' One day ahead across the year end. Without it the last loop would miss 1/1 on 31/12,
            ' because 1 - 1 = 0 never equals 365 or 366.
            If Now.Day = 31 And Now.Month = 12 And dia = 1 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de los cumples del 1 de enero (+1 para poder calcular el número de días de antelación :S="x+1-1"):
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            Dim FechaCompleta, Ahora As Date
            FechaCompleta = DateSerial(Now.Year, mes, dia)
            Ahora = CDate(Now.ToShortDateString)
            Dim DiadelAño As Integer
            Dim DiadelAñoFC As Integer
            DiadelAño = FechaCompleta.DayOfYear
            DiadelAñoFC = Ahora.DayOfYear
            ' Ordinary one-day window, so Tiempo1 = 2 also announces the entries due tomorrow.
            If DiadelAño - 1 = DiadelAñoFC Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Queues entries due in three, two and one days. Day-of-year restarts in January, so every
    ''' pairing of 29/12, 30/12 and 31/12 with 1/1, 2/1 and 3/1 that falls inside the window gets
    ''' its own check, six in all.
    ''' </summary>
    Public Sub Intervalo3Dias()
        Dim Datos() As DataRow = DataListado.Tables(0).Select
        Dim Dato As DataRow
        Dim dia, mes, año As Integer
        'En este caso tenemos que tener en cuenta la fecha de fin de año se efectua fin de año a partir del 30 y el 31(días extra)
        'En principio calculamos los cumples de fin de año:
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' Three days across the year end: 29/12 to 1/1.
            If Now.Day = 29 And Now.Month = 12 And dia = 1 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de intervalo de 3 dias Respecto al día 31 del año en curso:
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            Dim FechaCompleta, Ahora As Date
            FechaCompleta = DateSerial(Now.Year, mes, dia)
            Ahora = CDate(Now.ToShortDateString)
            Dim DiadelAño As Integer
            Dim DiadelAñoFC As Integer
            DiadelAño = FechaCompleta.DayOfYear
            DiadelAñoFC = Ahora.DayOfYear
            ' Ordinary three-day window. For example, an entry for 20/6 (day 171 in a common year)
            ' matches on 17/6 (day 168).
            If DiadelAño - 3 = DiadelAñoFC Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de los cumplemeses el 31 y 1 de enero (+2 de los 3 días de antelación):
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' Three days across the year end: 30/12 to 2/1.
            If Now.Day = 30 And Now.Month = 12 And dia = 2 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de los cumples del día 30 de Diciembre:
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' Two days across the year end: 30/12 to 1/1.
            If Now.Day = 30 And Now.Month = 12 And dia = 1 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de intervalo de 2 dias respecto al año en curso:
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            Dim FechaCompleta, Ahora As Date
            FechaCompleta = DateSerial(Now.Year, mes, dia)
            Ahora = CDate(Now.ToShortDateString)
            Dim DiadelAño As Integer
            Dim DiadelAñoFC As Integer
            DiadelAño = FechaCompleta.DayOfYear
            DiadelAñoFC = Ahora.DayOfYear
            ' Ordinary two-day window, matched by the same day-of-year difference as in
            ' Intervalo2Dias.
            If DiadelAño - 2 = DiadelAñoFC Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de los cumples del 1 de enero (+2 de los 3 días de antelación):
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' Three days across the year end: 31/12 to 3/1.
            If Now.Day = 31 And Now.Month = 12 And dia = 3 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de los cumples del 31 de diciembre
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' Two days across the year end: 31/12 to 2/1.
            If Now.Day = 31 And Now.Month = 12 And dia = 2 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de los cumples del 31 de diciembre:
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            ' One day across the year end: 31/12 to 1/1.
            If Now.Day = 31 And Now.Month = 12 And dia = 1 And mes = 1 Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
        'Calculo de los cumples del 1 de enero:
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            Dim FechaCompleta, Ahora As Date
            FechaCompleta = DateSerial(Now.Year, mes, dia)
            Ahora = CDate(Now.ToShortDateString)
            Dim DiadelAño As Integer
            Dim DiadelAñoFC As Integer
            DiadelAño = FechaCompleta.DayOfYear
            DiadelAñoFC = Ahora.DayOfYear
            ' Ordinary one-day window; the last group queued, so these notices are shown last.
            If DiadelAño - 1 = DiadelAñoFC Then
                VectorMensajesPDF.Add(Com)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Queues every entry whose day and month fall on today's date. The year is not compared, so an
    ''' entry matches every year on that date.
    ''' </summary>
    Public Sub Intervalo_DiaFecha()
        Dim Datos() As DataRow = DataListado.Tables(0).Select
        Dim Dato As DataRow
        For Com As Integer = 0 To Datos.GetUpperBound(0)
            Dato = Datos(Com)
            Dim dia As Integer = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            Dim mes As Integer = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            Dim año As Integer = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            Dim Medadurante As Integer
            Medadurante = Now.Year - año
            Dim FechaCompleta, Ahora As Date
            FechaCompleta = DateSerial(Now.Year, mes, dia)
            Ahora = CDate(Now.ToShortDateString)
            Dim DiadelAño As Integer
            Dim DiadelAñoFC As Integer
            DiadelAño = FechaCompleta.DayOfYear
            DiadelAñoFC = Ahora.DayOfYear
            ' Equal day-of-year means the same day and month in the current year. For example, 1/3
            ' is day 60 in a common year and is matched only on that day.
            If DiadelAño = DiadelAñoFC Then
                VectorMensajesDF.Add(Com)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the notice at the head of the advance queue. The same day-difference tests used for
    ''' queueing pick the wording (three, two or one days), and the year-end checks handle dates in
    ''' January. Then it stops its own timer and dequeues, leaving the next step to the balloon
    ''' handlers.
    ''' </summary>
    Public Sub T_MostrarMensajesPrevioDiaFecha_P(ByVal sender As Object, ByVal e As EventArgs)
        Dim CodFila2 As Integer = 0
        For Com As Integer = 0 To VectorMensajesPDF.Count - 1
            ' Every pass of this loop reads index 0, so CodFila2 ends as the head of the queue;
            ' the loop count only changes how often it is read. With an empty queue CodFila2 stays
            ' 0.
            CodFila2 = VectorMensajesPDF(0)
        Next
        Dim Datos() As DataRow = DataListado.Tables(0).Select   'El vector contiene números que se corresponden con la posición en el array.
        Dim Dato As DataRow
        Dim dia, mes, año As Integer
        Dim id As Integer
        Dim tipo, nombre, parentesco, sexoE, sexoV As String
        Dim Medadurante As Integer
        Dim DiadelAño As Integer
        Dim DiadelAñoFC As Integer
        Try
            ' If reading the row throws, the fields keep their defaults: DiadelAño, DiadelAñoFC,
            ' dia and mes are all 0. None of the tests below then matches, so no balloon is shown,
            ' but the queue still advances below.
            Dato = Datos(CodFila2)
            id = IIf(IsDBNull(Dato.Item("Id")), "", Dato.Item("Id"))
            tipo = IIf(IsDBNull(Dato.Item("Tipo")), "", Dato.Item("Tipo"))
            nombre = IIf(IsDBNull(Dato.Item("Nombre")), 0, Dato.Item("Nombre"))
            parentesco = IIf(IsDBNull(Dato.Item("Parentesco")), "", Dato.Item("Parentesco"))
            dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
            mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
            año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
            sexoE = IIf(IsDBNull(Dato.Item("sexoE")), "", Dato.Item("sexoE"))
            sexoV = IIf(IsDBNull(Dato.Item("sexoV")), "", Dato.Item("sexoV"))
            Medadurante = Now.Year - año
            Dim FechaCompleta, Ahora As Date
            FechaCompleta = DateSerial(Now.Year, mes, dia)
            Ahora = CDate(Now.ToShortDateString)
            DiadelAño = FechaCompleta.DayOfYear
            DiadelAñoFC = Ahora.DayOfYear
        Catch ex As Exception

        End Try
        'Ya tenemos los datos necesarios para lanzar el mensaje en el Notify Ion:
        If DiadelAño - 3 = DiadelAñoFC Then
            Sonido_pre()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            ' NIdioma 1, 2 and 3 select the Spanish, Valencian and English texts. Any other value
            ' sets no title or text, yet the balloon is still shown with whatever the previous
            ' notice left.
            Select Case NIdioma
                Case 1 '-> "Quedan 3 días para el cumple de Nombre."
                    NotifyIcon1.BalloonTipTitle = "Quedan 3 días para el " & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avance: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") Es mi " & parentesco & " y cumple " & Medadurante & " años."
                Case 2 '-> "Queden 3 dies per l'aniversari de Nombre."
                    NotifyIcon1.BalloonTipTitle = "Queden 3 dies per l'" & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avanç: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") És " & sexoV & " " & parentesco & " i complix " & Medadurante & " anys."
                Case 3
                    NotifyIcon1.BalloonTipTitle = "3 days to " & nombre & "'" & " " & tipo & "."
                    ' The English wording picks the pronoun from sexoE. A value other than "he" or
                    ' "she" leaves BalloonTipText as the previous balloon set it.
                    Select Case sexoE
                        Case "he"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") He's my " & parentesco & " and " & sexoE & " will be " & Medadurante & " years old."
                        Case "she"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") She's my " & parentesco & " and " & sexoE & " will be " & Medadurante & " years old."
                    End Select
            End Select
            ' Timeout in milliseconds. The balloon's Closed or Clicked event, handled further
            ' down, is what starts the next notice.
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        If DiadelAño - 2 = DiadelAñoFC Then
            Sonido_pre()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Select Case NIdioma
                Case 1 '-> "Pasado mañana es el cumple de Nombre."
                    NotifyIcon1.BalloonTipTitle = "Pasado mañana es el " & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avance: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") Es mi " & parentesco & " y cumple " & Medadurante & " años."
                Case 2 '-> "Despús-demà és l'aniversari de Nombre."
                    NotifyIcon1.BalloonTipTitle = "Despús-demà és l'" & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avanç: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") És " & sexoV & " " & parentesco & " i complix " & Medadurante & " anys."
                Case 3
                    NotifyIcon1.BalloonTipTitle = nombre & "'s " & tipo & " is the day after tomorrow."
                    Select Case sexoE
                        Case "he"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") He's my " & parentesco & " and " & sexoE & " will be " & Medadurante & " years old."
                        Case "she"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") She's my " & parentesco & " and " & sexoE & " will be " & Medadurante & " years old."
                    End Select
            End Select
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        If DiadelAño - 1 = DiadelAñoFC Then
            Sonido_pre()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Select Case NIdioma
                Case 1 '-> "Mañana es el cumple de Nombre."
                    NotifyIcon1.BalloonTipTitle = "Mañana es el " & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avance: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") Es mi " & parentesco & " y cumple " & Medadurante & " años."
                Case 2 '-> "Demà és l'aniversari de Nombre."
                    NotifyIcon1.BalloonTipTitle = "Demà és l'" & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avanç: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") És " & sexoV & " " & parentesco & " i complix " & Medadurante & " anys."
                Case 3
                    NotifyIcon1.BalloonTipTitle = nombre & "'s " & tipo & " is tomorrow."
                    Select Case sexoE
                        Case "he"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") He's my " & parentesco & " and " & sexoE & " will be " & Medadurante & " years old."
                        Case "she"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") She's my " & parentesco & " and " & sexoE & " will be " & Medadurante & " years old."
                    End Select
            End Select
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        'Vamos a necesitar duplicar esta sección para simular los cambios de año:
        '### Sección para cumplemeses del día 31 de diciembre:
        If Now.Day = 31 And Now.Month = 12 And dia = 3 And mes = 1 Then
            Sonido_pre()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Select Case NIdioma
                Case 1 '-> Quedan 3 días para el cumple de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Quedan 3 días para el " & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avance: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") Es mi " & parentesco & " y cumple " & Medadurante + 1 & " años."
                Case 2 '-> Queden 3 dies per l'aniversari de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Queden 3 dies per l'" & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avanç: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") És " & sexoV & " " & parentesco & " i complix " & Medadurante + 1 & " anys."
                Case 3
                    NotifyIcon1.BalloonTipTitle = "3 days to " & nombre & "'" & " " & tipo & "."
                    Select Case sexoE
                        Case "he"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") He's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                        Case "she"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") She's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                    End Select
            End Select
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        '### Sección para cumpleaños del día 30 de Diciembre (año anterior al actual):
        If Now.Day = 31 And Now.Month = 12 And dia = 2 And mes = 1 Then
            Sonido_pre()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Select Case NIdioma
                Case 1 '-> Pasado mañana es el cumple de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Pasado mañana es el " & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avance: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") Es mi " & parentesco & " y cumple " & Medadurante + 1 & " años."
                Case 2 '-> Despús-demà és l'aniversari de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Despús-demà és l'" & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avanç: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") És " & sexoV & " " & parentesco & " i complix " & Medadurante + 1 & " anys."
                Case 3
                    NotifyIcon1.BalloonTipTitle = nombre & "'s " & tipo & " is the day after tomorrow."
                    Select Case sexoE
                        Case "he"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") He's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                        Case "she"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") She's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                    End Select
            End Select
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        '### Sección para cumpleaños del día del 31 de Diciembre (año anterior al actual):
        If Now.Day = 31 And Now.Month = 12 And dia = 1 And mes = 1 Then
            Sonido_pre()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Select Case NIdioma
                Case 1 '-> Mañana es el cumple de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Mañana es el " & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avance: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") Es mi " & parentesco & " y cumple " & Medadurante + 1 & " años."
                Case 2 '-> Demà és l'aniversari de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Demà és l'" & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avanç: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") És " & sexoV & " " & parentesco & " i complix " & Medadurante + 1 & " anys."
                Case 3
                    NotifyIcon1.BalloonTipTitle = nombre & "'s " & tipo & " is tomorrow."
                    Select Case sexoE
                        Case "he"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") He's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                        Case "she"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") She's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                    End Select
            End Select
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        ' The 30/12 and 29/12 year-end cases follow, matching the pairings that Intervalo3Dias
        ' queues, again with the age raised by one.
        If Now.Day = 30 And Now.Month = 12 And dia = 2 And mes = 1 Then
            Sonido_pre()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Select Case NIdioma
                Case 1 '-> Quedan 3 días para el cumple de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Quedan 3 días para el " & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avance: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") Es mi " & parentesco & " y cumple " & Medadurante + 1 & " años."
                Case 2 '-> Queden 3 dies per l'aniversari de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Queden 3 dies per l'" & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avanç: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") És " & sexoV & " " & parentesco & " i complix " & Medadurante + 1 & " anys."
                Case 3
                    NotifyIcon1.BalloonTipTitle = "3 days to " & nombre & "'" & " " & tipo & "."
                    Select Case sexoE
                        Case "he"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") He's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                        Case "she"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") She's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                    End Select
            End Select
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        '### Sección para cumpleaños del día del 30 de Diciembre (año anterior al actual):
        If Now.Day = 30 And Now.Month = 12 And dia = 1 And mes = 1 Then
            Sonido_pre()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Select Case NIdioma
                Case 1 '-> Pasado mañana es el cumple de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Pasado mañana es el " & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avance: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") Es mi " & parentesco & " y cumple " & Medadurante + 1 & " años."
                Case 2 '-> "Despús-demà és l'aniversari de Nombre."
                    NotifyIcon1.BalloonTipTitle = "Despús-demà és l'" & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avanç: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") És " & sexoV & " " & parentesco & " i complix " & Medadurante + 1 & " anys."
                Case 3
                    NotifyIcon1.BalloonTipTitle = nombre & "'s " & tipo & " is the day after tomorrow."
                    Select Case sexoE
                        Case "he"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") He's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                        Case "she"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") She's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                    End Select
            End Select
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        '### Sección para cumpleaños del día del 29 de Diciembre (año anterior al actual):
        If Now.Day = 29 And Now.Month = 12 And dia = 1 And mes = 1 Then
            Sonido_pre()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Select Case NIdioma
                Case 1 '-> Quedan 3 días para el cumple de Nombre.
                    NotifyIcon1.BalloonTipTitle = "Quedan 3 días para el " & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avance: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") Es mi " & parentesco & " y cumple " & Medadurante + 1 & " años."
                Case 2 '-> "Queden 3 dies per l'aniversari de Nombre."
                    NotifyIcon1.BalloonTipTitle = "Queden 3 dies per l'" & tipo & " de " & nombre & "."
                    NotifyIcon1.BalloonTipText = "(Avanç: " & Me.NumeroMensajeActualPDF & " de " & Me.NumeroMensajesTotalPDF & ") És " & sexoV & " " & parentesco & " i complix " & Medadurante + 1 & " anys."
                Case 3
                    NotifyIcon1.BalloonTipTitle = "3 days to " & nombre & "'" & " " & tipo & "."
                    Select Case sexoE
                        Case "he"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") He's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                        Case "she"
                            NotifyIcon1.BalloonTipText = "(Next: " & Me.NumeroMensajeActualPDF & " of " & Me.NumeroMensajesTotalPDF & ") She's my " & parentesco & " and " & sexoE & " will be " & Medadurante + 1 & " years old."
                    End Select
            End Select
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        'Fin de la sección de anulación de mensajes duplicados.
        'Vaciado del Vector una vez que se han mostrado los avisos
        T_MostrarMensajesPrevioDiaFecha.Stop()
        ' The guard keeps RemoveAt(0) from running on an empty queue. NumeroMensajesPDF reaching 0
        ' is what sends the balloon handlers on to the day-of queue.
        If NumeroMensajesPDF = 0 Then
        Else
            NumeroMensajesPDF -= 1
            NumeroMensajeActualPDF += 1
            VectorMensajesPDF.RemoveAt(0)
        End If
    End Sub

    ''' <summary>
    ''' Shows the head of the day-of queue with the same one-shot pattern as the advance handler. It
    ''' reads the row without a Try, so the queue must hold only valid positions into the current
    ''' DataListado.
    ''' </summary>
    Public Sub T_MostrarMensajesDiaFecha_P(ByVal sender As Object, ByVal e As EventArgs)
        Dim CodFila1 As Integer
        For Com As Integer = 0 To VectorMensajesDF.Count - 1
            CodFila1 = VectorMensajesDF(0)
        Next
        Dim Datos() As DataRow = DataListado.Tables(0).Select   'El vector contiene números que se corresponden con la posición en el array.
        Dim Dato As DataRow
        Dim dia, mes, año As Integer
        Dim id As Integer
        Dim tipo, nombre, parentesco, sexoE, sexoV As String
        ' As in the advance handler, CodFila1 ends as element 0 of the queue, and it is 0 when the
        ' queue is empty.
        Dato = Datos(CodFila1)
        id = IIf(IsDBNull(Dato.Item("Id")), "", Dato.Item("Id"))
        tipo = IIf(IsDBNull(Dato.Item("Tipo")), "", Dato.Item("Tipo"))
        nombre = IIf(IsDBNull(Dato.Item("Nombre")), 0, Dato.Item("Nombre"))
        parentesco = IIf(IsDBNull(Dato.Item("Parentesco")), "", Dato.Item("Parentesco"))
        dia = IIf(IsDBNull(Dato.Item("Dia")), 0, Dato.Item("Dia"))
        mes = IIf(IsDBNull(Dato.Item("Mes")), 0, Dato.Item("Mes"))
        año = IIf(IsDBNull(Dato.Item("Año")), 0, Dato.Item("Año"))
        sexoE = IIf(IsDBNull(Dato.Item("sexoE")), "", Dato.Item("sexoE"))
        sexoV = IIf(IsDBNull(Dato.Item("sexoV")), "", Dato.Item("sexoV"))
        Dim Medadurante As Integer = Now.Year - año
        Dim FechaCompleta, Ahora As Date
        FechaCompleta = DateSerial(Now.Year, mes, dia)
        Ahora = CDate(Now.ToShortDateString)
        Dim DiadelAño As Integer
        Dim DiadelAñoFC As Integer
        DiadelAño = FechaCompleta.DayOfYear
        DiadelAñoFC = Ahora.DayOfYear
        'Ya tenemos los datos necesarios para lanzar el mensaje en el Notify Ion:
        If DiadelAño = DiadelAñoFC Then
            Sonido_df()
            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
            Select Case NIdioma
                Case 1
                    NotifyIcon1.BalloonTipTitle = nombre & " es mi " & parentesco & " y hoy cumple " & Medadurante & " años."
                    NotifyIcon1.BalloonTipText = "(Hoy: " & Me.NumeroMensajeActualDF & " de " & Me.NumeroMensajesTotalDF & ") " & " ...:: ¡¡Feliz Cumpleaños " & nombre & "!! ::..."
                Case 2
                    NotifyIcon1.BalloonTipTitle = nombre & " és " & sexoV & " " & parentesco & " i hui complix " & Medadurante & " anys."
                    NotifyIcon1.BalloonTipText = "(Hui: " & Me.NumeroMensajeActualDF & " de " & Me.NumeroMensajesTotalDF & ") " & " ...:: Feliç Aniversari " & nombre & "!!! ::..."
                Case 3
                    NotifyIcon1.BalloonTipTitle = nombre & " is my " & parentesco & " and " & sexoE & "'s " & Medadurante & " years old today."
                    NotifyIcon1.BalloonTipText = "(Today: " & Me.NumeroMensajeActualDF & " of " & Me.NumeroMensajesTotalDF & ") " & " ...:: Happy Birthday " & nombre & "!!! ::..."
            End Select
            NotifyIcon1.ShowBalloonTip(10000)
        End If
        'Vaciado del Vector once que se han mostrado los avisos
        T_MostrarMensajesDiaFecha.Stop()
        If NumeroMensajesDF = 0 Then
        Else
            NumeroMensajesDF -= 1
            NumeroMensajeActualDF += 1
            VectorMensajesDF.RemoveAt(0)
        End If
    End Sub

#Region "Menú Principal"
    ''' <summary>
    ''' Rebuilds both queues from scratch and replays every notice for today, with numbering
    ''' restarting from 1.
    ''' </summary>
    Private Sub VerAvisosDeHoyToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerAvisosDeHoyToolStripMenuItem.Click
        MuestraAvisosAvanceyHoy()
    End Sub

    Private Sub TotalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalToolStripMenuItem.Click
        ' Each click creates a new listing form on the shared connection. The previous instance is
        ' no longer referenced by this field.
        Me.FListadoTotal = New FListadoTotal(ConexionBD)
        Me.FListadoTotal.Show()
    End Sub

    Private Sub MesActualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MesActualToolStripMenuItem.Click
        ' TMes is set to True before FListadoMes is constructed. The Mes... item below sets it to
        ' False instead.
        MPrincipal.TMes = True
        Me.FListadoMes = New FListadoMes(ConexionBD)
        Me.FListadoMes.Show()
    End Sub
    
    Private Sub MesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MesToolStripMenuItem.Click
        MPrincipal.TMes = False
        Me.FListadoMesUsuario = New FListadoMesUsuario
        ' ShowDialog blocks until the month-choice dialog closes, so FListadoMes is only built
        ' after the user has chosen a month.
        Me.FListadoMesUsuario.ShowDialog()
        Me.FListadoMes = New FListadoMes(ConexionBD)
        Me.FListadoMes.Show()
    End Sub

    Private Sub VerListadoDeFechasToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerListadoDeFechasToolStripMenuItem.Click
        ' Assigning the WithEvents field moves ActualizaAvisos onto this new editing form, so its
        ' ActualizarAvisos event refreshes the entries and the notices here.
        Me.FListadoTotalEditar = New FListadoTotalEditado(ConexionBD)
        Me.FListadoTotalEditar.Show()
    End Sub

    Private Sub ConfiguraciónToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraciónToolStripMenuItem.Click
        ' The new configuration form's ActualizarValores and ActualizarListado events are handled
        ' by the two handlers in the region below.
        Me.FConf = New FConf(ConexionBD)
        Me.FConf.Show()
    End Sub

    Private Sub RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem.Click
        Try
            ' Any failure to launch the helper is silently ignored; the user sees nothing.
            Process.Start(path & "\rcUpdateBD2.exe")
        Catch ex As Exception

        End Try
    End Sub

    '=========================================================================================================================
    '---------------------------------------------------- INICIO MINI JUEGO I  ---------------------------------------------------
    '=========================================================================================================================
    Private Sub TouchMeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TouchMeToolStripMenuItem.Click
        Try
            Process.Start(path & "\Touch Me!.exe")
        Catch ex As Exception

        End Try
    End Sub
    '=========================================================================================================================
    '----------------------------------------------------  FIN MINI JUEGO I  ---------------------------------------------------
    '=========================================================================================================================

    Private Sub ManualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualToolStripMenuItem.Click
        Try
            ' Process.Start opens the PDF through the shell's file association. A missing file
            ' shows Idioma_008, and an exception while launching shows Idioma_009.
            If System.IO.File.Exists(path & "\Manual del usuario.pdf") = True Then
                Process.Start(path & "\Manual del usuario.pdf")
            Else
                Idioma_008()
            End If
        Catch ex As Exception
            Idioma_009()
        End Try
    End Sub

    Private Sub FAQPreguntasFrecuentesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQPreguntasFrecuentesToolStripMenuItem.Click
        Try
            If System.IO.File.Exists(path & "\FAQ.pdf") = True Then
                ' Same pattern as the manual: a missing file shows Idioma_010, and a launch
                ' failure shows Idioma_011.
                Process.Start(path & "\FAQ.pdf")
            Else
                Idioma_010()
            End If
        Catch ex As Exception
            Idioma_011()
        End Try
    End Sub

    Private Sub ACercaDeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ACercaDeToolStripMenuItem1.Click
        Me.FACCD = New FACCD
        Me.FACCD.Show()
    End Sub

    Private Sub SalirToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        ' Hiding the icons takes them out of the tray before the form closes.
        NotifyIcon1.Visible = False
        NotifyIcon2.Visible = False
        Close()
    End Sub
#End Region

    ''' <summary>
    ''' Drives the notice chain. While advance notices remain, the advance timer is restarted; once
    ''' they are gone, the day-of timer runs until its count also reaches 0.
    ''' </summary>
    Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClicked
        If NumeroMensajesPDF = 0 Then
            T_MostrarMensajesPrevioDiaFecha.Stop()
            If NumeroMensajesDF = 0 Then
                T_MostrarMensajesDiaFecha.Stop()
            Else
                T_MostrarMensajesDiaFecha.Start()
            End If

        Else
            T_MostrarMensajesPrevioDiaFecha.Start()
        End If
    End Sub

    ''' <summary>
    ''' Same chain as the Clicked handler. A balloon that times out or is closed moves to the next
    ''' notice exactly as a click does.
    ''' </summary>
    Private Sub NotifyIcon1_BalloonTipClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClosed
        If NumeroMensajesPDF = 0 Then
            T_MostrarMensajesPrevioDiaFecha.Stop()
            If NumeroMensajesDF = 0 Then
                T_MostrarMensajesDiaFecha.Stop()
            Else
                T_MostrarMensajesDiaFecha.Start()
            End If
        Else
            T_MostrarMensajesPrevioDiaFecha.Start()
        End If
    End Sub


    ''' <summary>
    ''' Runs every 100 ms. The midnight test compares the time text with "0:00:01", so it only
    ''' matches where the culture's long time format writes hours without a leading zero and without
    ''' AM/PM.
    ''' </summary>
    Public Sub T_ComprobarHora_P(ByVal sender As Object, ByVal e As EventArgs)
        'Cada 100 mls lanzará un test:
        If Now.ToLongTimeString = "0:00:01" Then
            ' The counter is shared with the hour checks in the MostrarAvisoHoy methods. That
            ' works because their target seconds never coincide with this one.
            TicksEnElSegundo += 1
            ' Roughly ten ticks land inside the same second. TicksEnElSegundo counts them 1, 2,
            ' 3..., so only the first tick rebuilds the notices.
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                ' SoloAvisosDeHoy False makes Post_Load rebuild the advance notices as well. They
                ' are worked out once per day, just after midnight, against the new date.
                SoloAvisosDeHoy = False
                ' Toggling NotifyIcon1 off and on before the rebuild; Post_Load then sets the
                ' final visibility of both icons.
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        ' Resetting one second later lets the next day's midnight trigger fire again. If no tick
        ' lands in second 02, the counter keeps its value and the next scheduled trigger is
        ' skipped.
        If Now.ToLongTimeString = "0:00:02" Then
            TicksEnElSegundo = 0
        End If
        'Avisos generales cada x tiempo:
        If NumeroMensajesTotalDF > 0 Then
            ' Repeats happen only while the last rebuild found day-of entries. Tiempo2 chooses an
            ' interval of 2, 3 or 4 hours; any other value means no repeats.
            Select Case Tiempo2
                Case 2
                    MostrarAvisoHoy2H()
                Case 3
                    MostrarAvisoHoy3H()
                Case 4
                    MostrarAvisoHoy4H()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Repeats the day-of notices at every even hour from 2 to 22. Hour 0 is left out, because
    ''' T_ComprobarHora_P already does a full rebuild at midnight.
    ''' </summary>
    Public Sub MostrarAvisoHoy2H()
        Dim Hora2 As Integer = 2, Hora3 As Integer = 4, Hora4 As Integer = 6, Hora5 As Integer = 8, Hora6 As Integer = 10, Hora7 As Integer = 12, Hora8 As Integer = 14, Hora9 As Integer = 16, Hora10 As Integer = 18, Hora11 As Integer = 20, Hora12 As Integer = 22
        ' Concatenating an Integer yields text such as "2:00:01" or "14:00:01", which matches the
        ' format used for the midnight check.
        If Now.ToLongTimeString = Hora2 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                ' SoloAvisosDeHoy True repeats only the day-of notices. The advance queue is
                ' cleared above and not rebuilt, so advance notices are not repeated during the day.
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        ' The reset in second 02 follows the same rule as at midnight and frees the shared counter
        ' for the next scheduled hour.
        If Now.ToLongTimeString = Hora2 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '4
        If Now.ToLongTimeString = Hora3 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora3 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '6
        If Now.ToLongTimeString = Hora4 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora4 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '8
        If Now.ToLongTimeString = Hora5 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora5 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '10
        If Now.ToLongTimeString = Hora6 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora6 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '12
        If Now.ToLongTimeString = Hora7 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora7 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '14
        If Now.ToLongTimeString = Hora8 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora8 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '16
        If Now.ToLongTimeString = Hora9 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora9 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '18
        If Now.ToLongTimeString = Hora10 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora10 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '20
        If Now.ToLongTimeString = Hora11 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora11 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        '22
        If Now.ToLongTimeString = Hora12 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora12 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
    End Sub
    ''' <summary>
    ''' Same mechanism as MostrarAvisoHoy2H, at 3, 6, 9, 12, 15, 18 and 21 o'clock.
    ''' </summary>
    Public Sub MostrarAvisoHoy3H()
        Dim Hora2 As Integer = 3, Hora3 As Integer = 6, Hora4 As Integer = 9, Hora5 As Integer = 12, Hora6 As Integer = 15, Hora7 As Integer = 18, Hora8 As Integer = 21
        If Now.ToLongTimeString = Hora2 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora2 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora3 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora3 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora4 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora4 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora5 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora5 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora6 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora6 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora7 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora7 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora8 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora8 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
    End Sub
    ''' <summary>
    ''' Same mechanism as MostrarAvisoHoy2H, at 4, 8, 12, 16 and 20 o'clock.
    ''' </summary>
    Public Sub MostrarAvisoHoy4H()
        'Vector de variables que comprueban a que hora aparecerá la ventana
        Dim Hora1 As Integer = 4, Hora2 As Integer = 8, Hora3 As Integer = 12, Hora4 As Integer = 16, Hora5 As Integer = 20
        If Now.ToLongTimeString = Hora1 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If
        End If
        If Now.ToLongTimeString = Hora1 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora2 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If

        End If
        If Now.ToLongTimeString = Hora2 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora3 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If

        End If
        If Now.ToLongTimeString = Hora3 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora4 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If

        End If
        If Now.ToLongTimeString = Hora4 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
        If Now.ToLongTimeString = Hora5 & ":" & "00" & ":" & "01" Then
            TicksEnElSegundo += 1
            If TicksEnElSegundo = 1 Then
                Try
                    VectorMensajesPDF.Clear()
                    VectorMensajesDF.Clear()
                Catch ex As Exception

                End Try
                SoloAvisosDeHoy = True
                NotifyIcon1.Visible = False
                NotifyIcon1.Visible = True
                Post_Load()
            End If

        End If
        If Now.ToLongTimeString = Hora5 & ":" & "00" & ":" & "02" Then
            TicksEnElSegundo = 0
        End If
    End Sub

    ''' <summary>
    ''' Writes the in-memory settings back into the settings rows by position, matching the layout
    ''' Conf_Inicial1 reads: rows 0 and 1, then rows 4 to 10. Rows 2 and 3 are left unchanged. Filas
    ''' must hold at least 11 rows.
    ''' </summary>
    Public Sub AsignarValores(ByVal Filas() As DataRow)
        Filas(0).Item("Dato") = Tiempo1
        Filas(1).Item("Dato") = Tiempo2
        ' NIdioma is saved here, but the entries loaded by QueryListado keep the language chosen
        ' at construction. ActualizarValoresConfInic handles that by ending the program.
        Filas(4).Item("Dato") = NIdioma
        Filas(5).Item("Dato") = EstadoSonidopre
        Filas(6).Item("Dato") = pathSonidopre
        Filas(7).Item("Dato") = EstadoSonidodf
        Filas(8).Item("Dato") = pathSonidodf
        Filas(9).Item("Dato") = FormatF
        Filas(10).Item("Dato") = MostrarFechas
    End Sub

    ''' <summary>
    ''' Full rebuild as at start-up. SoloAvisosDeHoy False recomputes both advance and day-of
    ''' notices against the current date and restarts numbering from 1.
    ''' </summary>
    Public Sub MuestraAvisosAvanceyHoy()
        'Vaciado del Vector previo a volver a cargar los datos.
        Try
            'Limpiamos los vectores para asegurarnos que no se duplican los elementos
            VectorMensajesPDF.Clear()
            VectorMensajesDF.Clear()
        Catch ex As Exception

        End Try
        SoloAvisosDeHoy = False
        NotifyIcon1.Visible = False
        NotifyIcon1.Visible = True
        Post_Load()
    End Sub

    ''' <summary>
    ''' EstadoSonidopre is matched as the exact text "On" or "Off". Any other value plays nothing,
    ''' and playback errors such as a missing file are swallowed.
    ''' </summary>
    Public Sub Sonido_pre()
        Select Case EstadoSonidopre
            Case "On"
                Try
                    ' Background mode returns at once, so the balloon appears while the sound
                    ' plays.
                    My.Computer.Audio.Play(pathSonidopre, AudioPlayMode.Background)
                Catch ex As Exception

                End Try
            Case "Off"
        End Select
    End Sub

    ''' <summary>
    ''' Same rules as Sonido_pre, using the day-of sound settings.
    ''' </summary>
    Public Sub Sonido_df()
        Select Case EstadoSonidodf
            Case "On"
                Try
                    My.Computer.Audio.Play(pathSonidodf, AudioPlayMode.Background)
                Catch ex As Exception

                End Try
            Case "Off"
        End Select
    End Sub

#Region "Luces en los forms hijo"

    ''' <summary>
    ''' Raised by the configuration form. It saves the settings, exits if the language changed, and
    ''' otherwise rebuilds the notices with the new Tiempo1 and Tiempo2.
    ''' </summary>
    Private Sub ActualizarValoresConfInic() Handles FConf.ActualizarValores
        Dim FilasD() As DataRow = DataDatos.Tables(0).Select
        If FilasD.Length <> 0 Then
            AsignarValores(FilasD)
            ' Update sends only the rows whose values changed, using the commands produced by
            ' CommandBDatos.
            AdapterDatos.Update(DataDatos)
        End If

        ' DataListado is filled through QueryListado, which was fixed with the old NIdioma at
        ' construction. This instance cannot load the entries for the new language, so the program
        ' ends and is started again by hand, as FConf's note 2 tells the user.
        If NIdiomaModf <> NIdioma Then
            ' The icons are hidden first, as Salir does, so that they leave the tray and the
            ' process ends.
            NotifyIcon1.Visible = False
            NotifyIcon2.Visible = False
            Application.Exit()
        End If

        MuestraAvisosAvanceyHoy()
    End Sub

    ''' <summary>
    ''' Raised by the configuration form when the entries must be reloaded.
    ''' </summary>
    Private Sub ActualizarListado() Handles FConf.ActualizarListado
        ' Clearing first means rows deleted in the database disappear and no row is loaded twice.
        ' Because row positions may shift, the queues are rebuilt right after.
        DataListado.Clear()
        AdapterListado.Fill(DataListado)
        MuestraAvisosAvanceyHoy()
    End Sub

    ''' <summary>
    ''' Same reload and rebuild, triggered by the editing form after entries change.
    ''' </summary>
    Private Sub ActualizaAvisos() Handles FListadoTotalEditar.ActualizarAvisos
        DataListado.Clear()
        AdapterListado.Fill(DataListado)
        MuestraAvisosAvanceyHoy()
    End Sub
#End Region

#Region "Idioma"
    ''' <summary>
    ''' Sets the tray menu texts for NIdioma 1, 2 or 3. Any other value leaves the designer texts.
    ''' Post_Load calls it on every rebuild.
    ''' </summary>
    Public Sub Idioma_005()
        '------Menu IconNotify----------------------------------------
        Select Case NIdioma
            Case 1
                VerAvisosDeHoyToolStripMenuItem.Text = "Recordar avisos de hoy"
                TotalToolStripMenuItem.Text = "Total"
                MesActualToolStripMenuItem.Text = "Mes actual"
                MesToolStripMenuItem.Text = "Mes..."
                ListadoDeFechasToolStripMenuItem.Text = "Ver 'Lista de fechas'"
                VerListadoDeFechasToolStripMenuItem.Text = "Editar 'Lista de fechas...'"
                HerramientasToolStripMenuItem.Text = "Herramientas"
                RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem.Text = "Copia registros BD 1.0 a BD 2.0"
                MiniJuegosToolStripMenuItem.Text = "Mini-Juegos"
                ConfiguraciónToolStripMenuItem.Text = "Configuración..."
                ACercaDeToolStripMenuItem.Text = "Ayuda"
                NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem.Text = "Necesitas tener instalado el Adobe Reader"
                ManualToolStripMenuItem.Text = "Manual del usuario - ESP(pdf)"
                FAQPreguntasFrecuentesToolStripMenuItem.Text = "FAQ - Preguntas frecuentes - ESP(pdf)"
                ACercaDeToolStripMenuItem1.Text = "A cerca de..."
                SalirToolStripMenuItem.Text = "Salir"
            Case 2
                VerAvisosDeHoyToolStripMenuItem.Text = "Recordar els avisos de hui"
                TotalToolStripMenuItem.Text = "Totes"
                MesActualToolStripMenuItem.Text = "Mes actual"
                MesToolStripMenuItem.Text = "Mes..."
                ListadoDeFechasToolStripMenuItem.Text = "Veure 'Llista de dates'"
                VerListadoDeFechasToolStripMenuItem.Text = "Editar 'Llista de dates...'"
                HerramientasToolStripMenuItem.Text = "Ferramentes"
                RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem.Text = "Còpia registres BD 1.0 a BD 2.0"
                MiniJuegosToolStripMenuItem.Text = "Mini-Jocs"
                ConfiguraciónToolStripMenuItem.Text = "Configuració..."
                ACercaDeToolStripMenuItem.Text = "Ajuda"
                NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem.Text = "Necessites tindre instal·lat l'Adobe Reader"
                ManualToolStripMenuItem.Text = "Manual de l'usuari - ESP(pdf)"
                FAQPreguntasFrecuentesToolStripMenuItem.Text = "FAQ - Preguntes freqüents - ESP(pdf)"
                ACercaDeToolStripMenuItem1.Text = "Quant a..."
                SalirToolStripMenuItem.Text = "Eixir"
            Case 3
                VerAvisosDeHoyToolStripMenuItem.Text = "Remember today's birthdays"
                TotalToolStripMenuItem.Text = "All"
                MesActualToolStripMenuItem.Text = "Current month"
                MesToolStripMenuItem.Text = "Month..."
                ListadoDeFechasToolStripMenuItem.Text = "Show 'List of birthdates'"
                VerListadoDeFechasToolStripMenuItem.Text = "Edit 'List of birthdates...'"
                HerramientasToolStripMenuItem.Text = "Tools"
                RcUpdateBD2CopiaDatosBaseDeDatos10A20ToolStripMenuItem.Text = "Copy registers from DB 1.0 to DB 2.0"
                MiniJuegosToolStripMenuItem.Text = "Mini-Games"
                ConfiguraciónToolStripMenuItem.Text = "Configuration..."
                ACercaDeToolStripMenuItem.Text = "Help"
                NecesarioTenerInstaladoAdobeAcrobatReaderToolStripMenuItem.Text = "You need have installed the Acrobat Reader"
                ManualToolStripMenuItem.Text = "User's manual - ESP(pdf)"
                FAQPreguntasFrecuentesToolStripMenuItem.Text = "FAQ - Frecuents answer questions - ESP(pdf)"
                ACercaDeToolStripMenuItem1.Text = "About..."
                SalirToolStripMenuItem.Text = "Exit"
        End Select
    End Sub

    ''' <summary>
    ''' Tooltip texts for both icons. The message count comes from NumeroMensajesTotal, so this must
    ''' run after Post_Load has summed the queues, as it does.
    ''' </summary>
    Public Sub Idioma_006()
        Select Case NIdioma
            Case 1
                NotifyIcon1.Text = "Recuerda Cumpleaños (Número mensajes hoy: " & NumeroMensajesTotal & ")"
                NotifyIcon2.Text = "Recuerda Cumpleaños (Sin mensajes)"
            Case 2
                NotifyIcon1.Text = "Recorda Aniversari (Nombre missatges hui: " & NumeroMensajesTotal & ")"
                NotifyIcon2.Text = "Recorda Aniversari (Sense missatges)"
            Case 3
                NotifyIcon1.Text = "Birthday Reminder (Message today number: " & NumeroMensajesTotal & ")"
                NotifyIcon2.Text = "Birthday Reminder (No messages)"
        End Select
    End Sub
    Public Sub Idioma_007()

    End Sub
    ''' <summary>
    ''' Shown when the user manual file does not exist in the program folder.
    ''' </summary>
    Public Sub Idioma_008()
        Select Case NIdioma
            Case 1
                MessageBox.Show("No se encuentra el 'Manual del usuario'." & vbCr & vbCr & "1º La reinstalación del programa solucionará el problema." & vbCr & vbCr & "2º ¡ATENCIÓN! Haz un backup de la base de datos previo a la reinstalación. Lee: Ayuda -> FAQ", "No se encuentra el archivo especificado.", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 2
                MessageBox.Show("No es troba el 'Manual de l'usuari'." & vbCr & vbCr & "1r) La reinstal·lació del programa solucionarà el problema." & vbCr & vbCr & "2n) ATENCIÓ! Fes un backup de la base de dades prèvies a la reinstal·lació. Llig: Ajuda -> FAQ", "No es troba l'arxiu especificat.", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 3
                MessageBox.Show("'User's manual' cannot be found." & vbCr & vbCr & "1. Reinstalling the program may solve the problem." & vbCr & vbCr & "2. WARNING! Create a database backup before reinstalling the program. Read: Help -> FAQ", "File not found.", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub
    ''' <summary>
    ''' Shown when opening the existing manual throws.
    ''' </summary>
    Public Sub Idioma_009()
        Select Case NIdioma
            Case 1
                MessageBox.Show("No se puede abrir el 'Manual del usuario'." & vbCr & vbCr & "Debido a que no se encuentra instalado el Adobe Reader." & vbCr & vbCr & "Para solucionarlo instala el Adobe Reader.", "Atención:", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 2
                MessageBox.Show("No es pot obrir el 'Manual de l'usuari'." & vbCr & vbCr & "Pel fet que no es troba instal·lat l'Adobe Reader." & vbCr & vbCr & "Per a solucionar-ho instal·la l'Adobe Reader.", "Atenció:", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 3
                MessageBox.Show("'User's manual' cannot be opened." & vbCr & vbCr & "Because Adobe Reader has not been found in your system." & vbCr & vbCr & "To solve the problem, install Adobe Reader.", "Warning:", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub
    ''' <summary>
    ''' Shown when the FAQ file does not exist in the program folder.
    ''' </summary>
    Public Sub Idioma_010()
        Select Case NIdioma
            Case 1
                MessageBox.Show("No se encuentra el 'FAQ'." & vbCr & vbCr & "1º La reinstalación del programa solucionará el problema." & vbCr & vbCr & "2º ¡ATENCIÓN! Haz un backup de la base de datos previo a la reinstalación.", "No se encuentra el archivo especificado.", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 2
                MessageBox.Show("No es troba el 'FAQ'." & vbCr & vbCr & "1r) La reinstal·lació del programa solucionarà el problema." & vbCr & vbCr & "2n) ATENCIÓ! Fes un backup de la base de dades prèvies a la reinstal·lació.", "No es troba l'arxiu especificat.", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 3
                MessageBox.Show("'FAQ' cannot be found." & vbCr & vbCr & "1. Reinstalling the program may solve the problem." & vbCr & vbCr & "2. WARNING! Create a database backup before reinstalling the program.", "File not found.", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub
    ''' <summary>
    ''' Shown when opening the existing FAQ throws.
    ''' </summary>
    Public Sub Idioma_011()
        Select Case NIdioma
            Case 1
                MessageBox.Show("No se puede iniciar el 'FAQ'." & vbCr & vbCr & "Debido a que no se encuentra instalado el Adobe Reader." & vbCr & vbCr & "Para solucionarlo instala el Adobe Reader.", "Atención:", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 2
                MessageBox.Show("No es pot obrir el 'FAQ'." & vbCr & vbCr & "Pel fet que no es troba instal·lat l'Adobe Reader." & vbCr & vbCr & "Per a solucionar-ho instal·la l'Adobe Reader.", "Atenció:", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 3
                MessageBox.Show("'FAQ' cannot be opened." & vbCr & vbCr & "Because Adobe Reader has not been found in your system." & vbCr & vbCr & "To solve the problem, install Adobe Reader.", "Warning:", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub
#End Region

End Class
