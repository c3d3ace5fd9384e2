Imports System.Data.OleDb

''' <summary>
''' Hidden form that checks the old database. All work happens in Load, which closes the form and
''' reports through estadoBD1, NombBD1 and VerBD1 instead of returning a value.
''' </summary>
Public Class ControlBD1

    Private miConexionBD1 As OleDbConnection ''Cadena de conexion con la base de datos

    '''Adaptador para la tabla Fechas
    Dim AdapterFechas1 As New OleDbDataAdapter

    '''Coleccion de datos procedentes del adaptador
    Dim DataFechas1 As New DataSet("Fechas1")

    '''Consulta para extraer la información de la tabla Fechas
    Dim QueryFechas1 As String = "SELECT * FROM Fechas"

    '''Construtor de comandos a partir de la consulta de Fechas
    Dim CommandBFechas1 As OleDbCommandBuilder

    '''Adaptador para la tabla Datos
    Dim AdapterDatos As New OleDbDataAdapter

    '''Coleccion de datos procedentes del adaptador
    Dim DataDatos As New DataSet("Datos")

    '''Consulta para extraer la información de la tabla Datos
    Dim QueryDatos As String = "SELECT * FROM Datos"

    '''Construtor de comandos a partir de la consulta de Datos
    Dim CommandBDatos As OleDbCommandBuilder

    Private miConexionBD2 As OleDbConnection ''Cadena de conexion con la base de datos

    '''Adaptador para la tabla Fechas
    Dim AdapterFechas2 As New OleDbDataAdapter

    '''Coleccion de datos procedentes del adaptador
    Dim DataFechas2 As New DataSet("Fechas2")

    '''Consulta para extraer la información de la tabla Fechas
    Dim QueryFechas2 As String = "SELECT * FROM Fechas"

    '''Construtor de comandos a partir de la consulta de Fechas
    Dim CommandBFechas2 As OleDbCommandBuilder

    '''Numero de entradas de la tabla Datos
    Dim N_entradas As Integer

    ''' <summary>
    ''' Control de la base de datos 1
    ''' </summary>
    ''' <param name="BaseDatos1">Conexion con la base de datos</param>
    Sub New(ByRef BaseDatos1 As OleDbConnection)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        conexionBD1 = BaseDatos1

    End Sub

    ''' <summary>
    ''' The constructor stores the caller's own connection object, so the connection string set in
    ''' Load also changes the connection the caller holds.
    ''' </summary>
    Public Property conexionBD1() As OleDbConnection
        Get
            Return miConexionBD1
        End Get
        Set(ByVal value As OleDbConnection)
            miConexionBD1 = value
        End Set
    End Property

    ''' <summary>
    ''' Setting ConnectionString throws if the connection is open, and this line sits outside the
    ''' Try, so the connection must be closed when the form loads.
    ''' </summary>
    Private Sub ControlBD1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ''Establece la conexion con la baseBaseDatos.mdb
        conexionBD1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & pachDBold & _
        ";Jet OLEDB:Database Password = <database-password-1>"

        ''Establece adaptador con fuente de datos Fechas
        AdapterFechas1.SelectCommand = New OleDbCommand(QueryFechas1, conexionBD1)

        ''Establece maquina adaptadora a tipo de tabla fechas
        CommandBFechas1 = New OleDbCommandBuilder(AdapterFechas1)

        ''Establece adaptador con fuente de datos Datos
        AdapterDatos.SelectCommand = New OleDbCommand(QueryDatos, conexionBD1)

        ''Establece maquina adaptadora a tipo de tabla datos
        CommandBDatos = New OleDbCommandBuilder(AdapterDatos)

        ' Fill opens a closed connection and closes it again itself. A failure in either table,
        ' such as a missing Datos table, gives state 2 for the whole database.
        Try
            ''Rellenamos los conjuntos de datos
            AdapterFechas1.Fill(DataFechas1)
            AdapterDatos.Fill(DataDatos)

            ''Calculamos el numero de entradas 
            CalculaTotalEntradas_Fechas()
            ' The counting loop ends one past the upper bound, which is the row count. For
            ' example, 4 rows give bound 3 and a count of 4, and an empty table gives 0.
            CalculaTotalEntradas_Datos()

        Catch ex As Exception
            estadoBD1 = 2
            NombBD1 = " - "
            VerBD1 = " - "
            Me.Close()

        End Try

        ' Skipping this block after an error keeps state 2 from being overwritten.
        If estadoBD1 <> 2 Then
            ' Only the Datos count decides the state. With fewer than 4 rows no case matches, and
            ' name, version and state keep their previous values.
            Select Case N_entradas
                Case 4
                    NombBD1 = "BDRecdCump.mdb"
                    VerBD1 = "1.0"
                    estadoBD1 = 1
                Case Is > 4
                    NombBD1 = "BDRecdCump.mdb"
                    VerBD1 = "1.0"
                    estadoBD1 = 3
            End Select
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Funcion que calcula el numero el numero de entradas de la tabla Fechas
    ''' </summary>
    Sub CalculaTotalEntradas_Fechas()
        ''Variable que almacena el total de entradas
        Dim TotalEntradas As Integer

        ''Nos posicionamos en la tabla DataFechas en la tabla en que se encuentran los datos
        Dim DataRowFechas() As DataRow = DataFechas1.Tables(0).Select

        ''Recorremos el array que contiene las entradas de la base de datos
        For TotalEntradas = 0 To DataRowFechas.GetUpperBound(0)

        Next

        ''Guardamos el numero de entradas de la tabla Fechas
        N_entradas1 = TotalEntradas
    End Sub

    ''' <summary>
    ''' Funcion que calcula el numero el numero de entradas de la tabla Datos
    ''' </summary>
    Sub CalculaTotalEntradas_Datos()
        ''Variable que almacena el total de entradas
        Dim TotalEntradas As Integer

        ''Nos posicionamos en la tabla DataDatos en la tabla en que se encuentran los datos
        Dim DataRowDatos() As DataRow = DataDatos.Tables(0).Select

        ''Recorremos el array que contiene las entradas de la base de datos
        For TotalEntradas = 0 To DataRowDatos.GetUpperBound(0)

        Next

        ''Guardamos el numero de entradas de la tabla Datos
        N_entradas = TotalEntradas
    End Sub

End Class
