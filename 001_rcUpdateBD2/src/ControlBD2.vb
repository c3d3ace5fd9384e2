Imports System.Data.OleDb

''' <summary>
''' Hidden form that checks the Fechas table of the new database in Load, then closes itself and
''' reports through estadoBD2, NombBD2 and VerBD2.
''' </summary>
Public Class ControlBD2

    Private miConexionBD2 As OleDbConnection ''Cadena de conexion con la base de datos

    '''Adaptador para la tabla Fechas
    Dim AdapterFechas2 As New OleDbDataAdapter

    '''Coleccion de datos procedentes del adaptador
    Dim DataFechas2 As New DataSet("Fechas2")

    '''Consulta para extraer la información de la tabla Fechas
    Dim QueryFechas2 As String = "SELECT * FROM Fechas"

    '''Construtor de comandos a partir de la consulta de Fechas
    Dim CommandBFechas2 As OleDbCommandBuilder

    ''' <summary>
    ''' Control de la base de datos 2
    ''' </summary>
    ''' <param name="BaseDatos2">Conexion con la base de datos</param>
    Sub New(ByRef BaseDatos2 As OleDbConnection)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        conexionBD2 = BaseDatos2

    End Sub


    Public Property conexionBD2() As OleDbConnection
        Get
            Return miConexionBD2
        End Get
        Set(ByVal value As OleDbConnection)
            miConexionBD2 = value
        End Set
    End Property

    Private Sub ControlBD2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ''Establece la conexion con la baseBaseDatos2.mdb
        conexionBD2.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & pachDBnew & _
        ";Jet OLEDB:Database Password = <database-password-2>"

        ''Establece adaptador con fuente de datos Fechas
        AdapterFechas2.SelectCommand = New OleDbCommand(QueryFechas2, conexionBD2)

        ''Establece maquina adaptadora a tipo de tabla fechas
        CommandBFechas2 = New OleDbCommandBuilder(AdapterFechas2)

        Try
            ''Rellenamos los conjuntos de datos
            AdapterFechas2.Fill(DataFechas2)

            ''Calculamos el numero de entradas 
            CalculaTotalEntradas2()

        Catch ex As Exception
            estadoBD2 = 2
            NombBD2 = " - "
            VerBD2 = " - "
            Me.Close()

        End Try

        ' This form never sets estadoBD2 to 1, so name and version are filled in only when the
        ' caller left it at 1 beforehand.
        If estadoBD2 = 1 Then
            NombBD2 = "BDRecdCump2.mdb"
            VerBD2 = "2.0"
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Needs Load to have filled DataFechas2 and at least 7 rows, or it throws. A null TipoDato
    ''' shows as an empty string.
    ''' </summary>
    Sub LeerBD2()
        Dim var As String
        Dim MiDataRowFechas As DataRow
        Dim DataRowFechas() As DataRow = DataFechas2.Tables(0).Select
        MiDataRowFechas = DataRowFechas(6)
        var = IIf(IsDBNull(MiDataRowFechas("TipoDato")), "", MiDataRowFechas("TipoDato"))
        MsgBox(var)
    End Sub

    ''' <summary>
    ''' Funcion que calcula el numero el numero de entradas de la tabla Fechas
    ''' </summary>
    Sub CalculaTotalEntradas2()
        ''Variable que almacena el total de entradas
        Dim TotalEntradas As Integer

        ''Nos posicionamos en la tabla DataFechas en la tabla en que se encuentran los datos
        Dim DataRowFechas() As DataRow = DataFechas2.Tables(0).Select
        ''Recorremos el array que contiene las entradas de la base de datos
        For TotalEntradas = 0 To DataRowFechas.GetUpperBound(0)

        Next

        ' The counter ends one past the upper bound, so 10 rows give 10 and an empty table gives
        ' 0.
        N_entradas2 = TotalEntradas
    End Sub

End Class
